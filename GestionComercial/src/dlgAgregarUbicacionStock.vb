''' <summary>
''' Lets the user pick a stock location (warehouse, aisle, row and height) plus an optional lot
''' number, and hands the choice back through its public fields. Choosing an item in one combo
''' refills the next level from the database and selects its first entry, so setting the warehouse
''' on load cascades down to a full default location. The caller may preset NAlmacen to fix the
''' warehouse, and ControlLotes to ask for the lot panel. On accept, the location is checked again
''' against active heights before the fields are written and OK is returned.
''' </summary>
Public Class dlgAgregarUbicacionStock
    Public NAlmacen As String
    Public NomAlmacen As String
    Public Pasillo As String
    Public Hilera As String
    Public Altura As String
    Public NLote As String
    Public BloqueoEntradas As Boolean
    Public BloqueoSalidas As Boolean
    Public ControlLotes As Boolean
    Private Sub dlgAgregarUbicacionStock_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SendEnter(Me)
        End If
    End Sub

    Private Sub dlgAgregarUbicacionStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If moduloAlmacen = True Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
        End If

        ' The lot panel needs both the global lot module and the caller's ControlLotes flag;
        ' otherwise txtNLote stays hidden and NLote comes back as whatever the hidden box holds.
        If ModuloControlLotes = True And ControlLotes = True Then
            PanelLote.Visible = True
        Else
            PanelLote.Visible = False
        End If

        Call rellenaAlmacenes()

    End Sub
    Private Sub rellenaAlmacenes()
        cmbAlmacenes.Items.Clear()
        Dim miDataSet As New DataSet
        ' Rows are sorted by Defecto descending, with null counted as '0', so the warehouse marked
        ' as default lands at index 0 and is the one picked by the fallback below.
        Call ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", miDataSet)
        Dim registro As DataRow
        For Each registro In miDataSet.Tables(0).Rows
            cmbAlmacenes.Items.Add(registro.Item("nAlmacen") & " - " & registro.Item("nombre"))
        Next
        If cmbAlmacenes.Items.Count > 0 Then
            If Not NAlmacen = "" Then
                ' FindString matches the first item whose text starts with the preset code, for
                ' example "01" matches "01 - Central". It returns -1 when nothing matches, which
                ' the next check turns into index 0.
                cmbAlmacenes.SelectedIndex = cmbAlmacenes.FindString(NAlmacen)
                cmbAlmacenes.Enabled = False
            End If
            If cmbAlmacenes.SelectedIndex < 0 Then
                ' Changing SelectedIndex raises cmbAlmacenes_SelectedIndexChanged, and that starts
                ' the aisle, row and height cascade.
                cmbAlmacenes.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        Call rellenaPasillos()
        cmbPasillos.Text = ""
        cmbHileras.Items.Clear()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        ' The lower combos are cleared first so no stale row or height survives a warehouse
        ' change. Selecting the first aisle then fires the row level.
        If cmbPasillos.Items.Count > 0 Then cmbPasillos.SelectedIndex = 0
    End Sub
    Private Sub rellenaPasillos()
        cmbPasillos.Items.Clear()
        Dim miDataSet As New DataSet
        ' The warehouse code is taken as the first two characters of "nAlmacen - nombre", so codes
        ' are assumed to be exactly two characters long.
        Call ConsultaSQL("Select * from pasillos where nalmacen='" & Mid(cmbAlmacenes.SelectedItem, 1, 2) & "'", miDataSet)
        Dim registro As DataRow
        For Each registro In miDataSet.Tables(0).Rows
            cmbPasillos.Items.Add(registro.Item("nPasillo"))
        Next
    End Sub
    Private Sub rellenaHileras()
        cmbHileras.Items.Clear()
        Dim miDataSet As New DataSet
        Call ConsultaSQL("Select * from hileras where nalmacen='" & Mid(cmbAlmacenes.SelectedItem, 1, 2) & "' and nPasillo='" & cmbPasillos.SelectedItem & "'", miDataSet)
        Dim registro As DataRow
        For Each registro In miDataSet.Tables(0).Rows
            cmbHileras.Items.Add(registro.Item("Hilera"))
        Next
    End Sub
    Private Sub rellenaAlturas()
        cmbAlturas.Items.Clear()
        Dim miDataSet As New DataSet
        ' Only heights with activo='1' are listed, matching the filter used when Aceptar validates
        ' the choice.
        Call ConsultaSQL("Select * from alturas where nalmacen='" & Mid(cmbAlmacenes.SelectedItem, 1, 2) & "' and nPasillo='" & cmbPasillos.SelectedItem & "' and Hilera='" & cmbHileras.SelectedItem & "' " & " and activo='1' ", miDataSet)
        Dim registro As DataRow
        For Each registro In miDataSet.Tables(0).Rows
            cmbAlturas.Items.Add(registro.Item("Altura"))
        Next
    End Sub
    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged
        Call rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbHileras.Items.Count > 0 Then cmbHileras.SelectedIndex = 0
    End Sub
    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        Call rellenaAlturas()
        cmbAlturas.Text = ""
        If cmbAlturas.Items.Count > 0 Then cmbAlturas.SelectedIndex = 0
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The combos can be typed into, so their text is checked to be numeric before any lookup.
        If Not IsNumeric(cmbPasillos.Text) Or Not IsNumeric(cmbHileras.Text) Or Not IsNumeric(cmbAlturas.Text) Then
            MsgBox("Debe seleccionar una ubicación válida para poder aceptar.")
        Else
            Dim mibd As New DataTable
            ' The query is run again so that only an existing, active height in that warehouse is
            ' accepted, whatever was typed.
            Call ConsultaSQL("SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & Replace(Mid(cmbAlmacenes.Text, 1, 2), "'", "''") & "' AND Alturas.NPasillo='" & cmbPasillos.Text & "' AND Alturas.Hilera='" & cmbHileras.Text & "' AND Alturas.Altura='" & cmbAlturas.Text & "'", mibd, -1)
            If mibd.Rows.Count <= 0 Then
                MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder aceptar.")
            Else
                NAlmacen = Mid(cmbAlmacenes.Text, 1, 2)
                ' Starting at character 6 skips the two-digit code and the " - " separator, so "01
                ' - Central" yields "Central".
                NomAlmacen = Mid(cmbAlmacenes.Text, 6)
                Pasillo = cmbPasillos.Text
                Hilera = cmbHileras.Text
                Altura = cmbAlturas.Text
                NLote = txtNLote.Text
                ' The lock flags come from the matched database row, not from the combos, so the
                ' caller sees the stored blocking state of that height.
                BloqueoEntradas = ExtraeCampo(mibd.Rows(0).Item("BloqueoEntradas"), False, "dd/MM/yy")
                BloqueoSalidas = ExtraeCampo(mibd.Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
                ' Setting DialogResult closes a dialog shown with ShowDialog, and the caller reads
                ' the public fields only after OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

End Class
