' Reads EANCOM order files from the folder set in ConfiguracionEDI, parses each message into
' in-memory order headers and lines, and lets the user save the ticked orders as sales orders in a
' chosen series, or discard them. LeeFichero converts a file to a comma-separated temp.dat, then
' walks its segments, filling dtPedidos and dtDetallePed under a running NPedido. Grid rows are
' matched back to those tables by their NPedido and NombreFichero cells. After an order is saved
' or deleted, its rows leave the tables, and the source file is moved to Importados or Eliminados
' once no order from that file remains.
Imports System.IO
Imports System.Data.DataTable

Public Class dlgImportacionEDI
    ''' <summary>
    ''' Order headers from every file read, one row per UNH message. A row is removed once its order
    ''' is saved or deleted.
    ''' </summary>
    Dim dtPedidos As New dsAplicacion.PedidosEDIDataTable
    ''' <summary>
    ''' Order lines, linked to their header only through the shared NPedido value.
    ''' </summary>
    Dim dtDetallePed As New dsAplicacion.DetallePedidoEDIDataTable
    ''' <summary>
    ''' Root folder taken from RutaPedidosSalida. It stays empty when ConfiguracionEDI has no row,
    ''' and an empty path then fails the Directory.Exists check on load.
    ''' </summary>
    Dim directorio As String = ""
    ''' <summary>
    ''' Next order number. It is never reset, so numbers stay unique across all files read in the
    ''' session: files with three and two messages get 1 to 3 and 4 to 5.
    ''' </summary>
    Dim NPedido As Integer = 1

    Private Sub dlgImportacionEDI_Load(sender As Object, e As EventArgs) Handles Me.Load
        CargarComboSeries()
        AsignarDatostabla()
        Dim dt As DataTable = New DataTable
        ' Only the first configuration row is used.
        ConsultaSQL("Select * from ConfiguracionEDI", dt, -1)
        If dt.Rows.Count > 0 Then
            directorio = ExtraeCampo(dt.Rows(0).Item("RutaPedidosSalida"), "", "dd/MM/yy")
        End If
        ' With no valid folder, the warning is shown and no subfolders are created or files
        ' loaded.
        If Not Directory.Exists(directorio) Then
            MsgBox("Debe indicar un directorio valido para la importacion de los pedidos.")

        Else
            ' The subfolders must exist before File.Move targets them on import or deletion.
            CompruebaDirectorios()
            CargaFicheros()
        End If
    End Sub

    ''' <summary>
    ''' Creates the temp, Eliminados and Importados subfolders under directorio when they are
    ''' absent. Folders that already exist are left as they are.
    ''' </summary>
    Private Sub CompruebaDirectorios()
        If Not Directory.Exists(directorio & "\temp") Then
            Directory.CreateDirectory(directorio & "\temp")
        End If
        If Not Directory.Exists(directorio & "\Eliminados") Then
            Directory.CreateDirectory(directorio & "\Eliminados")
        End If
        If Not Directory.Exists(directorio & "\Importados") Then
            Directory.CreateDirectory(directorio & "\Importados")
        End If
    End Sub

    ''' <summary>
    ''' Gives each grid column the name of the order-header field it stands for.
    ''' </summary>
    Private Sub AsignarDatostabla()
        cFechaEntrega.Tag = "FechaEntrega"
        cFecha.Tag = "FechaPedido"
        cNPedido.Tag = "NPedido"
        cCliente.Tag = "Cliente"
        cNCliente.Tag = "NCliente"
        cNombreFichero.Tag = "NombreFichero"
    End Sub

    Private Sub CargarComboSeries()
        Dim dt As New DataTable
        ' cbSerie gets one item per Serie value, and the first is selected. btnAceptar_Click's
        ' empty-series check therefore stops the import when no series exists.
        dt = clsPedidoSalida.CargarTablaSeries
        Dim Fila As DataRow
        For Each Fila In dt.Rows
            cbSerie.Items.Add(Fila("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Turns one EDI file into header and line rows. Segment values build up in local variables,
    ''' and a message is written out when the next UNH arrives or the file ends. Only NombreArticulo
    ''' and RefAlb are cleared between messages. Dates, client and article fields keep their last
    ''' value until a later segment sets them again. Example: UNH, BGM, LIN, QTY, LIN, QTY, UNH,
    ''' LIN, QTY gives order n with two lines and order n+1 with one line.
    ''' </summary>
    Private Sub LeeFichero(fichero As String)
        'Campos devueltos por los lectores de segmentos, por posición
        Dim sCampo1, sCampo2, sCampo3, sCampo4, sCampo5, sCampo6, sCampo7, sCampo8, sCampo9, sCampo10, sCampo11, sCampo12 As String
        Dim sCampo13, sCampo14, sCampo15, sCampo16, sCampo17, sCampo18, sCampo19, sCampo20, sCampo21, sCampo22, sCampo23 As String
        Dim NArchivo As Integer = 0

        Dim msg As String = ""
        Dim Convertor As New clsConvertEANCOMLinkFile
        ' Every source file is converted into the same temp.dat, which is overwritten each time.
        ' Conversion messages go into msg.
        NArchivo = Convertor.ConvertEANCOMToLinkFile(fichero, directorio & "/temp.dat", ",", msg)
        Dim oSegmentReader As New clsEANCOMSegmentsD96AS3
        ' The converted file stays open for the whole loop and is closed after the last line is
        ' read.
        Dim fs As New System.IO.FileStream(directorio & "/temp.dat", IO.FileMode.Open)
        Dim sExit As String
        Dim sr As New StreamReader(fs)
        Dim NProveedor As Object = ""
        Dim GLNCliente As Object = ""
        Dim Cliente As Object = ""
        Dim NCliente As Object = ""
        Dim FechaPedido As Object = ""
        Dim FechaEntrega As Object = ""
        Dim NombreArticulo As Object = ""
        Dim RefAlb As String = ""
        Dim CodArticulo As Object = ""
        Dim Talla As Object = ""
        Dim Color As String = ""
        Dim uPrecio As Double = 0

        ' True until the first UNH, so that first UNH writes out no empty order before any data
        ' has been read.
        Dim cabecera As Boolean = True
        Dim NCaracter As Integer = 1
        Do While sr.Peek > -1
            sExit = sr.ReadLine()
            If Not sExit Is Nothing Then
                ' Lines shorter than three characters carry no segment tag and are skipped.
                If sExit.Length < 3 Then
                Else
                    Select Case Mid(sExit, 1, 3)
                        Case "UNH"
                            If Not cabecera Then
                                ' A line waits in the variables until the next LIN, UNH or end of
                                ' file, because its QTY segment comes after the LIN. A pending
                                ' line must be written before the header that closes its message.
                                If NombreArticulo <> "" Then
                                    dtDetallePed.AddDetallePedidoEDIRow(NPedido, CodArticulo, Talla, Color, uPrecio, NombreArticulo)
                                End If
                                NombreArticulo = ""
                                dtPedidos.AddPedidosEDIRow(NPedido, Cliente, FechaPedido, NCliente, FechaEntrega, fichero, RefAlb)
                                NPedido += 1
                                RefAlb = ""
                            Else
                                cabecera = False
                            End If

                        Case "BGM"
                            oSegmentReader.SegmentBGMRead(sExit, ",", sCampo1, sCampo2, sCampo3, sCampo4, sCampo5, sCampo6, sCampo7)
                            ' Only a BGM with document code 220 sets RefAlb, from its fifth field.
                            ' Other codes leave RefAlb as it was.
                            Select Case sCampo1
                                Case "220"
                                    RefAlb = sCampo5
                            End Select

                        Case "DTM"
                            oSegmentReader.SegmentDTMRead(sExit, ",", sCampo1, sCampo2, sCampo3)
                            Select Case sCampo1
                                Case "137" 'Fecha del pedido
                                    ' sCampo2 is read as year in characters 1 to 4, month in 5 to
                                    ' 6 and day in 7 to 8, then reordered into dd/MM/yyyy text.
                                    FechaPedido = Mid(sCampo2, 7, 2) & "/" & Mid(sCampo2, 5, 2) & "/" & Mid(sCampo2, 1, 4)

                                Case "63" 'Fecha de entrega
                                    FechaEntrega = Mid(sCampo2, 7, 2) & "/" & Mid(sCampo2, 5, 2) & "/" & Mid(sCampo2, 1, 4)

                            End Select

                        Case "NAD"
                            oSegmentReader.SegmentNADRead(sExit, ",", sCampo1, sCampo2, sCampo3, sCampo4, sCampo5, sCampo6, sCampo7, sCampo8, sCampo9, sCampo10, sCampo11, sCampo12, sCampo13, sCampo14, sCampo15, sCampo16, sCampo17, sCampo18, sCampo19, sCampo20, sCampo21, sCampo22, sCampo23)

                            Select Case sCampo1
                                Case "BY"
                                    ' The buyer GLN is looked up in Clientes.GLN_EDI, with quotes
                                    ' doubled for the SQL literal. With no match, the client
                                    ' fields are blank and can be filled later through the
                                    ' cAsignarCliente column.
                                    GLNCliente = sCampo2
                                    Dim dtCliente As New DataTable
                                    ConsultaSQL("Select * from Clientes Where GLN_EDI='" & Replace(CStr(GLNCliente), "'", "''") & "'", dtCliente, -1)
                                    If dtCliente.Rows.Count > 0 Then
                                        NCliente = ExtraeCampo(dtCliente.Rows(0).Item("NCliente"), "", "dd/MM/yy")
                                        Cliente = ExtraeCampo(dtCliente.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                                    Else
                                        NCliente = ""
                                        Cliente = ""
                                    End If

                                Case "SU"
                                    NProveedor = sCampo2
                            End Select
                        Case "LIN"
                            ' A new LIN first writes out the previous line, then overwrites the
                            ' article variables.
                            If NombreArticulo <> "" Then
                                dtDetallePed.AddDetallePedidoEDIRow(NPedido, CodArticulo, Talla, Color, uPrecio, NombreArticulo)
                            End If

                            oSegmentReader.SegmentLINRead(sExit, ",", sCampo1, sCampo2, sCampo3, sCampo4, sCampo5, sCampo6, sCampo7, sCampo8, sCampo9, sCampo10)

                            'Valores de los diferentes codigos de barras
                            Dim DatosArticulo As New clsDatosArticulo
                            ' The barcode in sCampo3 is matched exactly against CodBarras first,
                            ' and the CodBarras2 column is tried when no article is found.
                            DatosArticulo.CargarDatosDesdeColumna(sCampo3, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                            If DatosArticulo.NArticulo <> 0 Then
                                CodArticulo = DatosArticulo.NArticulo
                                Talla = DatosArticulo.Talla
                                Color = DatosArticulo.Color
                                NombreArticulo = DatosArticulo.Nombre
                            Else
                                DatosArticulo.CargarDatosDesdeColumna(sCampo3, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                                If DatosArticulo.NArticulo <> 0 Then
                                    CodArticulo = DatosArticulo.NArticulo
                                    Talla = DatosArticulo.Talla
                                    Color = DatosArticulo.Color
                                    NombreArticulo = DatosArticulo.Nombre
                                Else

                                    DatosArticulo.CargarDatosDesdeColumna(sCampo3, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                                    If DatosArticulo.NArticulo <> 0 Then
                                        CodArticulo = DatosArticulo.NArticulo
                                        Talla = DatosArticulo.Talla
                                        Color = DatosArticulo.Color
                                        NombreArticulo = DatosArticulo.Nombre
                                    Else
                                        ' With no article match, the line is still kept, with
                                        ' blank code, size and colour and the raw barcode as its
                                        ' name.
                                        CodArticulo = ""
                                        Talla = ""
                                        Color = ""
                                        NombreArticulo = sCampo3
                                    End If
                                End If
                            End If

                        Case "QTY"
                            oSegmentReader.SegmentQTYRead(sExit, ",", sCampo1, sCampo2, sCampo3)
                            ' A QTY whose second field is not numeric leaves uPrecio at its
                            ' previous value.
                            If IsNumeric(sCampo2) Then
                                uPrecio = CDbl(sCampo2)
                            End If

                    End Select
                End If
            End If
            NCaracter += 1
        Loop

        fs.Close()
        ' The last pending line and its header are written after the loop. A header row is added
        ' for every file, even one that contained no UNH.
        If NombreArticulo <> "" Then
            dtDetallePed.AddDetallePedidoEDIRow(NPedido, CodArticulo, Talla, Color, uPrecio, NombreArticulo)
        End If
        dtPedidos.AddPedidosEDIRow(NPedido, Cliente, FechaPedido, NCliente, FechaEntrega, fichero, RefAlb)
        NPedido += 1
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Dim msg As String
        Dim TodoImportado As Boolean
        If cbSerie.Text = "" Then
            MsgBox("Debe elegir una serie", MsgBoxStyle.Information)
            Exit Sub
        End If
        For Each TRow As DataGridViewRow In TablaPedidos.Rows
            If TRow.Cells(cSeleccion2.Index).Value = True Then TodoImportado = True

        Next
        If Not TodoImportado Then
            MsgBox("Debe elegir algun pedido a importar", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The maximum is the full row count because the bar advances once for every row, including
        ' skipped ones.
        BarraProg.Maximum = TablaPedidos.Rows.Count
        BarraProg.Value = 0
        For Each TRow As DataGridViewRow In TablaPedidos.Rows
            ' Rows tagged IMPORTADO in an earlier pass are skipped even when still ticked.
            If TRow.Cells(cSeleccion2.Index).Value = True And Not CStr(TRow.Tag) = "IMPORTADO" Then
                ' The filter compares NPedido as quoted text, built from the grid cell's value.
                Dim dv As DataView = New DataView(dtPedidos, "NPedido='" & TRow.Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
                If dv.ToTable.Rows.Count > 0 Then
                    Dim dvDetalle As DataView = New DataView(dtDetallePed, "NPedido='" & TRow.Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
                    If dvDetalle.ToTable.Rows.Count > 0 Then
                        Dim nuevopedido As New clsPedidoSalida(CType(dv.Item(0).Row, GestionComercial.dsAplicacion.PedidosEDIRow), dvDetalle.ToTable, cbSerie.Text, False)
                        nuevopedido.Guardar(msg, True, True)
                        ' A non-empty msg counts as failure. The row turns salmon and its header
                        ' and lines stay in the tables, so it can be tried again.
                        If msg <> "" Then
                            MsgBox("Se ha producido un error al guardar el pedido '" & CStr(TRow.Cells(cNPedido.Index).Value) & "'." & vbNewLine & msg)
                            TRow.DefaultCellStyle.BackColor = Color.LightSalmon
                        Else
                            Dim dv2 As DataView = New DataView(dtPedidos, "NPedido='" & TRow.Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
                            If dv2.ToTable.Rows.Count > 0 Then
                                dtPedidos.RemovePedidosEDIRow(dv2.Item(0).Row)
                            End If
                            dv2 = New DataView(dtDetallePed, "NPedido='" & TRow.Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
                            ' The view follows dtDetallePed, so each removal shrinks it. The loop
                            ' ends when no line with this NPedido remains.
                            Do While dv2.ToTable.Rows.Count > 0
                                dtDetallePed.RemoveDetallePedidoEDIRow(dv2.Item(0).Row)
                            Loop
                            If Directory.Exists(directorio) Then
                                Dim NombreFichero As String = TRow.Cells("cNombreFichero").Value
                                ' The file is archived only once no order read from it remains.
                                If File.Exists(NombreFichero) AndAlso New DataView(dtPedidos, "NombreFichero='" & Replace(NombreFichero, "'", "''") & "'", "", DataViewRowState.CurrentRows).Count = 0 Then
                                    ' The target name is "Import_", the current time to the minute
                                    ' in the pattern dd-MM-yyyy-HH-mm, "_", and the text after the
                                    ' last backslash. For C:\EDI\ped.edi this gives
                                    ' Importados\Import_<time>_ped.edi.
                                    File.Move(NombreFichero, directorio & "\Importados\Import_" & Format(Now, "dd-MM-yyyy-HH-mm") & "_" & NombreFichero.Split("\"c)(NombreFichero.Split("\"c).Length - 1))

                                End If
                            End If
                            ' The tag and green colour mark the row as done for later clicks on
                            ' the accept button.
                            TRow.Tag = "IMPORTADO"
                            TRow.DefaultCellStyle.BackColor = Color.LightGreen

                        End If
                    Else
                        MsgBox("El Pedido " & CStr(TRow.Cells(cNPedido.Index).Value) & " no contiene ninguna fila para importar.")

                    End If
                End If
            End If

            BarraProg.Value += 1
        Next

    End Sub

    Private Sub btnSeleccionarTodo2_Click(sender As Object, e As EventArgs) Handles btnSeleccionarTodo2.Click
        ' Ticks every row, including already imported ones, which the accept button then skips by
        ' their tag.
        For Each TRow As DataGridViewRow In TablaPedidos.Rows
            TRow.Cells(cSeleccion2.Index).Value = True
        Next
    End Sub

    Private Sub TablaPedidos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles TablaPedidos.CellClick
        ' Clicks on headers, where an index is -1, are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case cMostrar.Index
                    MostrarPedidoPDA(e.RowIndex)

                Case cEliminar.Index
                    EliminarPedidoPDA(e.RowIndex)

                Case cAsignarCliente.Index
                    Dim dlg As New dlgBuscador
                    dlg.Owner = Me
                    dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
                    ' The client changes only when the search dialog returns OK.
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        AsignarCliente(e.RowIndex, dlg.Codigo, dlg.Nombre)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen client into both the dtPedidos header and the grid cells. A later save
    ''' builds the order from the header row, so updating only the grid would not change the saved
    ''' client.
    ''' </summary>
    Private Sub AsignarCliente(IndiceFila As Integer, NCliente As String, Cliente As String)
        Dim row As DataGridViewRow = TablaPedidos.Rows(IndiceFila)
        Dim Ds As New DataSet
        Try
            Dim dv As DataView = New DataView(dtPedidos, "NPedido='" & TablaPedidos.Rows(IndiceFila).Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
            If dv.ToTable.Rows.Count > 0 Then
                dv(0).Row("NCliente") = NCliente
                dv(0).Row("Cliente") = Cliente
            End If
            row.Cells(cNCliente.Name).Value = NCliente
            row.Cells(cCliente.Name).Value = Cliente
        Catch ex As Exception
            MsgBox("Error al cambiar de cliente. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub MostrarPedidoPDA(IndiceFila As Integer)
        Dim row As DataGridViewRow = TablaPedidos.Rows(IndiceFila)
        Try

        Catch ex As Exception
            MsgBox("Error cargando el pedido. " & ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub EliminarPedidoPDA(IndiceFila As Integer)
        ' After confirmation, the order's header and lines are dropped from the tables, so it can
        ' no longer be saved in this session.
        If MsgBox("¿Está seguro de eliminar el pedido y pasarlo al historial como eliminado?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            Dim row As DataGridViewRow = TablaPedidos.Rows(IndiceFila)


            Dim dv As DataView = New DataView(dtPedidos, "NPedido='" & TablaPedidos.Rows(IndiceFila).Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
            If dv.ToTable.Rows.Count > 0 Then
                dtPedidos.RemovePedidosEDIRow(dv.Item(0).Row)
            End If
            dv = New DataView(dtDetallePed, "NPedido='" & TablaPedidos.Rows(IndiceFila).Cells(cNPedido.Name).Value & "'", "", DataViewRowState.CurrentRows)
            Do While dv.ToTable.Rows.Count > 0
                dtDetallePed.RemoveDetallePedidoEDIRow(dv.Item(0).Row)
            Loop
            If Directory.Exists(directorio) Then
                Dim NombreFichero As String = row.Cells("cNombreFichero").Value
                ' As on import, the file is moved only once no order read from it remains.
                If File.Exists(NombreFichero) AndAlso New DataView(dtPedidos, "NombreFichero='" & Replace(NombreFichero, "'", "''") & "'", "", DataViewRowState.CurrentRows).Count = 0 Then
                    ' Same naming as on import, with the "Elim_" prefix and the Eliminados folder.
                    File.Move(NombreFichero, directorio & "\Eliminados\Elim_" & Format(Now, "dd-MM-yyyy-HH-mm") & "_" & NombreFichero.Split("\"c)(NombreFichero.Split("\"c).Length - 1))
                End If
            End If
            ' The grid row is removed along with its data, whether or not its file was moved.
            TablaPedidos.Rows.Remove(row)
        End If
    End Sub

    Private Sub TablaPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles TablaPedidos.CellContentClick

    End Sub

    Private Sub btnClientes_Click(sender As Object, e As EventArgs) Handles btnClientes.Click
        ' Opens client maintenance maximised and modal. Changes made there do not update clients
        ' already read into dtPedidos.
        Dim dlg As New frmClientes
        dlg.Owner = Me
        dlg.WindowState = FormWindowState.Maximized
        dlg.ShowDialog()
    End Sub
End Class
