''' <summary>
''' Lets the user pick a stock location as a cascade of warehouse, Pasillo, Hilera and Altura, with
''' each list filled from the database by the choice above it. The public fields work both ways:
''' callers can set them to preselect values, and on accept they are overwritten with the confirmed
''' location. Loading fills the warehouses. Selecting an index fires the next SelectedIndexChanged
''' handler, which refills the level below and selects the preset value or the first entry, so one
''' selection ripples down the whole chain. Accept checks the typed or selected location against
''' active Alturas rows before returning OK.
''' </summary>
Public Class dlgAgregarUbicacionStockTerminalAlmacen

    Public NAlmacen, NomAlmacen, Pasillo, Hilera, Altura As String
    Public BloqueoEntradas, BloqueoSalidas As Boolean
    
    Private Sub dlgAgregarUbicacionStockTerminalAlmacen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Enter) Then SendEnter(Me) : Exit Sub
    End Sub

    Private Sub dlgAgregarUbicacionStockTerminalAlmacen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When moduloAlmacen is off, the location panel is hidden and the form shrinks to 130
        ' pixels. The warehouse list is still filled either way.
        If moduloAlmacen Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
            Me.Height = 130
        End If
        rellenaAlmacenes()
    End Sub


    Private Sub rellenaAlmacenes()
        Dim DsDatos As New DataSet
        cmbAlmacenes.Items.Clear()
        ' Rows sort by Defecto in descending order, with null counted as '0'. This puts the
        ' highest-Defecto warehouse at index 0, which becomes the fallback selection.
        Call ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", DsDatos)

        For Each Drow As DataRow In DsDatos.Tables(0).Rows
            ' Items are shown as "code - name". Later code takes the code as the first two
            ' characters and the name from character 6 onward, so "01 - Central" gives "01" and
            ' "Central". Codes must therefore be exactly two characters long.
            cmbAlmacenes.Items.Add(Drow.Item("nAlmacen") & " - " & Drow.Item("nombre"))
        Next

        If cmbAlmacenes.Items.Count > 0 Then
            If NAlmacen <> "" Then
                ' FindString matches by prefix, so the first item starting with NAlmacen is
                ' chosen. A miss returns -1, and the next line falls back to the first item.
                cmbAlmacenes.SelectedIndex = cmbAlmacenes.FindString(NAlmacen)
            End If
            If cmbAlmacenes.SelectedIndex < 0 Then cmbAlmacenes.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Refilling Pasillos and then setting its index triggers cmbPasillos_SelectedIndexChanged,
    ''' which in turn fills Hileras and Alturas. The lower lists are cleared first so they never
    ''' keep values from the previous warehouse.
    ''' </summary>
    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged

        rellenaPasillos()
        cmbPasillos.Text = ""
        cmbHileras.Items.Clear()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""

        If cmbPasillos.Items.Count > 0 Then
            If Pasillo <> "" Then
                ' Unlike the warehouse lookup, this uses an exact match. A preset Pasillo that is
                ' missing from this warehouse falls back to index 0.
                cmbPasillos.SelectedIndex = cmbPasillos.FindStringExact(Pasillo)
            End If
            If cmbPasillos.SelectedIndex < 0 Then cmbPasillos.SelectedIndex = 0
        End If
    End Sub

    Private Sub rellenaPasillos()

        Dim DsDatos As New DataSet
        cmbPasillos.Items.Clear()


        ' The warehouse code is the first two characters of the selected item, with single quotes
        ' doubled before being put into the SQL literal.
        Call ConsultaSQL("Select * from pasillos where nalmacen='" & Replace(Mid(cmbAlmacenes.SelectedItem, 1, 2), "'", "''") & "'", DsDatos)


        For Each Drow As DataRow In DsDatos.Tables(0).Rows
            cmbPasillos.Items.Add(Drow.Item("nPasillo"))
        Next


    End Sub

    Private Sub rellenaHileras()

        Dim DsDatos As New DataSet
        cmbHileras.Items.Clear()

        Call ConsultaSQL("Select * from hileras where nalmacen='" & Replace(Mid(cmbAlmacenes.SelectedItem, 1, 2), "'", "''") & "' and nPasillo='" & Replace(CStr(cmbPasillos.SelectedItem), "'", "''") & "'", DsDatos)

        For Each Drow As DataRow In DsDatos.Tables(0).Rows
            cmbHileras.Items.Add(Drow.Item("Hilera"))
        Next


    End Sub

    Private Sub rellenaAlturas()

        Dim DsDatos As New DataSet
        cmbAlturas.Items.Clear()

        ' Only heights whose activo is '1' are offered. The same rule is checked again on accept.
        Call ConsultaSQL("Select * from alturas where nalmacen='" & Replace(Mid(cmbAlmacenes.SelectedItem, 1, 2), "'", "''") & "' and nPasillo='" & Replace(CStr(cmbPasillos.SelectedItem), "'", "''") & "' and Hilera='" & Replace(CStr(cmbHileras.SelectedItem), "'", "''") & "'  and activo='1' ", DsDatos)

        For Each Drow As DataRow In DsDatos.Tables(0).Rows
            cmbAlturas.Items.Add(Drow.Item("Altura"))
        Next

    End Sub
    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged

        rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbHileras.Items.Count > 0 Then
            If Hilera <> "" Then
                cmbHileras.SelectedIndex = cmbHileras.FindStringExact(Hilera)
            End If
            If cmbHileras.SelectedIndex < 0 Then cmbHileras.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        rellenaAlturas()
        cmbAlturas.Text = ""
        If cmbAlturas.Items.Count > 0 Then
            If Altura <> "" Then
                cmbAlturas.SelectedIndex = cmbAlturas.FindStringExact(Altura)
            End If
            If cmbAlturas.SelectedIndex < 0 Then cmbAlturas.SelectedIndex = 0
        End If
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' All three texts must be numeric. Or evaluates every test, so any one non-numeric or
        ' empty box blocks acceptance.
        If Not IsNumeric(cmbPasillos.Text) Or Not IsNumeric(cmbHileras.Text) Or Not IsNumeric(cmbAlturas.Text) Then
            MsgBox("Debe seleccionar una ubicación válida para poder aceptar.")
            Exit Sub
        Else
            Dim dt As New DataTable
            ' The query uses the combo Text rather than SelectedItem, so a typed value is accepted
            ' only if it matches an active Alturas row joined to its warehouse.
            Call ConsultaSQL("SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo," & _
                                    "Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas" & _
                                    " FROM Alturas INNER JOIN Almacenes " & _
                                    " ON Alturas.NAlmacen=Almacenes.NAlmacen" & _
                                    " WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & Replace(Mid(cmbAlmacenes.Text, 1, 2), "'", "''") & "' AND Alturas.NPasillo='" & Replace(cmbPasillos.Text, "'", "''") & "' AND Alturas.Hilera='" & Replace(cmbHileras.Text, "'", "''") & "' AND Alturas.Altura='" & Replace(cmbAlturas.Text, "'", "''") & "'", dt, -1)
            If dt.Rows.Count <= 0 Then
                MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder aceptar.")
                Exit Sub
            End If

            ' Fields are written only after the location is confirmed, so a cancelled or rejected
            ' dialog leaves the caller's presets unchanged.
            NAlmacen = Mid(cmbAlmacenes.Text, 1, 2)
            NomAlmacen = Mid(cmbAlmacenes.Text, 6)
            Pasillo = cmbPasillos.Text
            Hilera = cmbHileras.Text
            Altura = cmbAlturas.Text
            ' The block flags come from the single matched row. They are passed through
            ' ExtraeCampo with False as the second argument.
            BloqueoEntradas = ExtraeCampo(dt.Rows(0).Item("BloqueoEntradas"), False, "dd/MM/yy")
            BloqueoSalidas = ExtraeCampo(dt.Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

End Class
