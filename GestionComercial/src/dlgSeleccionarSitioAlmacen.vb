''' <summary>
''' A dialog for picking a storage location through four linked combo boxes: warehouse, aisle, row,
''' then height. Choosing a value in one box reloads the next box from the database, filtered by
''' every choice above it, and empties the boxes below so no old value is left. On accept it builds
''' a location code into nuevaAltura and closes with OK, and the caller reads that field once the
''' dialog returns.
''' </summary>
Public Class dlgSeleccionarSitioAlmacen
    ''' <summary>
    ''' Set only when Aceptar succeeds: the warehouse code, then aisle, row and height, each padded
    ''' with zeros to two characters.
    ''' </summary>
    Public nuevaAltura As String


    Private Sub dlgSeleccionarSitioAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        rellenaAlmacenes()
    End Sub

    Private Function SqlTexto(ByVal valor As Object) As String
        ' Doubles single quotes so the value can sit inside a quoted SQL literal.
        Return Replace(CStr(valor), "'", "''")
    End Function

    Private Sub rellenaAlmacenes()
        Dim fila As DataRow
        cmbAlmacenes.Items.Clear()
        Dim conjunto As New DataSet
        ConsultaSQL("Select * from almacenes", conjunto)
        For Each fila In conjunto.Tables(0).Rows
            ' Items read "code - name". Later queries take the first two characters of this text
            ' as the warehouse code, so they expect codes of at most two characters.
            cmbAlmacenes.Items.Add(fila.Item("nAlmacen") & " - " & fila.Item("nombre"))
        Next
    End Sub

    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        rellenaPasillos()
        ' The lower boxes are reset after reloading so that a value from the previous warehouse is
        ' not shown.
        cmbPasillos.Text = ""
        cmbHileras.Items.Clear()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
    End Sub
    Private Sub rellenaPasillos()
        Dim fila As DataRow
        cmbPasillos.Items.Clear()
        Dim conjunto As New DataSet
        ConsultaSQL("Select * from pasillos where nalmacen='" & SqlTexto(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "'", conjunto)
        For Each fila In conjunto.Tables(0).Rows
            cmbPasillos.Items.Add(fila.Item("nPasillo"))
        Next
    End Sub

    Private Sub rellenaHileras()
        Dim fila As DataRow
        cmbHileras.Items.Clear()
        Dim conjunto As New DataSet
        ConsultaSQL("Select * from hileras where nalmacen='" & SqlTexto(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & SqlTexto(cmbPasillos.SelectedItem) & "'", conjunto)
        For Each fila In conjunto.Tables(0).Rows
            cmbHileras.Items.Add(fila.Item("Hilera"))
        Next

    End Sub
    Private Sub rellenaAlturas()
        Dim fila As DataRow
        cmbAlturas.Items.Clear()
        Dim conjunto As New DataSet
        ConsultaSQL("Select * from alturas where nalmacen='" & SqlTexto(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & SqlTexto(cmbPasillos.SelectedItem) & "' and Hilera='" & SqlTexto(cmbHileras.SelectedItem) & "' " & _
                    " and activo='1' ", conjunto)
        For Each fila In conjunto.Tables(0).Rows
            cmbAlturas.Items.Add(fila.Item("Altura"))
        Next

    End Sub

    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged
        rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
    End Sub

    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        rellenaAlturas()
        cmbAlturas.Text = ""
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The height box is emptied whenever a higher level changes, so this check also catches a
        ' selection left incomplete.
        If cmbAlturas.Text = "" Then
            MsgBox("Debe seleccionar alguna altura nueva.")
        Else
            ' Trim removes the space a one-digit code leaves, so "5 - X" becomes "5". For example,
            ' warehouse "12 - Norte" with aisle "3", row "7" and height "1" gives "12030701".
            nuevaAltura = Trim(Mid(cmbAlmacenes.Text, 1, 2)) + cmbPasillos.Text.PadLeft(2, "0"c) + cmbHileras.Text.PadLeft(2, "0"c) + cmbAlturas.Text.PadLeft(2, "0"c)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

End Class
