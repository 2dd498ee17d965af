' Lets a handheld operator pick a destination location (warehouse, aisle, row, height) either from
' four cascading combo boxes or by scanning a short code, then returns it to the caller through
' public fields. Picking a warehouse refills the aisles, which refills the rows, which refills the
' heights, each auto-selecting its first entry. Key presses are mapped differently depending on
' ModoPda2, and while a scan is in progress the combos are disabled and accept/cancel are ignored.
' Aceptar re-checks the chosen location against active heights before setting DialogResult to OK.
Imports GestionComercial.ModuloComun
Public Class dlgElegirUbicacionDestinoPDA

    ''' <summary>
    ''' Destination results; they are assigned only in Aceptar, just before it returns OK.
    ''' </summary>
    Public NAlmacen As String
    Public NomAlmacen As String
    Public Pasillo As String
    Public Hilera As String
    Public Altura As String
    ''' <summary>
    ''' Origin location, never assigned in this class; when movimiento is True the caller must fill
    ''' these so Aceptar can reject a destination equal to the origin.
    ''' </summary>
    Public NAlmacenO As String
    Public NomAlmacenO As String
    Public PasilloO As String
    Public HileraO As String
    Public AlturaO As String
    Public movimiento As Boolean ' saber si es un movimiento o no
    Private cargando As Boolean
    ''' <summary>
    ''' True between the scan-start key and the scan-end key (or a timer reset); while set, keys are
    ''' collected into buffer and Aceptar and cancelar do nothing.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    Private buffer As String = ""

    Private Sub dlgElegirUbicacionDestinoPDA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' VB's And binds tighter than Or, so this means (not PDA2 and F20) or (PDA2 and not
        ' reading and the plus key). In PDA2 mode the same plus key both starts and ends a scan,
        ' so the starting press exits here to avoid being taken as the end.
        If Not ModoPda2 And e.KeyCode = Windows.Forms.Keys.F20 Or Not LeyendoCodigo And ModoPda2 And e.KeyCode = Windows.Forms.Keys.Oemplus Then
            LeyendoCodigo = True
            HabilitarCombos(False)
            If ModoPda2 Then Exit Sub
        End If
        ' Key codes are stored as characters; in non-PDA2 mode the F20 start key itself is
        ' appended too, and the filter below strips such extra characters.
        If LeyendoCodigo Then buffer = buffer & Chr(e.KeyCode)
        ' End of scan: Enter outside PDA2 mode, a second plus key in PDA2 mode. Chr(189) is turned
        ' into "-" before the result is passed to PermitirCaracteres with the allowed set
        ' "TR-1234567890".
        If Not ModoPda2 And e.KeyCode = Windows.Forms.Keys.Enter Or ModoPda2 And LeyendoCodigo And e.KeyCode = Windows.Forms.Keys.Oemplus Then
            buffer = buffer.Replace(Chr(189), "-")
            Application.DoEvents()

            buffer = PermitirCaracteres(buffer, "TR-1234567890", 1, -1)
            ' Shorter results are discarded without a lookup, but reading still ends and the
            ' combos are re-enabled.
            If buffer.Length >= 4 Then
                CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                buffer = ""
            End If
            LeyendoCodigo = False
            HabilitarCombos(True)
        End If

        ' Outside PDA2 mode F21 cancels and F22 accepts; in PDA2 mode Escape cancels and Enter
        ' accepts, because there Enter does not end a scan.
        If Not ModoPda2 And e.KeyCode = Windows.Forms.Keys.F21 Or ModoPda2 And e.KeyCode = Windows.Forms.Keys.Escape Then
            cancelar()
        ElseIf Not ModoPda2 And e.KeyCode = Windows.Forms.Keys.F22 Or ModoPda2 And e.KeyCode = Windows.Forms.Keys.Enter Then
            Aceptar()
        End If
        ' Restarting the timer on every key means a scan whose end key never arrives is cleared by
        ' tmrBorrado_Tick after one interval of silence.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub

    Private Sub HabilitarCombos(ByVal Activo As Boolean)
        cmbAlmacenes.Enabled = Activo
        cmbPasillos.Enabled = Activo
        cmbHileras.Enabled = Activo
        cmbAlturas.Enabled = Activo
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; every query in this
    ''' class builds its filters through it.
    ''' </summary>
    Private Function TextoSQL(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    Private Sub CompruebaCodigo(ByVal cod As String)
        Dim valido As Boolean = True
        ' Only five-character codes are looked up; positions 1-2 are the warehouse and 3, 4, 5 the
        ' aisle, row and height, e.g. "01234" gives warehouse "01", aisle "2", row "3", height
        ' "4".
        If cod.Length = 5 Then
            Dim dtsUb As DataSet
            Dim CodAlmacen, CodZona, CodPasillo, CodHilera
            Dim CodAltura As String
            CodAlmacen = ""
            CodZona = ""
            CodPasillo = ""
            CodHilera = ""
            CodAltura = ""

            CodAlmacen = Mid(cod, 1, 2)
            CodPasillo = Mid(cod, 3, 1)
            CodHilera = Mid(cod, 4, 1)
            CodAltura = Mid(cod, 5, 1)

            ConsultaSQL("Select Alturas.Nalmacen,Almacenes.Nombre as Almacen, Alturas.Npasillo,Alturas.Hilera,Alturas.Altura From Alturas INNER JOIN Almacenes ON Almacenes.NAlmacen=Alturas.NAlmacen " & _
                        " Where Alturas.nalmacen='" & TextoSQL(CodAlmacen) & "' and Alturas.NPasillo='" & TextoSQL(CodPasillo) & "' and Alturas.Hilera='" & TextoSQL(CodHilera) & "' and Alturas.Altura='" & TextoSQL(CodAltura) & "'", dtsUb)
            ' On a match the combos' Text is overwritten with the found location; with no match
            ' they keep their previous values. This lookup does not filter on Activo, but Aceptar
            ' does.
            If dtsUb.Tables(0).Rows.Count > 0 Then
                cmbAlmacenes.Text = ExtraeCampo(dtsUb.Tables(0).Rows(0).Item("nAlmacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(dtsUb.Tables(0).Rows(0).Item("Almacen"), "", "dd/MM/yy")
                cmbPasillos.Text = ExtraeCampo(dtsUb.Tables(0).Rows(0).Item("Npasillo"), "", "dd/MM/yy")
                cmbHileras.Text = ExtraeCampo(dtsUb.Tables(0).Rows(0).Item("Hilera"), "", "dd/MM/yy")
                cmbAlturas.Text = ExtraeCampo(dtsUb.Tables(0).Rows(0).Item("Altura"), "", "dd/MM/yy")
            Else
                valido = False
            End If
        End If

    End Sub

    Private Sub dlgElegirUbicacionDestinoPDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the warehouse module the location panel is hidden and the form shrunk to 130
        ' pixels high.
        If moduloAlmacen Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
            Me.Height = 130
        End If

        rellenaAlmacenes()
        cmbAlmacenes.Focus()
    End Sub

    Private Sub rellenaAlmacenes()
        cmbAlmacenes.Items.Clear()
        Dim dtsAlm As New DataSet 'dataset para almacenes
        ' Rows whose Defecto is highest come first, so selecting index 0 below picks the default
        ' warehouse and starts the whole cascade of SelectedIndexChanged handlers.
        ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", dtsAlm)

        Dim dtrAlm As DataRow
        For Each dtrAlm In dtsAlm.Tables(0).Rows
            ' Items look like "NN - Name"; later code takes characters 1-2 as the warehouse number
            ' and from character 6 as the name, so it relies on a two-character nAlmacen.
            cmbAlmacenes.Items.Add(dtrAlm.Item("nAlmacen") & " - " & (dtrAlm.Item("nombre")))
        Next
        If cmbAlmacenes.Items.Count > 0 Then cmbAlmacenes.SelectedIndex = 0
    End Sub

    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        ' Clearing the lower combos first keeps stale rows or heights from a previous warehouse
        ' from remaining when the new warehouse has no aisles.
        rellenaPasillos()
        cmbPasillos.Text = "" 'situamos el título de los pasillos en vacío
        cmbHileras.Items.Clear() 'vaciamos las hileras
        cmbHileras.Text = "" 'y vaciamos el título
        cmbAlturas.Items.Clear() 'limpiamos el combo de alturas
        cmbAlturas.Text = ""
        If cmbPasillos.Items.Count > 0 Then cmbPasillos.SelectedIndex = 0
    End Sub


    Private Sub rellenaPasillos()
        cmbPasillos.Items.Clear()
        Dim dtsPasillos As New DataSet
        ConsultaSQL("Select * from pasillos where nalmacen='" & TextoSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "'", dtsPasillos)
        Dim dtrPasillo As DataRow

        For Each dtrPasillo In dtsPasillos.Tables(0).Rows
            cmbPasillos.Items.Add(dtrPasillo.Item("nPasillo"))
        Next
    End Sub

    Private Sub rellenaHileras()
        cmbHileras.Items.Clear()
        Dim dtsHileras As New DataSet
        ConsultaSQL("Select * from hileras where nalmacen='" & TextoSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & TextoSQL(cmbPasillos.SelectedItem) & "'", dtsHileras)
        Dim dtrHileras As DataRow

        For Each dtrHileras In dtsHileras.Tables(0).Rows
            cmbHileras.Items.Add(dtrHileras.Item("Hilera"))
        Next
    End Sub


    Private Sub rellenaAlturas()
        cmbAlturas.Items.Clear()
        Dim dtsAlturas As New DataSet
        ' Only heights with activo='1' are offered, matching the check Aceptar performs.
        ConsultaSQL("Select * from alturas where nalmacen='" & TextoSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & TextoSQL(cmbPasillos.SelectedItem) & "' and Hilera='" & TextoSQL(cmbHileras.SelectedItem) & "' " & _
                    " and activo='1' ", dtsAlturas)
        Dim dtrAlturas As DataRow

        For Each dtrAlturas In dtsAlturas.Tables(0).Rows
            cmbAlturas.Items.Add(dtrAlturas.Item("Altura"))
        Next
    End Sub


    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged
        rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbHileras.Items.Count > 0 Then cmbHileras.SelectedIndex = 0
    End Sub

    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        rellenaAlturas()
        cmbAlturas.Text = ""
        If cmbAlturas.Items.Count > 0 Then cmbAlturas.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Abandons an unfinished scan by emptying the buffer and leaving reading mode.
    ''' </summary>
    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        cancelar()
    End Sub

    Private Sub cancelar()
        If LeyendoCodigo Then Exit Sub

        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Aceptar()
        If LeyendoCodigo Then Exit Sub

        ' IsNumeric guards against empty or hand-typed text; the query below then confirms the
        ' combination exists and is active.
        If Not IsNumeric(cmbPasillos.Text) Or Not IsNumeric(cmbHileras.Text) Or Not IsNumeric(cmbAlturas.Text) Then
            MsgBox("Debe seleccionar una ubicación válida para poder aceptar.")
            Exit Sub
        End If
        Dim Sql As String
        Dim Datos As New DataTable
        Sql = "SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & TextoSQL(Mid(cmbAlmacenes.Text, 1, 2)) & "' AND Alturas.NPasillo='" & TextoSQL(cmbPasillos.Text) & "' AND Alturas.Hilera='" & TextoSQL(cmbHileras.Text) & "' AND Alturas.Altura='" & TextoSQL(cmbAlturas.Text) & "'"
        ConsultaSQL(Sql, Datos, -1)
        If Datos.Rows.Count <= 0 Then
            MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder aceptar.")
            Exit Sub
        End If

        NAlmacen = Mid(cmbAlmacenes.Text, 1, 2)
        ' For "01 - Central" this yields NAlmacen "01" and NomAlmacen "Central".
        NomAlmacen = Mid(cmbAlmacenes.Text, 6)
        Pasillo = cmbPasillos.Text
        Hilera = cmbHileras.Text
        Altura = cmbAlturas.Text

        'si la ubicación elegida es la misma que la de origen y es un movimiento 
        'le mostraremos un cartel de aviso y le diremos que no puede elegir la misma ubicación
        If movimiento Then
            ' Compared as strings, so the origin fields must use the same formatting as the combo
            ' texts for a match to be caught.
            If NAlmacenO = NAlmacen And PasilloO = Pasillo And HileraO = Hilera And AlturaO = Altura Then
                MsgBox("No se puede seleccionar como ubicación destino la misma ubicación que la origen.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If


        End If

        ' Setting DialogResult closes the dialog when it was shown with ShowDialog, and the public
        ' destination fields are valid only in this case.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
