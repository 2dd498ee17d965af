' Lets the user pick a destination location as a warehouse code, pasillo, hilera and altura, using
' cascading combo boxes filled from the almacenes, pasillos, hileras and alturas tables. Choosing
' a warehouse refills the pasillos, which selects the first pasillo, which refills the hileras,
' and so on down. Accept checks the chosen combination against active rows in Alturas and then
' copies it into the public destination fields. When the caller sets movimiento and the origin
' fields before showing the dialog, a destination equal to the origin is refused.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class dlgElegirUbicacionDestino

    ''' <summary>
    ''' Destination values are read by the caller after an OK result and are written only in
    ''' btnAceptar_Click.
    ''' </summary>
    Public NAlmacen As String
    Public NomAlmacen As String
    Public Pasillo As String
    Public Hilera As String
    Public Altura As String

    ''' <summary>
    ''' Origin location supplied by the caller and compared only when movimiento is True.
    ''' </summary>
    Public NAlmacenO As String
    Public NomAlmacenO As String
    Public PasilloO As String
    Public HileraO As String
    Public AlturaO As String

Public movimiento As Boolean

   
    Private Sub dlgElegirUbicacionDestino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    Private Sub dlgElegirUbicacionDestino_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When moduloAlmacen is false, only the warehouse choice remains visible, so the form
        ' shrinks to 130 pixels high.
        If moduloAlmacen Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
            Me.Height = 130
        End If
        rellenaAlmacenes()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil; appending "" turns Nothing into an empty string.
    ''' </summary>
    Private Shared Function EscaparSQL(ByVal valor As Object) As String
        Return Replace(CStr(valor & ""), "'", "''")
    End Function

    Private Sub rellenaAlmacenes()
        cmbAlmacenes.Items.Clear()
        Dim dt As New DataSet
        ' Null Defecto sorts as '0' and the order is descending, so the default warehouse comes
        ' first and selecting index 0 picks it and starts the cascade.
        ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", dt)
        For Each row As DataRow In dt.Tables(0).Rows
            ' Items read "code - name"; other methods take Mid(...,1,2) as the code and Mid(...,6)
            ' as the name, so "01 - Central" gives "01" and "Central", which assumes two-character
            ' codes.
            cmbAlmacenes.Items.Add(row("nAlmacen") & " - " & row("nombre"))
        Next
        If cmbAlmacenes.Items.Count > 0 Then cmbAlmacenes.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Lower levels are cleared before pasillo 0 is selected, because that selection refills
    ''' hileras and, in turn, alturas.
    ''' </summary>
    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        rellenaPasillos()
        cmbPasillos.Text = ""
        cmbHileras.Items.Clear()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""

        If cmbPasillos.Items.Count > 0 Then cmbPasillos.SelectedIndex = 0
    End Sub
    Private Sub rellenaPasillos()
        cmbPasillos.Items.Clear()
        Dim dt As New DataSet
        ConsultaSQL("Select * from pasillos where nalmacen='" & EscaparSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "'", dt)
        For Each row As DataRow In dt.Tables(0).Rows
            cmbPasillos.Items.Add(row("nPasillo"))
        Next
    End Sub
    Private Sub rellenaHileras()
        cmbHileras.Items.Clear()
        Dim dt As New DataSet
        ConsultaSQL("Select * from hileras where nalmacen='" & EscaparSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & EscaparSQL(cmbPasillos.SelectedItem) & "'", dt)
        For Each row As DataRow In dt.Tables(0).Rows
            cmbHileras.Items.Add(row("Hilera"))
        Next
    End Sub
    Private Sub rellenaAlturas()
        cmbAlturas.Items.Clear()
        Dim dt As New DataSet
        ' Only alturas with activo='1' are offered.
        ConsultaSQL("Select * from alturas where nalmacen='" & EscaparSQL(Mid(cmbAlmacenes.SelectedItem, 1, 2)) & "' and nPasillo='" & EscaparSQL(cmbPasillos.SelectedItem) & "' and Hilera='" & EscaparSQL(cmbHileras.SelectedItem) & "'  and activo='1' ", dt)
        For Each row As DataRow In dt.Tables(0).Rows
            cmbAlturas.Items.Add(row("Altura"))
        Next
    End Sub
    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged
        rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbHileras.Items.Count > 0 Then cmbHileras.SelectedIndex = 0
    End Sub
    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        rellenaAlturas()
        cmbAlturas.Text = ""
        If cmbAlturas.Items.Count > 0 Then cmbAlturas.SelectedIndex = 0
    End Sub


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Text is checked rather than SelectedItem because the user can type into the combos.
        If Not IsNumeric(cmbPasillos.Text) Or Not IsNumeric(cmbHileras.Text) Or Not IsNumeric(cmbAlturas.Text) Then
            MsgBox("Debe seleccionar una ubicación válida para poder aceptar.")
            Exit Sub
        Else

        Dim dt As New DataTable
            ' The full combination is queried again, since typed text may not match any active
            ' location.
            ConsultaSQL("SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen," & _
                       "Alturas.NPasillo,Alturas.Hilera,Alturas.Altura" & _
                       " FROM Alturas" & _
                       " INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen" & _
                       " WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & EscaparSQL(Mid(cmbAlmacenes.Text, 1, 2)) & "' AND Alturas.NPasillo='" & EscaparSQL(cmbPasillos.Text) & "' AND Alturas.Hilera='" & EscaparSQL(cmbHileras.Text) & "' AND Alturas.Altura='" & EscaparSQL(cmbAlturas.Text) & "'", dt, -1)

            If dt.Rows.Count <= 0 Then
                MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder aceptar.")
                Exit Sub
        Else


            ' These fields are assigned before the origin check, so after a refusal they still
            ' hold the rejected values.
            NAlmacen = Mid(cmbAlmacenes.Text, 1, 2)
            NomAlmacen = Mid(cmbAlmacenes.Text, 6)
        Pasillo = cmbPasillos.Text
        Hilera = cmbHileras.Text
        Altura = cmbAlturas.Text


        If movimiento Then
            ' All four parts must match for the destination to count as the origin; a different
            ' altura alone is enough to pass.
            If NAlmacenO = NAlmacen And PasilloO = Pasillo And HileraO = Hilera And AlturaO = Altura Then
                MsgBox("No se puede seleccionar como ubicación destino la misma ubicación que la origen.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
            DialogResult = Windows.Forms.DialogResult.OK
        End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgUbicacionesVacias
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.ok Then
            ' The combos are set from the top level down, because changing one level can clear the
            ' levels below it.
            cmbAlmacenes.Text = dlg.dgUbicaciones.SelectedRows(0).Cells(dlg.cAlmacen.Name).Value
            cmbPasillos.Text = dlg.dgUbicaciones.SelectedRows(0).Cells(dlg.cPasillo.Name).Value
            cmbHileras.Text = dlg.dgUbicaciones.SelectedRows(0).Cells(dlg.cHilera.Name).Value
            cmbAlturas.Text = dlg.dgUbicaciones.SelectedRows(0).Cells(dlg.cAltura.Name).Value
        End If
        dlg.Dispose()
    End Sub

End Class
