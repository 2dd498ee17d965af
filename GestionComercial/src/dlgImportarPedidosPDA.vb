' Lists pending orders from the terminals checked in TablaPDAs and imports the checked ones into
' the series chosen in cbSerie. Orders come from two places: XML files in each terminal's sync
' folder, and a web store queried by the terminal's representative number. A timer rebuilds the
' order list on each tick, so it is paused while an import, a delete or the history dialog runs,
' keeping TablaPedidos rows stable during those steps. File orders are archived to the terminal's
' history folder, flagged as imported or deleted, before the sync file is removed. Once an import
' finishes, ok is True and dtPedidos holds the new order numbers.
Option Explicit On
Imports Privavio
Imports System.IO

Public Class dlgImportarPedidosPDA

    ''' <summary>
    ''' Set to True only when the import loop in btnAceptar_Click runs to the end, even if some
    ''' orders reported errors; cancelling or stopping for a missing client leaves it False.
    ''' </summary>
    Public ok As Boolean
    ''' <summary>
    ''' Gets one row per order that imported without error, holding the number returned by
    ''' ImportarPedido; it is public so it can be read after the dialog closes.
    ''' </summary>
    Public dtPedidos As New dsAplicacion.PedidosDataTable

    Private Sub dlgImportarPedidosPDA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops reload ticks once closing starts.
        Timer1.Enabled = False
    End Sub

    Private Sub dlgImportarPedidosPDA_Load(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The column Tags are set before the timer can trigger the first reload.
        AsignarDatostabla()

        Timer1.Enabled = True

        ' Cargamos Series
        CargarComboSeries()

        ' Only designer columns are shown, bound through the DataPropertyName values below.
        TablaPDAs.AutoGenerateColumns = False

        cNPDATerminales.DataPropertyName = "Codigo"
        cDescripcion.DataPropertyName = "Nombre"
        cRepresentante.DataPropertyName = "Representante"
        cNRepresentante.DataPropertyName = "NRepresentante"

        ' Runs after the combo is filled so that a predefined series can replace the default first
        ' item.
        GeneraTabla()

    End Sub

    Private Sub CargarComboSeries()
        Dim tSeries As New DataTable
        tSeries = clsPedidoSalida.CargarTablaSeries

        For Each rSerie As DataRow In tSeries.Rows
            cbSerie.Items.Add(rSerie("Serie"))
        Next

        ' The first series is the default when no predefined one exists.
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If

    End Sub

    Private Sub GeneraTabla()
        TablaPDAs.DataSource = clsTerminalPDARepresentante.ObtenerListado
        Dim sSeriePredefinidaPedidos As String = clsTerminalPDARepresentante.ObtenerSeriePedidosPrefedifinaTerminalesMoviles
        ' An empty result means no predefined series, so the current selection is kept.
        If sSeriePredefinidaPedidos <> "" Then cbSerie.Text = sSeriePredefinidaPedidos
    End Sub

    Private Sub btnCancelar_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' ImportarPedido needs a series, so nothing is imported without one.
        If cbSerie.Text = "" Then
            MsgBox("Debe elegir una serie", vbInformation)
            Exit Sub
        End If

        Dim sRetorno As String = ""
        Dim bPedidoSeleccionado As Boolean
        ' The selection is checked up front, so the timer is only stopped when there is work to
        ' do.
        For Each xfila As DataGridViewRow In TablaPedidos.Rows

            If xfila.Cells(cSeleccion2.Index).Value = True Then bPedidoSeleccionado = True

        Next

        If Not bPedidoSeleccionado Then
            MsgBox("Debe elegir algun pedido a importar", vbInformation)
            Exit Sub
        End If

        ' Stopped so that no reload rebuilds TablaPedidos while its rows are being iterated.
        Timer1.Enabled = False

        ' Recorremos todas las filas de la tabla pedidos y sacamos los seleccionados
        For Each xfila As DataGridViewRow In TablaPedidos.Rows
            If xfila.Cells(cSeleccion2.Index).Value = True Then
                ' Rows that are not web orders are read from XML files in the terminal's sync
                ' folder.
                If xfila.Cells(cPedidoWeb.Index).Value = False Then
                    Dim oPDA As New clsTerminalPDARepresentante(CInt(xfila.Cells(cNPDAPedidos.Index).Value))
                    Dim archivos As String()
                    archivos = IO.Directory.GetFiles(oPDA.RutaSincronizacion)

                    For i As Integer = 0 To archivos.Length - 1
                        Dim oArchivo As New System.IO.FileInfo(archivos(i))
                        ' A name match alone is not enough: for order 12, a file named Pedido_123
                        ' also matches, and the NPedido check below skips it.
                        If oArchivo.Name.Contains("Pedido_" & xfila.Cells(cNPedido.Index).Value) Then
                            Dim ds As New DataSet
                            ds.ReadXml(archivos(i))
                            ' Names are matched by prefix, so the order number inside the file is checked.
                            If ModuloComun.ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("NPedido")) <> CStr(xfila.Cells(cNPedido.Index).Value) Then Continue For

                            ' Stops the whole import here. Orders already imported earlier in this
                            ' loop stay imported, but ok is not set and the dialog stays open with
                            ' the timer running again.
                            If ModuloComun.ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("NCliente")) = "" Then
                                MsgBox("Atención: No se ha especificado el cliente", MsgBoxStyle.Information)
                                Timer1.Enabled = True
                                Exit Sub
                            End If

                            ' A non-empty sRetorno marks a failed import. The sync file is then
                            ' left in place and the loop moves on to the next order.
                            Dim sNumeroPedido As String = oPDA.ImportarPedido(ds, cbSerie.Text, sRetorno)

                            If sRetorno <> "" Then
                                MsgBox("Se ha producido un error al guardar el pedido '" & CStr(xfila.Cells(cNPedido.Index).Value) & "'." & vbCrLf & sRetorno)
                            Else
                                ' Any error while archiving is reported. The order still counts
                                ' as imported and is added to dtPedidos below.
                                Try
                                    ' The two columns are added when missing, so every archived
                                    ' order carries an Eliminado flag (False here) and a
                                    ' server-side import date.
                                    If Not ds.Tables("Pedidos").Columns.Contains("Eliminado") Then ds.Tables("Pedidos").Columns.Add("Eliminado", False.GetType)
                                    ds.Tables("Pedidos").Rows(0).Item("Eliminado") = False
                                    If Not ds.Tables("Pedidos").Columns.Contains("FechaImportacion") Then ds.Tables("Pedidos").Columns.Add("FechaImportacion", GetType(Date))
                                    ds.Tables("Pedidos").Rows(0).Item("FechaImportacion") = ObtenerFechaServidor()

                                    Dim sNumeroPedidoFichero As String = ds.Tables("Pedidos").Rows(0).Item("NPedido")
                                    ' The history name joins the order number with the current
                                    ' time to the minute. An archive of the same order in the same
                                    ' minute replaces the earlier file.
                                    IO.File.Delete(oPDA.RutaHistorico & "\" & "Pedido_" & sNumeroPedidoFichero & "_" & Format(Now, "dd-MM-yyyy-HH-mm") & ".xml")
                                    ds.WriteXml(oPDA.RutaHistorico & "\" & "Pedido_" & sNumeroPedidoFichero & "_" & Format(Now, "dd-MM-yyyy-HH-mm") & ".xml", XmlWriteMode.WriteSchema)
                                    ' The source file is deleted only after the history copy is
                                    ' written. If archiving fails, the file stays in the sync
                                    ' folder and the order would be listed again, which is why the
                                    ' message warns against re-importing it.
                                    IO.File.Delete(archivos(i))
                                Catch ex As Exception
                                    MsgBox("El pedido '" & CStr(xfila.Cells(cNPedido.Index).Value) & "' se ha importado, pero no se ha podido pasar al historial. No lo vuelva a importar." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                                End Try

                                dtPedidos.AddPedidosRow(sNumeroPedido)
                            End If
                        End If
                    Next
                Else
                    ' Web orders are loaded from the web store and, once imported, are marked as
                    ' imported there instead of being archived as files.
                    Dim oPDA As New clsTerminalPDARepresentante(CInt(xfila.Cells(cNPDAPedidos.Index).Value))
                    Dim dsPedidoWeb As New DataSet
                    dsPedidoWeb = clsTerminalPDARepresentante.CargarPedidoWeb(xfila.Cells(cNPedido.Index).Value)

                    Dim sNumeroPedido As String = oPDA.ImportarPedido(dsPedidoWeb, cbSerie.Text, sRetorno)

                    If sRetorno <> "" Then
                        MsgBox("Se ha producido un error al guardar el pedido '" & CStr(xfila.Cells(cNPedido.Index).Value) & "'." & vbCrLf & sRetorno)
                    Else
                        clsTerminalPDARepresentante.MarcarPedidoImportado(xfila.Cells(cNPedido.Index).Value)
                        dtPedidos.AddPedidosRow(sNumeroPedido)
                    End If

                End If
            End If
        Next

        ' Reached only after every checked row has been processed; per-order errors have already
        ' been shown.
        Me.ok = True

        Me.Close()

    End Sub

    Private Sub RecargarPedidos()
        ' This local table hides the public field of the same name; only the grid is filled from
        ' it, and the field is not touched here.
        Dim dtPedidos As New dsAplicacion.PedidosPDASDataTable
        Dim archivos As String()
        For Each xFila As DataGridViewRow In TablaPDAs.Rows
            If xFila.Cells(cSeleccion.Index).Value = True Then
                Dim oPDA As New clsTerminalPDARepresentante(CInt(xFila.Cells(cNPDATerminales.Index).Value))
                ' Comprueba si tiene pedidos importados en la carpeta
                If Directory.Exists(oPDA.RutaSincronizacion) Then
                    archivos = IO.Directory.GetFiles(oPDA.RutaSincronizacion)
                    For i As Integer = 0 To archivos.Length - 1
                        Dim oArchivo As New System.IO.FileInfo(archivos(i))
                        ' Any file whose name contains "Pedido" is listed; each is read as an XML
                        ' DataSet with its inline schema if present.
                        If oArchivo.Name.Contains("Pedido") Then
                            Dim ds As New DataSet
                            Try
                                ds.ReadXml(archivos(i), XmlReadMode.Auto)
                                If ds.Tables(0).Rows.Count > 0 Then
                                    ' Adds the terminal code, order number, client name, order
                                    ' date and client number, with the web flag False so
                                    ' btnAceptar_Click reads the order from its file.
                                    dtPedidos.AddPedidosPDASRow(oPDA.Codigo, ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("NPedido")), ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("Cliente")), ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("FechaPedido")), ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("NCliente")), False)
                                End If
                            Catch
                                ' Files that cannot be read yet are skipped until a later reload.
                            End Try
                        End If
                    Next
                End If
                'Comprueba si tiene pedidos almacenados en la tabla de Web
                Dim tPedidosWeb As DataTable
                ' The cell is addressed by column name rather than index; web orders are keyed by
                ' representative number, not by terminal code.
                tPedidosWeb = clsTerminalPDARepresentante.CargarPedidosPendientesImportarWeb(xFila.Cells(cNRepresentante.Name).Value)
                For Each rFila As DataRow In tPedidosWeb.Rows
                    dtPedidos.AddPedidosPDASRow(oPDA.Codigo, ExtraeCampo(rFila("NPedido")), ExtraeCampo(rFila("Cliente")), ExtraeCampo(rFila("FechaPedido")), ExtraeCampo(rFila("NCliente")), True)
                Next
            End If
        Next

        ' TablaPedidos is filled through ActualizarDatosTabla rather than by data binding.
        ActualizarDatosTabla(dtPedidos, TablaPedidos)

        For Each xfila As DataGridViewRow In TablaPedidos.Rows
            ' Orders without a client number are highlighted, matching the check in
            ' btnAceptar_Click that refuses to import them.
            If xfila.Cells(cNCliente.Index).Value = "" Then
                xfila.DefaultCellStyle.BackColor = Color.Salmon
            Else
                xfila.DefaultCellStyle.BackColor = Color.White
            End If
            xfila.Selected = False
        Next

    End Sub

    Private Sub AsignarDatostabla()
        ' The Tags carry the order field names (NPDA, FechaPedido, NPedido, Cliente, NCliente,
        ' Web) that pair each column with the rows built in RecargarPedidos.
        cNPDAPedidos.Tag = "NPDA"
        cFecha.Tag = "FechaPedido"
        cNPedido.Tag = "NPedido"
        cCliente.Tag = "Cliente"
        cNCliente.Tag = "NCliente"
        cPedidoWeb.Tag = "Web"
    End Sub

    Private Sub TablaPDAs_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPDAs.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case cHistorial.Index
                    MostrarHistorialPDA(e.RowIndex)
            End Select
        End If
    End Sub

    Private Sub MostrarHistorialPDA(ByVal IndiceFila As Integer)
        ' Paused so the order list is not rebuilt while the modal history dialog is open.
        Me.Timer1.Enabled = False

        Dim oFila As DataGridViewRow = TablaPDAs.Rows(IndiceFila)

        Dim oHistorialPDA As New dlgHistorialPedidosPDA
        oHistorialPDA.Owner = Me
        oHistorialPDA.NPDA = CInt(oFila.Cells(cNPDATerminales.Index).Value)
        oHistorialPDA.ShowDialog()

        ' Orders of an unchecked terminal are not listed, so a reload is only needed when this
        ' terminal is checked.
        If oFila.Cells(cSeleccion.Index).Value = True Then RecargarPedidos()

        Me.Timer1.Enabled = True

    End Sub

    Private Sub TablaPDAs_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPDAs.CellEndEdit
        ' Reloads when an edit of the selection column is committed.
        If e.ColumnIndex = cSeleccion.Index Then
            RecargarPedidos()
        End If

    End Sub

    Private Sub btnCargarPedidos_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        RecargarPedidos()
    End Sub

    Private Sub btnSeleccionarTodo1_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarTodo1.Click

        For Each xfila As DataGridViewRow In TablaPDAs.Rows

            ' Each value set here raises CellValueChanged, so the list is reloaded once per
            ' terminal row.
            xfila.Cells(cSeleccion.Index).Value = True

        Next

    End Sub

    Private Sub btnSeleccionarTodo2_Click(sender As System.Object, e As System.EventArgs) Handles btnSeleccionarTodo2.Click

        For Each xfila As DataGridViewRow In TablaPedidos.Rows

            xfila.Cells(cSeleccion2.Index).Value = True

        Next

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Forces validation of the form's controls before the reload reads the grid's selection
        ' cells.
        Me.ValidateChildren()

        RecargarPedidos()
    End Sub

    Private Sub TablaPDAs_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPDAs.CellValueChanged
        ' Row -1 is the header, so header changes do not trigger a reload.
        If e.RowIndex >= 0 And e.ColumnIndex = cSeleccion.Index Then
            RecargarPedidos()
        End If
    End Sub

    Private Sub TablaPedidos_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPedidos.CellClick

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case cMostrar.Index
                    MostrarPedidoPDA(e.RowIndex)
                Case cEliminar.Index
                    EliminarPedidoPDA(e.RowIndex)
            End Select
        End If

    End Sub

    Private Sub MostrarPedidoPDA(ByVal IndiceFila As Integer)
        Dim oFila As DataGridViewRow = TablaPedidos.Rows(IndiceFila)

        Dim oPDA As New clsTerminalPDARepresentante(CInt(oFila.Cells(cNPDAPedidos.Index).Value))
        ' Terminal type 2 reads its order from the web store; any other type searches the sync
        ' folder for the order's file.
        If oPDA.TipoTerminal <> 2 Then ' PDA
            Dim archivos As String()
            archivos = IO.Directory.GetFiles(oPDA.RutaSincronizacion)
            For i As Integer = 0 To archivos.Length - 1
                Dim oArchivo As New System.IO.FileInfo(archivos(i))
                If oArchivo.Name.Contains("Pedido_" & oFila.Cells(cNPedido.Index).Value) Then
                    Dim dsXMLPedido As New DataSet
                    Try
                        dsXMLPedido.ReadXml(archivos(i))
                        ' Skips files whose name matches by prefix but whose inner order number
                        ' differs; the search only stops after a real match or a load error.
                        If ExtraeCampo(dsXMLPedido.Tables("Pedidos").Rows(0).Item("NPedido")) <> CStr(oFila.Cells(cNPedido.Index).Value) Then Continue For
                        Dim oPedido As New dlgPedido
                        oPedido.Owner = Me
                        oPedido.dsXMLPedidoPDACargar = dsXMLPedido
                        oPedido.ShowDialog()
                    Catch ex As Exception
                        MsgBox("Error cargando el pedido. " & ex.Message, MsgBoxStyle.Critical)
                    End Try
                    Exit For
                End If
            Next
        Else 'Tableta
            Dim ds As New DataSet
            ds = clsTerminalPDARepresentante.CargarPedidoWeb(oFila.Cells(cNPedido.Index).Value)
            Dim oPedido As New dlgPedido
            oPedido.Owner = Me
            oPedido.dsXMLPedidoPDACargar = ds
            oPedido.ShowDialog()
        End If

    End Sub

    Private Sub EliminarPedidoPDA(ByVal IndiceFila As Integer)

        ' Stopped before the prompt so that a reload cannot replace the rows while the user
        ' decides, which keeps IndiceFila pointing at the same order.
        Me.Timer1.Enabled = False
        If MsgBox("¿Está seguro de eliminar el pedido y pasarlo al historial como eliminado?", vbYesNo) = vbYes Then
            Dim oFila As DataGridViewRow = TablaPedidos.Rows(IndiceFila)
            Dim oPDA As New clsTerminalPDARepresentante(CInt(oFila.Cells(cNPDAPedidos.Index).Value))
            If oPDA.TipoTerminal <> 2 Then 'PDA
                Dim archivos As String()
                archivos = IO.Directory.GetFiles(oPDA.RutaSincronizacion)
                For i As Integer = 0 To archivos.Length - 1
                    Dim oArchivo As New System.IO.FileInfo(archivos(i))
                    If oArchivo.Name.Contains("Pedido_" & oFila.Cells(cNPedido.Index).Value) Then
                        Dim ds As New DataSet
                        Try
                            ds.ReadXml(archivos(i))
                            If ExtraeCampo(ds.Tables("Pedidos").Rows(0).Item("NPedido")) <> CStr(oFila.Cells(cNPedido.Index).Value) Then Continue For
                            If Not ds.Tables("Pedidos").Columns.Contains("Eliminado") Then ds.Tables("Pedidos").Columns.Add("Eliminado", False.GetType)
                            ' Eliminado True separates deleted orders from imported ones, which
                            ' are archived with False.
                            ds.Tables("Pedidos").Rows(0).Item("Eliminado") = True
                            If Not ds.Tables("Pedidos").Columns.Contains("FechaImportacion") Then ds.Tables("Pedidos").Columns.Add("FechaImportacion", GetType(Date))
                            ds.Tables("Pedidos").Rows(0).Item("FechaImportacion") = ObtenerFechaServidor()

                            IO.File.Delete(oPDA.RutaHistorico & "\" & "Pedido_" & oFila.Cells(cNPedido.Index).Value & "_" & Format(Now, "dd-MM-yyyy-HH-mm") & ".xml")
                            ds.WriteXml(oPDA.RutaHistorico & "\" & "Pedido_" & oFila.Cells(cNPedido.Index).Value & "_" & Format(Now, "dd-MM-yyyy-HH-mm") & ".xml", XmlWriteMode.WriteSchema)
                            IO.File.Delete(archivos(i))

                            ' The row is removed at once instead of waiting for the next timer
                            ' reload.
                            TablaPedidos.Rows.Remove(oFila)
                        Catch ex As Exception
                            MsgBox("Error eliminando el pedido. " & ex.Message, MsgBoxStyle.Critical)
                        End Try
                        Exit For
                    End If
                Next
            Else 'Tableta
                clsTerminalPDARepresentante.MarcarPedidoEliminado(oFila.Cells(cNPedido.Index).Value)
                TablaPedidos.Rows.Remove(oFila)
            End If
        End If
        ' Restarted whatever the answer, including after an error.
        Me.Timer1.Enabled = True
    End Sub

    Private Sub TablaPedidos_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPedidos.CellContentClick
        ' Only the assign-client column opens the client search.
        If e.ColumnIndex = cAsignarCliente.Index Then
            Dim oBuscador As New dlgBuscador
            oBuscador.Owner = Me
            oBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes

            If oBuscador.ShowDialog = DialogResult.OK Then
                AsignarCliente(e.RowIndex, oBuscador.Codigo, oBuscador.Nombre)
            End If
        End If
    End Sub

    Private Sub AsignarCliente(ByVal IndiceFila As Integer, ByVal NCliente As String, ByVal Cliente As String)
        Dim oFila As DataGridViewRow = TablaPedidos.Rows(IndiceFila)
        Dim oPDA As New clsTerminalPDARepresentante(CInt(oFila.Cells(cNPDAPedidos.Index).Value))

        If oPDA.TipoTerminal = 2 Then 'Tableta
            Dim ds As New DataSet
            ' For type 2 terminals the client is stored through the web store, then the list is
            ' reloaded to show it.
            clsTerminalPDARepresentante.AsignarCliente(oFila.Cells(cNPedido.Index).Value, NCliente, Cliente)
            RecargarPedidos()
        Else
            Dim archivos As String()
            archivos = IO.Directory.GetFiles(oPDA.RutaSincronizacion)
            For i As Integer = 0 To archivos.Length - 1
                Dim oArchivo As New System.IO.FileInfo(archivos(i))
                If oArchivo.Name.Contains("Pedido_" & oFila.Cells(cNPedido.Index).Value) Then
                    Dim ds As New DataSet
                    Try
                        ds.ReadXml(archivos(i))
                        ds.Tables("Pedidos").Rows(0).Item("NCliente") = NCliente
                        ds.Tables("Pedidos").Rows(0).Item("Cliente") = Cliente
                        ' The file is rewritten in place with its schema, so the reload and a
                        ' later import read the new client from the sync file.
                        ds.WriteXml(archivos(i), XmlWriteMode.WriteSchema)

                        RecargarPedidos()
                    Catch ex As Exception
                        MsgBox("Error al cambiar de cliente. " & ex.Message, MsgBoxStyle.Critical)
                    End Try
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub btnClientes_Click(sender As Object, e As EventArgs) Handles btnClientes.Click
        Dim oCliente As New frmClientes
        oCliente.Owner = Me
        oCliente.WindowState = FormWindowState.Maximized
        oCliente.ShowDialog()
    End Sub

    Private Sub TablaPDAs_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles TablaPDAs.CellContentClick

    End Sub
End Class
