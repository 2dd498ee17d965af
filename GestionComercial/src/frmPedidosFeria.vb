Imports System.IO

Public Class frmPedidosFeria
    ''' <summary>
    ''' Rows are rebuilt from the order XML files on disk at each reload, and this same table
    ''' instance is rebound to the grid each time.
    ''' </summary>
    Private dtPedidos As New dsAplicacion.PedidosPDASDataTable
    ''' <summary>
    ''' Read once when the form loads; when True, each order downloaded from the database is also
    ''' saved, printed and then removed inside the download loop.
    ''' </summary>
    Dim ImprimirPedidos As Boolean
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub Actualizar()
        ' The label shows the server's time, not the local clock, and the download runs through
        ' the button so the timer and a manual click execute the same code.
        Me.lbFecha.Text = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")
        Button1.PerformClick()

    End Sub

    ''' <summary>
    ''' Moves pending orders from the PedidosModoFeria table to XML files one row at a time: write
    ''' the file, delete the database row, optionally print, then reload the grid once after the
    ''' loop.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dt As New DataTable
        ConsultaSQL("Select * from PedidosModoFeria", dt, -1)

        For Each dr As DataRow In dt.Rows

            ' The default folder is StartupPath\PedidosFeria\<Asunto>. It is replaced by the
            ' terminal's sync path only when a terminal row matches and that directory exists, so
            ' Asunto "R1" with no terminal row gives ...\PedidosFeria\R1.
            Dim RutaSincronia As String = Application.StartupPath & "\PedidosFeria\" & dr("Asunto")
            Dim dtPDA As New DataTable

            ' Single quotes are doubled for the SQL literal, so a subject such as O'Brien is sent
            ' as O''Brien.
            ConsultaSQL("Select RutaSincronizacion from TerminalesPDARepresentantes where AsuntoPDAOficina='" & Replace(dr("Asunto").ToString(), "'", "''") & "'", dtPDA, -1)
            If dtPDA.Rows.Count > 0 Then
                RutaSincronia = dtPDA.Rows(0)("RutaSincronizacion")
                If Not Directory.Exists(RutaSincronia) Then
                    RutaSincronia = Application.StartupPath & "\PedidosFeria\" & dr("Asunto")
                End If
            End If


            Dim Binario() As Byte = Nothing
            ' The XML column holds the raw file contents, which are written byte for byte without
            ' decoding.
            Binario = dr("XML")


            Dim sr As FileStream
            If Not Directory.Exists(RutaSincronia) Then Directory.CreateDirectory(RutaSincronia)
            ' Any existing file for the same order number is deleted first, because
            ' FileMode.CreateNew throws if the file is still there.
            If File.Exists(RutaSincronia & "\Pedido_" & dr("Pedido") & ".xml") Then
                File.Delete(RutaSincronia & "\Pedido_" & dr("Pedido") & ".xml")
            End If

            sr = New FileStream(RutaSincronia & "\Pedido_" & dr("Pedido") & ".xml", FileMode.CreateNew, FileAccess.ReadWrite)

            sr.Write(Binario, 0, Binario.Length)

            sr.Close()
            sr.Dispose()

            ' The database row is deleted only after the file has been written. If writing throws,
            ' this line is never reached and the row stays for the next pass.
            EjecutaSQL("Delete from PedidosModoFeria where asunto='" & Replace(CStr(ExtraeCampo(dr("Asunto"), "", "dd/MM/yy")), "'", "''") & "' and Pedido='" & Replace(CStr(ExtraeCampo(dr("Pedido"), "", "dd/MM/yy")), "'", "''") & "'", True, Nothing, Nothing)

            If ImprimirPedidos Then
                Dim RutaXML As String = RutaSincronia & "\Pedido_" & dr("Pedido") & ".xml"
                Dim dsPedido As New DataSet

                ' The order is reread from the file just written, not from the byte array.
                dsPedido.ReadXml(RutaXML)
                Dim oPedido As New clsPedidoSalida(dsPedido, "A", True)
                ' A blank customer number marks the order as coming from a new customer entered by
                ' the representative.
                If (Trim(oPedido.NCliente) = "") Then oPedido.NuevoClienteRepresentante = True
                oPedido.Archivado = True
                oPedido.Guardar("", False, True)
                Try
                    ' The Finally removes the temporarily saved order even if printing throws, and
                    ' the exception still propagates.
                    clsPedidoSalida.Imprimir(oPedido.NPedido, True, clsDiseñosImpresion.CargarDiseñoCliente(oPedido.NCliente), False, False, False, Nothing, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, False, "")
                Finally
                    clsPedidoSalida.Eliminar(oPedido.NPedido)
                End Try

            End If

        Next
        RecargarPedidos()

    End Sub

    Private Sub TablaPedidos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPedidos.CellClick
        ' Header clicks have index -1 and are ignored. Only the show and delete columns trigger an
        ' action.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Dim iColumna As Integer = e.ColumnIndex
            Select Case iColumna
                Case cMostrar.Index
                    MostrarPedidoPDA(e.RowIndex)
                Case cEliminar.Index
                    EliminarPedidoPDA(e.RowIndex)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the order's XML file from the selected terminal's
    ''' folder. The database is not touched, because the row was already removed at download.
    ''' </summary>
    Private Sub EliminarPedidoPDA(ByVal IndiceFila As Integer)

        If MsgBox("Seguro que desea eliminar el pedido seleccionado", MsgBoxStyle.YesNo) = MsgBoxResult.No Then

            Exit Sub
        End If
        Dim drTemp As dsAplicacion.PedidosPDASRow = CType(TablaPedidos.Rows(IndiceFila).DataBoundItem, DataRowView).Row
        ' Requires a selected terminal row. The folder is resolved the same way as in
        ' RecargarPedidos, so it matches where the grid row came from.
        Dim oRepresentante As New clsTerminalPDARepresentante(TablaPDAs.SelectedRows(0).Cells(cNPDATerminales.Index).Value)
        Dim RutaPDA As String
        If Directory.Exists(oRepresentante.RutaSincronizacion) Then
            RutaPDA = oRepresentante.RutaSincronizacion
        Else
            RutaPDA = Application.StartupPath & "\PedidosFeria\" & oRepresentante.AsuntoPdaOficina
        End If
        Dim NPedido As String = drTemp("Npedido")

        For Each Fichero As String In Directory.GetFiles(RutaPDA)
            Dim Info As FileInfo = New FileInfo(Fichero)
            If Info.Name.Contains("Pedido_" & NPedido) Then
                ' Names are matched by prefix, so the order number inside the file is checked.
                Dim Temp As New DataSet
                Try
                    Temp.ReadXml(Fichero)
                    ' A file is deleted only when its first Pedidos row carries exactly this
                    ' number, so order 12 does not remove Pedido_123.xml. A read failure is
                    ' reported for that file and the loop continues with the rest.
                    If ExtraeCampo(Temp.Tables("Pedidos").Rows(0)("NPedido"), "", "dd/MM/yy") = NPedido Then File.Delete(Fichero)
                Catch ex As Exception
                    MsgBox("Error eliminando el pedido. " & ex.Message, MsgBoxStyle.Critical)
                End Try
            End If
        Next

        RecargarPedidos()

    End Sub

    ''' <summary>
    ''' Finds the clicked order's XML file, saves it as a temporary order, prints it through the
    ''' chosen listing, and then removes the temporary order again.
    ''' </summary>
    Private Sub MostrarPedidoPDA(ByVal IndiceFila As Integer)
        Dim drTemp As dsAplicacion.PedidosPDASRow = CType(TablaPedidos.Rows(IndiceFila).DataBoundItem, DataRowView).Row
        Dim oRepresentante As New clsTerminalPDARepresentante(TablaPDAs.SelectedRows(0).Cells(cNPDATerminales.Index).Value)
        Dim NCliente As String = drTemp("NCliente")
        Dim NPedido As String = drTemp("Npedido")
        Dim RutaPDA As String
        If Directory.Exists(oRepresentante.RutaSincronizacion) Then
            RutaPDA = oRepresentante.RutaSincronizacion
        Else
            RutaPDA = Application.StartupPath & "\PedidosFeria\" & oRepresentante.AsuntoPdaOficina
        End If
        For Each Fichero As String In Directory.GetFiles(RutaPDA)
            Dim Info As FileInfo = New FileInfo(Fichero)
            If Info.Name.Contains("Pedido_" & NPedido) Then
                'Pedido, asignar datos del PDA
                Dim dsPedido As New DataSet
                Try
                    dsPedido.ReadXml(Fichero)
                    ' A name match on a longer number, such as Pedido_123 when looking for 12, is
                    ' skipped here, so the search moves on to the next file.
                    If ExtraeCampo(dsPedido.Tables("Pedidos").Rows(0)("NPedido"), "", "dd/MM/yy") <> NPedido Then Continue For
                    Dim oPedido As New clsPedidoSalida(dsPedido, "A", True)
                    ' Unlike the download loop, this blank-customer test uses the grid row, not
                    ' the loaded order.
                    If drTemp("NCliente") = "" Then oPedido.NuevoClienteRepresentante = True
                    oPedido.Guardar("", False, True)
                    Try


                    ' When moduloSinTallaColor is False, the dialog's flags choose between the
                    ' line listing (Imprimir) and two crosstab variants that differ only in their
                    ' second argument. Otherwise only the line listing is printed.
                    If moduloSinTallaColor = False Then
                        Dim Dialogo As New dlgTipoListadoPedido
                        Dialogo.Owner = Me
                        Dialogo.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                        Dialogo.ShowDialog()


                        If Dialogo.ok = True Then

                            If Dialogo.listadoLineas = True Then
                                clsPedidoSalida.Imprimir(oPedido.NPedido, True, Dialogo.NDiseño, True, False, False, Nothing, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, False, "")

                            ElseIf Dialogo.listadoPedido = True Then

                                clsPedidoSalida.ImprimirTablaCruzada(oPedido.NPedido, True, True, False, Nothing, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Dialogo.ImpresionResumen)

                            Else
                                clsPedidoSalida.ImprimirTablaCruzada(oPedido.NPedido, False, True, False, Nothing, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Dialogo.ImpresionResumen)

                            End If

                        End If

                    Else

                        Dim Dialogo As New dlgTipoListadoPedido
                        Dialogo.Owner = Me
                        Dialogo.NDiseño = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                        Dialogo.ShowDialog()
                        If Dialogo.ok = True Then
                            clsPedidoSalida.Imprimir(oPedido.NPedido, True, Dialogo.NDiseño, True, False, False, Nothing, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, False, "")
                        End If

                    End If

                    Finally
                    ' Runs whether printing succeeds, throws or the dialog is cancelled, so the
                    ' temporary order never remains. Errors then reach the outer Catch and are
                    ' shown.
                    clsPedidoSalida.Eliminar(oPedido.NPedido)
                    End Try


                Catch ex As Exception
                    MsgBox("Error cargando el pedido. " & ex.Message, MsgBoxStyle.Critical)
                End Try

                ' Reached after the first file whose contents match, whether or not loading
                ' succeeded, so at most one order is processed per click.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' With no selected terminal the method returns early and the previous list stays on screen.
    ''' </summary>
    Private Sub RecargarPedidos()
        If TablaPDAs.SelectedRows.Count <= 0 Then Exit Sub
        dtPedidos.Rows.Clear()
        Dim oRepresentante As New clsTerminalPDARepresentante(TablaPDAs.SelectedRows(0).Cells(cNPDATerminales.Index).Value)
        Dim RutaPDA As String
        If Directory.Exists(oRepresentante.RutaSincronizacion) Then
            RutaPDA = oRepresentante.RutaSincronizacion
        Else
            RutaPDA = Application.StartupPath & "\PedidosFeria\" & oRepresentante.AsuntoPdaOficina
        End If
        If Directory.Exists(RutaPDA) Then
            For Each Fichero As String In Directory.GetFiles(RutaPDA)
                Dim Info As FileInfo = New FileInfo(Fichero)
                ' Any file whose name contains Pedido is treated as an order.
                If Info.Name.Contains("Pedido") Then
                    Dim Temp As New DataSet
                    Try
                        Temp.ReadXml(Fichero, XmlReadMode.Auto)
                        ' An entry is added only when the first table has rows. Its values come
                        ' from the first row of the Pedidos table, each read through ExtraeCampo
                        ' with an empty default.
                        If Temp.Tables(0).Rows.Count > 0 Then
                            dtPedidos.AddPedidosPDASRow(TablaPDAs.SelectedRows(0).Cells(cNPDATerminales.Index).Value, ExtraeCampo(Temp.Tables("Pedidos").Rows(0)("NPedido"), "", "dd/MM/yy"), ExtraeCampo(Temp.Tables("Pedidos").Rows(0)("Cliente"), "", "dd/MM/yy"), ExtraeCampo(Temp.Tables("Pedidos").Rows(0)("FechaPedido"), "", "dd/MM/yy"), ExtraeCampo(Temp.Tables("Pedidos").Rows(0)("NCliente"), "", "dd/MM/yy"), False)
                        End If
                    Catch
                        ' Files that cannot be read yet are skipped until a later reload.
                    End Try
                End If
            Next
        End If
        TablaPedidos.DataSource = dtPedidos


    End Sub

    ''' <summary>
    ''' End terminates the whole application, not just this form.
    ''' </summary>
    Private Sub frmPedidosFeria_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        End

    End Sub

    Private Sub frmPedidosFeria_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The print setting is loaded here so it is in place before the first download pass runs.
        CargarConfiguracion()
        GeneraTabla()

    End Sub

    Private Sub CargarConfiguracion()
        Dim Temp As New clsDatosLocales
        If Temp.DatosLocales.ConfiguracionPedidosModoFeria.Rows.Count > 0 Then
            ' Only the first configuration row is read, with False passed to ExtraeCampo as the
            ' default.
            ImprimirPedidos = ExtraeCampo(Temp.DatosLocales.ConfiguracionPedidosModoFeria.Rows(0)("ImprimirPedido"), False, "dd/MM/yy")
        End If
    End Sub


    Private Sub GeneraTabla()
        TablaPDAs.DataSource = clsTerminalPDARepresentante.ObtenerListado()
    End Sub

    ''' <summary>
    ''' Switching terminals only rereads that terminal's folder and does not query the database.
    ''' </summary>
    Private Sub TablaPDAs_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaPDAs.SelectionChanged
        RecargarPedidos()
    End Sub

    ''' <summary>
    ''' Each tick refreshes the server time and runs a full download pass.
    ''' </summary>
    Private Sub tmrActualizacion_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrActualizacion.Tick
        Actualizar()
    End Sub


    ''' <summary>
    ''' CargarConfiguracion runs only at load, so changes made in this dialog do not affect
    ''' ImprimirPedidos until the form is opened again.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim Dlg As New dlgConfigModoFeria
        Dlg.Owner = Me
        Dlg.ShowDialog()
    End Sub
End Class
