''' <summary>
''' Takes warehouse inventory location by location on a handheld. Scanner keystrokes are collected
''' into a buffer, and either a five-character location code or the selected list row opens
''' dlgInventarioUbicacion for that location. Three cascading combos (almacen, pasillo, hilera)
''' filter a list of the active inventory's locations, and each row is coloured by how much of it is
''' confirmed. Load must run first, because it creates the Inventario object that the queries and
''' the dialog rely on. KeyDown and tmrBorrado share buffer and LeyendoCodigo, and the timer
''' discards a partial read once keys stop arriving.
''' </summary>
Public Class frmInventarioPDA
    ''' <summary>
    ''' True between the scan start key and the end key; while it is set, each key press is appended
    ''' to buffer.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    Private buffer As String = ""

    Private Inventario As clsInventario

    Private Sub frmInventarioPDA_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' VB's And binds tighter than Or, so each side pairs one mode with its start key. In
        ' ModoPda2 the same Oemplus key also ends a read, so it starts one only when no read is in
        ' progress, and the early exit keeps this key from being taken as the end.
        If (ModuloComun.ModoPda2 = False And e.KeyCode = Keys.F20) Or Not LeyendoCodigo And ModuloComun.ModoPda2 = True And e.KeyCode = Keys.Oemplus Then
            LeyendoCodigo = True
            If ModoPda2 Then
                Exit Sub
            End If

        End If
        If LeyendoCodigo Then
            ' Chr of a virtual key code gives digits and uppercase letters as themselves, while
            ' the minus key gives Chr(189), which the next step maps back to "-".
            buffer = buffer & Chr(e.KeyCode)
        End If

        ' End of read: Return in normal mode, or a second Oemplus in ModoPda2.
        If (ModuloComun.ModoPda2 = False And e.KeyCode = Keys.Return) Or ModuloComun.ModoPda2 = True And LeyendoCodigo = True And e.KeyCode = Keys.Oemplus Then
            buffer = buffer.Replace(Chr(189), "-")
            buffer = ModuloComun.PermitirCaracteres(buffer, "TR-1234567890", 1, -1)

            ' Reads shorter than four characters are not checked and stay in buffer until
            ' tmrBorrado clears it.
            If buffer.Length >= 4 Then
                CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                buffer = ""
            End If
            LeyendoCodigo = False
        End If

        ' F21/F22 cancel and accept in normal mode; Escape/Enter do so in ModoPda2.
        If ModuloComun.ModoPda2 = False And e.KeyCode = Keys.F21 Or ModuloComun.ModoPda2 = True And e.KeyCode = Keys.Escape Then
            Cancelar()
        ElseIf ModuloComun.ModoPda2 = False And e.KeyCode = Keys.F22 Or ModuloComun.ModoPda2 = True And e.KeyCode = Keys.Enter Then
            Aceptar()
        End If

        ' Toggling restarts the timer, so its interval is counted from the latest key press.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub

    Private Sub CompruebaCodigo(ByVal cod As String)
        ' Only five-character codes are used; other lengths are ignored. For example, "12345"
        ' gives seccion "12", pasillo "3", hilera "4" and altura "5".
        If cod.Length = 5 Then
            Dim seccion = ""
            Dim pasillo = ""
            Dim hilera = ""
            Dim altura = ""
            seccion = Mid(cod, 1, 2)
            pasillo = Mid(cod, 3, 1)
            hilera = Mid(cod, 4, 1)
            altura = Mid(cod, 5, 1)
            InventariarUbicacion(seccion, pasillo, hilera, altura)
            CargarTabla()
        End If
    End Sub

    Private Sub Aceptar()
        ' Almacen, pasillo and hilera come from the combos; only altura is read from the selected
        ' row (column 3). The row's own pasillo and hilera columns are not read.
        If Tabla.SelectedIndices.Count > 0 Then
            InventariarUbicacion(cbAlmacen.SelectedValue, cbPasillo.SelectedValue, cbHilera.SelectedValue, Tabla.Items(Tabla.SelectedIndices.Item(0)).SubItems(3).Text)
            CargarTabla()
        End If
    End Sub

    Private Sub InventariarUbicacion(ByVal NAlmacen As String, ByVal NPasillo As String, ByVal Hilera As String, ByVal Altura As String)


        Dim dlg As New dlgInventarioUbicacion
        dlg.NAlmacen = NAlmacen
        dlg.NPasillo = NPasillo
        dlg.Hilera = Hilera
        dlg.Inventario = Inventario
        dlg.Altura = Altura
        ' The dialog shares this form's Inventario object and is disposed once its modal run ends.
        dlg.Owner = Me
        dlg.ShowDialog()
        dlg.Dispose()

        ' Setting almacen first lets its change handler reload pasillos before pasillo is set, and
        ' likewise for hilera. CInt requires Hilera to be numeric text.
        cbAlmacen.SelectedValue = NAlmacen
        cbPasillo.SelectedValue = NPasillo
        cbHilera.SelectedValue = CInt(Hilera)
    End Sub

    Private Sub frmInventarioPDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the user declines to open a new inventory, the form closes and exits before anything
        ' uses Inventario.
        If Not clsInventario.ComprobarInventarioActivo() Then
            If MsgBox("No hay ningun inventario abierto,¿Desea abrir un inventario nuevo?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Inventario = New clsInventario
            Else
                Me.Close()
                Exit Sub
            End If
        Else
            Inventario = New clsInventario(clsInventario.ObtenerInventarioActivo())
        End If
        txtInventario.Text = "INVENTARIO " & Inventario.NInventario
        ' Binding the almacenes fires cbAlmacen's change handler, which loads pasillos and the
        ' table in cascade.
        CargarAlmacenes()
        CargarTabla()

        cbAlmacen.Focus()
    End Sub

    Private Sub CargarTabla()
        Dim TSQL As String
        Dim tbl As New DataTable

        Dim where = ""

        ' A combo adds its filter only when its value is above 0; a zero value leaves that level
        ' unfiltered.
        If cbAlmacen.SelectedValue > 0 Then
            where = where & " and DetalleInventario.NAlmacen='" & cbAlmacen.SelectedValue & "'"
        End If
        If cbPasillo.SelectedValue > 0 Then
            where = where & " and DetalleInventario.NPasillo='" & cbPasillo.SelectedValue & "'"
        End If
        If cbHilera.SelectedValue > 0 Then
            where = where & " and DetalleInventario.Hilera='" & cbHilera.SelectedValue & "'"
        End If

        ' Rows are grouped per location. Conf is the average of Confirmado with nulls counted as
        ' 0, i.e. the confirmed fraction: three lines with two confirmed give 0.667.
        TSQL = "SELECT AVG(CAST(isnull(DetalleInventario.Confirmado,0) AS float)) AS Conf, DetalleInventario.NAlmacen, DetalleInventario.NPasillo, DetalleInventario.Hilera, DetalleInventario.Altura, Almacenes.Nombre AS Almacen FROM  DetalleInventario LEFT OUTER JOIN Almacenes ON DetalleInventario.NAlmacen = Almacenes.NAlmacen WHERE NInventario='" & Inventario.NInventario & "'" & where & _
               " GROUP BY DetalleInventario.NAlmacen, DetalleInventario.NPasillo, DetalleInventario.Hilera, DetalleInventario.Altura, Almacenes.Nombre"
        ConsultaSQL(TSQL, tbl, -1)

        Tabla.Items.Clear()
        For Each fila As DataRow In tbl.Rows
            Dim lvi As New ListViewItem
            lvi.Text = ExtraeCampo(fila("NAlmacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(fila("Almacen"), "", "dd/MM/yy")
            Dim NPasillo As String = ExtraeCampo(fila("NPasillo"), "", "dd/MM/yy")
            Dim Hilera As String = ExtraeCampo(fila("Hilera"), "", "dd/MM/yy")
            Dim Altura As String = ExtraeCampo(fila("altura"), "", "dd/MM/yy")
            ' Subitem order (pasillo 1, hilera 2, altura 3) must match the index Aceptar reads.
            lvi.SubItems.Add(NPasillo)
            lvi.SubItems.Add(Hilera)
            lvi.SubItems.Add(Altura)
            ' Salmon when nothing is confirmed, green when everything is, yellow when partly
            ' confirmed.
            If fila("Conf") = 0 Then
                lvi.BackColor = Color.LightSalmon
            ElseIf fila("Conf") = 1 Then
                lvi.BackColor = Color.LimeGreen
            Else
                lvi.BackColor = Color.LightYellow
            End If

            Tabla.Items.Add(lvi)
        Next

    End Sub

    Private Sub CargarAlmacenes()
        Dim TSQL As String
        Dim tbl As New DataTable
        TSQL = "SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen"
        ConsultaSQL(TSQL, tbl, -1)
        ' Members are set before DataSource, so the change event raised by binding already sees
        ' the right columns.
        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        cbAlmacen.DataSource = tbl
    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        CargarPasillos()
        CargarTabla()
    End Sub

    Private Sub CargarPasillos()
        Dim TSQL As String
        Dim tblPasillos As New DataTable
        ' Codigo keeps the numeric value for sorting and filtering, while the varchar copy is used
        ' as display text.
        TSQL = "SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo"
        ModuloComun.ConsultaSQL(TSQL, tblPasillos, -1)

        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = tblPasillos
    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
        CargarTabla()
    End Sub

    Private Sub CargarHileras()
        Dim TSQL As String
        Dim tblHileras As New DataTable
        TSQL = "SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo"
        ModuloComun.ConsultaSQL(TSQL, tblHileras, -1)

        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = tblHileras
    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarTabla()
    End Sub

    Private Sub cbAlmacen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbAlmacen.KeyDown
        ' Enter walks focus almacen → pasillo → hilera → list, and Enter in the list returns to
        ' almacen.
        If e.KeyCode = Keys.Enter Then cbPasillo.Focus()
    End Sub

    Private Sub cbPasillo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbPasillo.KeyDown
        If e.KeyCode = Keys.Enter Then cbHilera.Focus()
    End Sub

    Private Sub cbHilera_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbHilera.KeyDown
        If e.KeyCode = Keys.Enter Then
            Tabla.Focus()
            If Tabla.Items.Count > 0 Then
                ' Preselecting the first row gives Aceptar a selection to work with.
                Tabla.Items.Item(0).Selected = True
            End If
        End If
    End Sub

    Private Sub Cancelar()
        Me.Close()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            cbAlmacen.Focus()
        End If
    End Sub

    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        ' The tick comes only after a gap in key presses, since KeyDown restarts the timer; it
        ' drops any half-read code.
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Cancelar()
    End Sub

    Private Sub btnSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionar.Click
        Aceptar()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
