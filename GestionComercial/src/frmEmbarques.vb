' Lists shipments in an MDI child window and lets the user open, create, delete, archive and print
' them. Filtrar turns the filter controls into an SQL condition fragment kept in Filtro.
' RedibujaTabla then joins each shipment to its supplier orders, suppliers and operators, applies
' that fragment, colours the rows by state, sorts them by OrdenDatos and fills the grid Tabla.
' Filtrar runs on load (through the state combo), on each filter change, after deleting, archiving
' or unarchiving, and one timer tick after the window is activated. Archivado switches between the
' open and archived views, and verB, toggled with Ctrl+Alt+N, decides whether orders whose number
' starts with P count.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports TextBoxConFormatoVB.TextBoxConFormato

Public Class frmEmbarques
    Private Ordenacion1, Ordenacion2 As Integer
    Private Columna1, Columna2 As Integer
    ''' <summary>
    ''' SQL fragment in which each part begins with AND. Filtrar rebuilds it before every query, and
    ''' ImprimirLista overwrites it with readable text for the report.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' True in the archived view; it chooses the Archivado condition, the row colouring and which
    ''' buttons show.
    ''' </summary>
    Private Archivado As Boolean
    ''' <summary>
    ''' Set by Ver to the number of the shipment it opens.
    ''' </summary>
    Private NPedido As String
    ''' <summary>
    ''' DataView sort expression built from column Tags by Tabla_ColumnClick; empty means the
    ''' query's own order.
    ''' </summary>
    Dim OrdenDatos As String = ""
    Dim cargado As Boolean

    ''' <summary>
    ''' When True, orders whose number starts with P are included in the search; Ctrl+Alt+N flips
    ''' it.
    ''' </summary>
    Private verB As Boolean

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub



    ''' <summary>
    ''' Each activation, including a return from a detail window, arms Timer1 so that its tick
    ''' reloads the list once, after pending messages have been processed.
    ''' </summary>
    Private Sub frmEmbarques_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub frmEmbarques_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+Alt+N toggles verB, and the trailing apostrophe in the title marks the mode. The
        ' list is refiltered here only in the open view.
        If e.Control And e.Alt And e.KeyCode = Keys.N And verB = False Then
            verB = True
            Me.Text = "Control de Pedidos '"

            If Archivado = False Then
                Filtrar()
            End If
        ElseIf e.Control And e.Alt And e.KeyCode = Keys.N And verB = True Then
            verB = False
            Me.Text = "Control de Pedidos"

            If Archivado = False Then
                Filtrar()
            End If
        End If

        ' Each shortcut acts through its toolbar button and runs only while that button is enabled
        ' and visible; none fire while Shift is held.
        Dim Boton As ToolStripButton = Nothing

        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F2 : Boton = btnNuevo
                    If Boton IsNot Nothing Then If Boton.Enabled And Boton.Visible Then Nuevo()
                Case Keys.F3 : Boton = btnVer
                    If Boton IsNot Nothing Then If Boton.Enabled And Boton.Visible Then Ver()
                Case Keys.Escape : Boton = btnCerrar
                    If Boton IsNot Nothing Then If Boton.Enabled And Boton.Visible Then Close()
                Case Keys.F5 : Boton = btnEliminar
                    If Boton IsNot Nothing Then If Boton.Enabled And Boton.Visible Then Eliminar(sender, e)
                Case Keys.Enter : SendEnter(Me)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' CargaComboEstado sets SelectedIndex, which raises cbEstado_SelectedIndexChanged and so runs
    ''' the first Filtrar during load; that handler does not read cargado.
    ''' </summary>
    Private Sub frmEmbarques_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AplicarPermisos()
        AsociarDatasetTabla()
        cargado = False
        CargaComboEstado()
        Me.MdiParent.Focus()
        cargado = True
    End Sub

    ''' <summary>
    ''' The button that turns a shipment into a goods-received note is shown only when
    ''' ValidarPermiso grants the supplier delivery notes permission.
    ''' </summary>
    Public Sub AplicarPermisos()
        btnAlbaranar.Visible = ValidarPermiso("ALBARANES PROVEEDORES", "", False)
    End Sub

    ''' <summary>
    ''' Each column's Tag names the DataTable column it shows. Tabla_ColumnClick builds sort
    ''' expressions from these names, so they must match the query's column names.
    ''' </summary>
    Private Sub AsociarDatasetTabla()

        cNEmbarque.Tag = "NEmbarque"
        cNaviera.Tag = "Naviera"
        cTransitario.Tag = "Transitario"
        cFechaEmbarque.Tag = "FechaEmbarque"
        cFechaPrecistaDescarga.Tag = "FechaPrevistaDescarga"
        cFechaDescarga.Tag = "FechaDescarga"
        cEstado.Tag = "Estado"


    End Sub


    ''' <summary>
    ''' Item 0 means no state filter; the other items are compared as text against
    ''' PedidosEntrada.Estado.
    ''' </summary>
    Private Sub CargaComboEstado()
        cbEstado.Items.Clear()
        cbEstado.Items.Add(" - Todos - ")
        cbEstado.Items.Add("PENDIENTE")
        cbEstado.Items.Add("SERVIDO PARC")
        cbEstado.Items.Add("SERVIDO")

        cbEstado.SelectedIndex = 0
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    Private Sub Filtrar()
        Dim FFechaCreacion, FFechaFinalizacion, FOperario, FArchivado, FEstado, FCodigo, FNombre, FNPedidoCliente, FVerB As String

        ' Without verB, orders whose number starts with P are left out. Because this test sits in
        ' the WHERE clause over a left join, a shipment with no linked order also drops out, since
        ' SUBSTRING of NULL compares as unknown.
        If verB = True Then
            FVerB = ""
        Else
            FVerB = " And Substring(PedidosEntrada.NPedido,1,1)<>'P'"
        End If

        ' Text filters are contains matches that ignore case and accents. Quotes are doubled to
        ' stay inside the literal, while % and _ typed by the user still act as LIKE wildcards.
        If txtCodigo.Text <> "" Then
            FCodigo = " AND PedidosEntrada.NPedido COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%'"
        Else
            FCodigo = ""
        End If

        If txtCliente.Text <> "" Then
            FNombre = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            FNombre = ""
        End If

        If txtNPedidoCliente.Text <> "" Then
            FNPedidoCliente = " AND PedidosEntrada.NPedidoCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNPedidoCliente.Text, "'", "''") & "%'"
        Else
            FNPedidoCliente = ""
        End If


        ' The archived view asks for Archivado = 1, so a shipment appears there only if one of its
        ' orders is archived. The open view also accepts NULL, which covers orders never flagged
        ' and shipments with no order at all.
        If Archivado Then
            FArchivado = " AND (PedidosEntrada.Archivado =1) "
        Else
            FArchivado = " AND (PedidosEntrada.Archivado =0 OR PedidosEntrada.Archivado IS NULL) "
        End If

        If cbEstado.SelectedIndex > 0 Then
            FEstado = " AND PedidosEntrada.Estado='" & cbEstado.Text & "'"
        Else
            FEstado = ""
        End If

        ' Both ends are sent as day-first text literals that SQL Server reads under the session's
        ' date format, and BETWEEN includes both ends.
        If chFechaCreacion.Checked Then
            FFechaCreacion = " AND PedidosEntrada.FechaPedido BETWEEN '" & Format(dtFechaCIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaCFin.Value, "dd/MM/yyyy") & "' "
        Else
            FFechaCreacion = ""
        End If

        If chFechaFinalizacion.Checked Then
            FFechaFinalizacion = " AND PedidosEntrada.FechaEntrega BETWEEN '" & Format(dtFechaFIni.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFechaFFin.Value, "dd/MM/yyyy") & "' "
        Else
            FFechaFinalizacion = ""
        End If

        If txtOperario.Text <> "" Then
            ' Operarios is named through the BasePrincipal database with the default schema
            ' ("db..table"), as RedibujaTabla joins it.
            FOperario = " AND  " & BasePrincipal & "..Operarios.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtOperario.Text, "'", "''") & "%'"
        Else
            FOperario = ""
        End If

        ' Every condition reads PedidosEntrada, Proveedores or Operarios columns, never Embarques,
        ' so shipments are chosen through the orders they carry.
        Filtro = FArchivado & FCodigo & FNPedidoCliente & FNombre & FEstado & FFechaCreacion & FFechaFinalizacion & FOperario & FVerB
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Runs the search with the current Filtro, rewrites Estado and ColorFila in each row, and then
    ''' hands a sorted copy to ActualizarDatosTabla, naming ColorFila.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim TablaDatos As New DataTable
        ' "Where 1=1" lets Filtro be appended unchanged, even when it is empty. ColorFila comes
        ' back as null and is filled in per row below.
        ' One row per shipment; the filters choose the shipments by the supplier orders they carry.
        ConsultaSQL("SELECT DISTINCT Embarques.*,Navieras.Nombre AS Naviera,Transitarios.Nombre AS Transitario,null as ColorFila " & _
                                " FROM Embarques LEFT OUTER JOIN Navieras ON Embarques.NNaviera = Navieras.NNaviera LEFT OUTER JOIN Transitarios ON Embarques.NTransitario = Transitarios.NTransitario" & _
                                " LEFT OUTER JOIN DetalleEmbarque ON Embarques.NEmbarque = DetalleEmbarque.NEmbarque LEFT OUTER JOIN PedidosEntrada ON DetalleEmbarque.NPedido = PedidosEntrada.NPedido" & _
                                " LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON PedidosEntrada.NOperario = " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN  " & _
                                "Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor Where 1=1 " & Filtro & " order by Embarques.NEmbarque", TablaDatos, -1)
        ' In the archived view every row is light blue and labelled ARCHIVADO, whatever its state.
        ' Otherwise SERVIDO PARC is yellow and SERVIDO is green, and any other value, including an
        ' empty or unknown state, is shown as PENDIENTE in red.
        For Each Fila As DataRow In TablaDatos.Rows
            If Archivado Then
                Fila("ColorFila") = Drawing.Color.FromArgb(148, 184, 250).ToArgb()
                Fila("Estado") = "ARCHIVADO"
            Else
                Select Case ExtraeCampo(Fila("Estado"), "", "dd/MM/yy")
                    Case "SERVIDO PARC" : Fila("ColorFila") = Drawing.Color.FromArgb(252, 250, 148).ToArgb() : Fila("Estado") = "SERVIDO PARC"
                    Case "SERVIDO" : Fila("ColorFila") = Drawing.Color.FromArgb(176, 255, 184).ToArgb() : Fila("Estado") = "SERVIDO"
                    Case Else : Fila("ColorFila") = Drawing.Color.FromArgb(247, 137, 134).ToArgb() : Fila("Estado") = "PENDIENTE"
                End Select
            End If
        Next

        ' An empty OrdenDatos keeps the row order from the query, which is by NEmbarque.
        Dim DV As New DataView(TablaDatos, "", OrdenDatos, DataViewRowState.CurrentRows)
        ' DV.ToTable copies the rows in sort order. For example, OrdenDatos "Naviera DESC ,
        ' NEmbarque" lists shipping lines from Z to A, then by shipment number within each line.
        ActualizarDatosTabla(DV.ToTable, Tabla, "ColorFila", 0, False, Nothing)

    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    ''' <summary>
    ''' A new shipment of what is pending on the supplier orders chosen in the search, with the
    ''' shipping line and forwarder picked (double-click) in their dialogs, which this window owns.
    ''' </summary>
    Private Sub Nuevo()
        Dim NuevoEmbarque As frmDetalleEmbarque
        Dim Buscador As New dlgBuscador
        Dim Navieras As New dlgNavieras
        Dim Transitarios As New dlgTransitarios
        Dim dtPedidos As New dsAplicacion.PedidosDataTable

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.PedidosCompra
        Buscador.SeleccionMultiple = True
        ' Cancelling any of the three dialogs ends the method here, without creating anything.
        If Buscador.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Each selected purchase order code becomes a row of dtPedidos, which is passed to the new
        ' clsEmbarque.
        For Each Pedido As dsAplicacion.ElementosRow In Buscador.dtSeleccion.Rows
            dtPedidos.AddPedidosRow(Pedido.Codigo)
        Next
        Navieras.Owner = Me
        Navieras.ShowDialog()
        If Not Navieras.Ok Then Exit Sub
        Transitarios.Owner = Me
        Transitarios.ShowDialog()
        If Not Transitarios.Ok Then Exit Sub

        NuevoEmbarque = New frmDetalleEmbarque
        NuevoEmbarque.Embarque = New clsEmbarque(dtPedidos)
        NuevoEmbarque.Embarque.NNaviera = Navieras.Naviera.NNaviera
        NuevoEmbarque.Embarque.NTransitario = Transitarios.Transitario.NTransitario
        ' The detail window receives the new shipment's number through NAlbaran, as Ver does for
        ' an existing shipment.
        NuevoEmbarque.NAlbaran = NuevoEmbarque.Embarque.NEmbarque
        NuevoEmbarque.Text = "Nuevo Embarque"
        NuevoEmbarque.NuevoPedido = True
        NuevoEmbarque.WindowState = FormWindowState.Maximized
        NuevoEmbarque.MdiParent = Me.ParentForm
        Principal.AbrirForm(NuevoEmbarque, "Nuevo Embarque")
    End Sub
    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub
    Private Sub Ver()
        Dim VerEmbarque As frmDetalleEmbarque
        ' Only the first selected row is opened; with nothing selected, nothing happens.
        If Tabla.SelectedRows.Count > 0 Then
            VerEmbarque = New frmDetalleEmbarque
            VerEmbarque.Text = "Embarque " + Tabla.SelectedRows(0).Cells(cNEmbarque.Name).Value
            NPedido = Tabla.SelectedRows(0).Cells(cNEmbarque.Name).Value
            VerEmbarque.NAlbaran = Tabla.SelectedRows(0).Cells(cNEmbarque.Name).Value
            VerEmbarque.WindowState = FormWindowState.Maximized
            VerEmbarque.MdiParent = Me.ParentForm
            Principal.AbrirForm(VerEmbarque, "Embarque " + Tabla.SelectedRows(0).Cells(cNEmbarque.Name).Value)
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    ''' <summary>
    ''' Puts the chosen operator's name in the text box, and the list is not refiltered until the
    ''' next Filtrar. An empty Codigo leaves the text as it was.
    ''' </summary>
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            txtOperario.Text = dlgBuscador.Nombre
        End If

    End Sub

    ''' <summary>
    ''' The sort direction toggles on the state of OrdenDatos, not per column. From empty, a click
    ''' on Naviera gives "Naviera, NEmbarque"; the next click on any column, say FechaEmbarque,
    ''' gives "FechaEmbarque DESC , NEmbarque"; the click after that is ascending again. NEmbarque
    ''' always breaks ties.
    ''' </summary>
    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)

        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = Tabla.Columns(e.Column).Tag & " DESC , " & Tabla.Columns(cNEmbarque.Index).Tag
        Else
            OrdenDatos = Tabla.Columns(e.Column).Tag & ", " & Tabla.Columns(cNEmbarque.Index).Tag
        End If

        Filtrar()

    End Sub

    ''' <summary>
    ''' The timer stops itself first, so one activation causes exactly one reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False

        Filtrar()

    End Sub

    ''' <summary>
    ''' Hides the title-bar buttons on every resize, so the window is closed through btnCerrar or
    ''' Escape.
    ''' </summary>
    Private Sub frmEmbarques_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub
    ''' <summary>
    ''' Asks once, deletes each selected shipment through clsEmbarque.Eliminar by its number, and
    ''' then reloads once after all of them.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea eliminar los embarques seleccionados?", vbCritical + vbYesNo + vbQuestion) = vbNo Then Exit Sub
            Dim Fila As New DataGridViewRow
            For Each Fila In Tabla.SelectedRows
                clsEmbarque.Eliminar(Fila.Cells(cNEmbarque.Name).Value)
            Next
            Filtrar()
        End If
    End Sub


    Private Sub chFechaCreacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaCreacion.CheckedChanged
        If chFechaCreacion.Checked Then
            pFechaPedido.Visible = True
        Else
            pFechaPedido.Visible = False
        End If
    End Sub

    Private Sub chFechaFinalizacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaFinalizacion.CheckedChanged
        If chFechaFinalizacion.Checked Then
            pFechaEntrega.Visible = True
        Else
            pFechaEntrega.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The chosen supplier's name is later matched as a contains filter against Proveedores.Nombre;
    ''' an empty Codigo leaves the text unchanged.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlgBuscador.Cargar = True
        dlgBuscador.mostrarNif = True
        dlgBuscador.ShowDialog()
        If dlgBuscador.Codigo <> "" Then
            txtCliente.Text = dlgBuscador.Nombre
        End If

    End Sub

    Private Sub btnAlbaranar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlbaranar.Click
        Albaranar()
    End Sub
    ''' <summary>
    ''' Opens a new goods-received note of the supplier orders the selected shipment carries, as
    ''' the supplier orders' list does with its selected orders (what is still to be received; the
    ''' note takes the supplier from the orders).
    ''' </summary>
    Private Sub Albaranar()
        ' Works on the first selected shipment only.
        If Tabla.SelectedRows.Count = 0 Then Exit Sub
        Dim Embarque As New clsEmbarque(CStr(Tabla.SelectedRows(0).Cells(cNEmbarque.Name).Value))
        ' Gives the distinct order numbers on the shipment's lines: lines on orders A, A and B
        ' give two rows, A and B.
        Dim Pedidos As DataTable = Embarque.dtDetalleEmbarque.DefaultView.ToTable(True, "NPedido")
        If Pedidos.Rows.Count = 0 Then Exit Sub
        ' One slot more than the orders, as frmPedidosEntrada passes them.
        Dim Ped(Pedidos.Rows.Count) As String
        For i As Integer = 0 To Pedidos.Rows.Count - 1
            Ped(i) = Pedidos.Rows(i)("NPedido")
        Next
        Dim frmAlbaranEntrada As New dlgDetalleAlbaranEntrada
        frmAlbaranEntrada.Text = "Nuevo Albarán Ent."
        frmAlbaranEntrada.WindowState = FormWindowState.Maximized
        ' variosPedidos is True only when more than one distinct order is passed.
        frmAlbaranEntrada.variosPedidos = Pedidos.Rows.Count > 1
        frmAlbaranEntrada.ProcedentePedido = True
        frmAlbaranEntrada.NPedidos = Pedidos.Rows.Count
        frmAlbaranEntrada.NAlbaran = ""
        frmAlbaranEntrada.Pedidos = Ped
        frmAlbaranEntrada.MdiParent = Me.ParentForm
        Principal.AbrirForm(frmAlbaranEntrada, "Nuevo Albarán Ent.")
    End Sub

    Private Sub btnArchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivar.Click
        Archivar()
    End Sub
    ''' <summary>
    ''' Runs one UPDATE per selected row, using the row's NEmbarque cell value as the
    ''' PedidosEntrada.NPedido key with quotes doubled, and then reloads once.
    ''' </summary>
    Private Sub Archivar()
        Dim FilaSeleccionada As Integer
        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea archivar los pedidos seleccionados?", vbCritical + vbYesNo + vbQuestion) = vbYes Then
                For FilaSeleccionada = 0 To Tabla.SelectedRows.Count - 1 Step 1
                    EjecutaSQL("UPDATE PEDIDOSEntrada SET Archivado=1 WHERE NPedido='" & Replace(Convert.ToString(Tabla.SelectedRows(FilaSeleccionada).Cells(cNEmbarque.Name).Value), "'", "''") & "'", True, Nothing, Nothing)
                Next
                Filtrar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of Archivar for the archived view: it sets Archivado back to 0 by the same key
    ''' and then reloads.
    ''' </summary>
    Private Sub Desarchivar()
        Dim FilaSeleccionada As Integer

        If Tabla.SelectedRows.Count > 0 Then
            If MsgBox("¿Desea desarchivar los albaranes seleccionados?", vbCritical + vbYesNo + vbQuestion) = vbYes Then
                For FilaSeleccionada = 0 To Tabla.SelectedRows.Count - 1 Step 1

                    EjecutaSQL("UPDATE PEDIDOSEntrada SET Archivado=0 WHERE NPedido='" & Replace(Convert.ToString(Tabla.SelectedRows(FilaSeleccionada).Cells(cNEmbarque.Name).Value), "'", "''") & "'", True, Nothing, Nothing)
                Next
                Filtrar()
            End If
        End If
    End Sub

    Private Sub btnDesarchivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesarchivar.Click
        Desarchivar()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged

        Filtrar()
    End Sub

    ''' <summary>
    ''' Switches to open shipments. The buttons that need a selection start disabled until
    ''' Tabla_SelectionChanged enables them, and the list is reloaded.
    ''' </summary>
    Private Sub VerNoArchivados()
        Archivado = False

        btnArchivar.Visible = True
        btnDesarchivar.Visible = False

        Me.Text = "Embarques"
        btnNuevo.Enabled = True
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = False
        cbEstado.Enabled = True
        btnArchivado.Visible = True
        btnNoArchivado.Visible = False
        Filtrar()
    End Sub
    ''' <summary>
    ''' Switches to the archived view. The grid is emptied and stays empty until the next Filtrar,
    ''' such as the filter button or the timer on reactivation, because the state combo is disabled
    ''' here.
    ''' </summary>
    Private Sub VerArchivados()
        Archivado = True

        btnArchivar.Visible = False
        btnDesarchivar.Visible = True

        Me.Text = "Embarques Archivados"
        btnNuevo.Enabled = False
        Tabla.Rows.Clear()
        btnVer.Enabled = False
        btnEliminar.Enabled = False
        btnArchivar.Enabled = False
        btnDesarchivar.Enabled = True
        cbEstado.Enabled = False
        btnArchivado.Visible = False
        btnNoArchivado.Visible = True

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivado.Click
        VerArchivados()
    End Sub


    Private Sub btnNoArchivado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoArchivado.Click
        VerNoArchivados()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ImprimirLista()

    End Sub
    ''' <summary>
    ''' Builds a readable list of the active filters, one line per filter ending in CR LF, and
    ''' passes it as the report's conditions row. Filtro holds this text until Filtrar rebuilds it
    ''' before the next query.
    ''' </summary>
    Private Sub ImprimirLista()
        Dim dlgImp As dlgImprimir
        Dim Listado As ListaPedidosEntrada
        Dim Archivados As String
        Dim Codigo As String
        Dim Nombre As String
        Dim Estado As String
        Dim FechaCreacion As String
        Dim FechaEntrega As String
        Dim Operario As String
        Dim FNPedidoCliente As String

        If txtCodigo.Text <> "" Then
            Codigo = "Pedido Nº " & txtCodigo.Text & Chr(13) & Chr(10)
        Else
            Codigo = ""
        End If

        If txtCliente.Text <> "" Then
            Nombre = "Pedidos del proveedor : " & txtCliente.Text & Chr(13) & Chr(10)
        Else
            Nombre = ""
        End If
        If txtNPedidoCliente.Text <> "" Then
            FNPedidoCliente = "Nº Pedido Proveedor: " & txtNPedidoCliente.Text & Chr(13) & Chr(10)
        Else
            FNPedidoCliente = ""
        End If

        If Archivado Then
            Archivados = "Pedidos Archivados" & Chr(13) & Chr(10)
        Else
            Archivados = ""
        End If

        If cbEstado.SelectedIndex > 0 Then
            Estado = "Pedidos en estado " & cbEstado.Text & Chr(13) & Chr(10)
        Else
            Estado = ""
        End If

        If chFechaCreacion.Checked Then

            FechaCreacion = "Pedidos realizados entre " & Format(dtFechaCIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaCFin.Value, "dd/MM/yyyy") & Chr(13) & Chr(10)
        Else
            FechaCreacion = ""
        End If

        If chFechaFinalizacion.Checked Then
            FechaEntrega = "Pedidos finalizados entre " & Format(dtFechaFIni.Value, "dd/MM/yyyy") & " y " & Format(dtFechaFFin.Value, "dd/MM/yyyy") & Chr(13) & Chr(10)
        Else
            FechaEntrega = ""
        End If

        If txtOperario.Text <> "" Then
            Operario = "Operario: " & txtOperario.Text & Chr(13) & Chr(10)
        Else
            Operario = ""
        End If

        Filtro = Archivados & Codigo & FNPedidoCliente & Nombre & Estado & FechaCreacion & FechaEntrega & Operario

        Dim Datos As New DataSetImp
        Datos.CondicionesListado.AddCondicionesListadoRow("LISTADO DE PEDIDOS DE ENTRADA ", Filtro, "", "", "")


        Dim Fila As DataGridViewRow
        For Each Fila In Tabla.Rows

        Next


        dlgImp = New dlgImprimir
        dlgImp.Owner = Me
        Listado = New ListaPedidosEntrada
        Listado.SetDataSource(Datos)
        dlgImp.Impresora.ReportSource = Listado

        dlgImp.Impresora.Refresh()

        dlgImp.ShowDialog()  'visualizacion en pantalla
    End Sub

    Private Sub gbFiltro_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbFiltro.Enter
    End Sub

    ''' <summary>
    ''' When moduloSinTallaColor is True, the selected rows print directly. Otherwise
    ''' dlgTipoListadoPedido must return ok with listadoLineas, and any other answer prints nothing.
    ''' </summary>
    Private Sub btnImprimir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir2.Click
        If moduloSinTallaColor = True Then
            Imprimir()
        Else
            Dim dlgTipoListadoPedido As New dlgTipoListadoPedido
            dlgTipoListadoPedido.Owner = Me
            dlgTipoListadoPedido.ShowDialog()
            If dlgTipoListadoPedido.ok = True Then
                If dlgTipoListadoPedido.listadoLineas = True Then
                    Imprimir()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints once per selected row, passing that row's NEmbarque value to
    ''' dlgDetallePedidoEntrada.Imprimir.
    ''' </summary>
    Private Sub Imprimir()
        Dim Fila As DataGridViewRow
        For Each Fila In Tabla.SelectedRows
            dlgDetallePedidoEntrada.Imprimir(Fila.Cells(cNEmbarque.Name).Value, False, False, False, False)
        Next
    End Sub

    ''' <summary>
    ''' Opens the selected shipment, as F3 does.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    ''' <summary>
    ''' Ver, Eliminar and Archivar need a selection; btnDesarchivar is set only by the view
    ''' switches.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged

        If Tabla.SelectedRows.Count > 0 Then
            btnVer.Enabled = True
            btnEliminar.Enabled = True
            btnArchivar.Enabled = True
        Else
            btnVer.Enabled = False
            btnEliminar.Enabled = False
            btnArchivar.Enabled = False
        End If
    End Sub

End Class
