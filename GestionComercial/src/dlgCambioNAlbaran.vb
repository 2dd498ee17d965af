' Lets the user give an existing delivery note a new number and date, where a number is a
' one-character series, a two-digit year and a five-digit sequence (for example A2400123). The
' caller sets NAlbaran and Fecha before showing the dialog and reads Ok after it closes. Load
' splits the current number into the fields and lists unused sequence numbers in the same series
' and year. Accept checks the new values against the Albaranes table and saves through
' clsAlbaranSalida.
Imports System.Data
Public Class dlgCambioNAlbaran

    Public NAlbaran As String
    Public Fecha As String
    ''' <summary>
    ''' Stays False, the Boolean default, unless the save succeeds, so a dialog closed by any other
    ''' path reports no change.
    ''' </summary>
    Public Ok As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click


        Ok = False

        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Dim oDatos As New DataSet
        Dim oAlbaran As clsAlbaranSalida
        Dim strError As String
        Dim Fecha1 As String
        Dim Fecha2 As String

        If Not txtNumero.Text Like "#####" Then
            MsgBox("El número de albaran debe tener 5 dígitos", MsgBoxStyle.Exclamation)

            Exit Sub

        End If

        ' The year part must equal the chosen date's two-digit year, so a 2024 date needs 24.
        If lbAño.Text <> Format(dtFecha.Value, "yy") Then
            MsgBox("La serie del año del albrán debe coincidir con el año de la fecha de albarán", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        ' The current number is excluded, so keeping the same number does not count as a
        ' duplicate.
        ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE NAlbaran='" & _
                     lbSerie.Text & lbAño.Text & txtNumero.Text & "' AND NAlbaran<>'" & lbNAlbaran.Text & "'", oDatos)

        If oDatos.Tables(0).Rows.Count > 0 Then
            MsgBox("El nuevo número de albarán ya existe", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        ' Answering No closes the dialog with Ok still False.
        If MsgBox("¿Desea realmente cambiar el número de albarán y fecha?", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Me.Close()
            Exit Sub
        End If

        'compruebo que la fecha esté entre los 2 limites (fecha minima y maxima
        'de albaranes con n anterior y posterior

        ConsultaSQL("SELECT Fecha FROM Albaranes WHERE NAlbaran = (SELECT MIN(NAlbaran) From Albaranes WHERE NAlbaran LIKE '" & lbSerie.Text & lbAño.Text & _
                "%' AND NAlbaran<>'" & lbNAlbaran.Text & "' AND (NAlbaran > '" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'))", oDatos)

        ' With no lower or higher neighbour, that bound stays Nothing, which VB compares as equal
        ' to "", so the checks below treat it as absent.
        If oDatos.Tables(0).Rows.Count > 0 Then
            Fecha1 = Format(CDate(ExtraeCampo(oDatos.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
        End If

        ConsultaSQL("SELECT * FROM Albaranes WHERE " & _
                         " NAlbaran = (SELECT MAX(NAlbaran) From Albaranes WHERE NAlbaran LIKE '" & lbSerie.Text & lbAño.Text & _
                "%' AND NAlbaran<>'" & lbNAlbaran.Text & "' AND  (NAlbaran < '" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'))", oDatos)


        If oDatos.Tables(0).Rows.Count > 0 Then
            Fecha2 = Format(CDate(ExtraeCampo(oDatos.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
        End If


        ' Fecha2 is the date of the nearest lower number and Fecha1 that of the nearest higher
        ' one. The new date must fall between them, with both ends allowed, so dates keep the
        ' order of the numbers.
        If Fecha2 <> "" And Fecha1 <> "" Then

            If dtFecha.Value < CDate(Fecha2) Or dtFecha.Value > CDate(Fecha1) Then
                MsgBox("La fecha debe estar comprendida entre el " & Format(CDate(Fecha2), "dd/MM/yy") & " y el " & Format(CDate(Fecha1), "dd/MM/yy"), MsgBoxStyle.Exclamation)

                Exit Sub

            End If

        ElseIf Fecha2 <> "" And Fecha1 = "" Then

            If dtFecha.Value < CDate(Fecha2) Then
                MsgBox("La fecha debe ser mayor o igual que el " & Format(CDate(Fecha2), "dd/MM/yy"), MsgBoxStyle.Exclamation)
                Exit Sub

            End If

        ElseIf Fecha2 = "" And Fecha1 <> "" Then


            If dtFecha.Value > CDate(Fecha1) Then
                MsgBox("La fecha debe ser menor o igual que el " & Format(CDate(Fecha1), "dd/MM/yy"), MsgBoxStyle.Exclamation)
                Exit Sub

            End If

        End If


        ' The note is loaded by its original number, then its number and date are replaced before
        ' saving.
        oAlbaran = New clsAlbaranSalida(Me.NAlbaran)
        oAlbaran.NAlbaran = lbSerie.Text & lbAño.Text & txtNumero.Text
        oAlbaran.Fecha = dtFecha.Value

        If Not oAlbaran.Guardar(strError, True) Then
            MsgBox("Error al guardar el albarán." & vbCrLf & strError)

            Exit Sub
        End If

        Me.Ok = True

        Me.Close()

    End Sub



    Private Sub dlgCambioNAlbaran_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbNAlbaran.Text = Me.NAlbaran
        lbFecha.Text = Me.Fecha
        ' Mid is 1-based: position 1 is the series, 2 to 3 the year and 4 to 8 the sequence.
        lbSerie.Text = Mid(Me.NAlbaran, 1, 1)
        lbAño.Text = Mid(Me.NAlbaran, 2, 2)
        upAño.Text = Mid(Me.NAlbaran, 2, 2)
        txtNumero.Text = Mid(Me.NAlbaran, 4, 5)
        dtFecha.Value = CDate(Me.Fecha)

        CargarListaHuecos()

    End Sub

    Private Sub CargarListaHuecos()

        Dim oDatos As New DataSet
        Dim i As Integer
        Dim nNumeroEsperado As String


        ' Gaps are searched from sequence 00001, using the year of the original number, not the
        ' year chosen in the dialog.
        nNumeroEsperado = lbSerie.Text & Mid(Me.NAlbaran, 2, 2) & "00001"

        ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE NAlbaran LIKE '" & _
                    lbSerie.Text & Mid(Me.NAlbaran, 2, 2) & "%' " & _
                    "ORDER BY NAlbaran", oDatos)

        i = 0
        ' A gap is listed without advancing i, so only numbers below the highest stored one are
        ' listed. For example, stored 00001 and 00004 list 00002 and 00003. A stored number below
        ' the expected one (00000, a repeat) is passed over, and the list ends at 99999.
        Do While i <= oDatos.Tables(0).Rows.Count - 1
            If ExtraeCampo(oDatos.Tables(0).Rows(i).Item("NAlbaran"), "", "dd/MM/yy") < nNumeroEsperado Then
                i += 1
                Continue Do
            ElseIf nNumeroEsperado <> ExtraeCampo(oDatos.Tables(0).Rows(i).Item("NAlbaran"), "", "dd/MM/yy") Then
                Lista.Items.Add(nNumeroEsperado)
            Else
                i += 1
            End If

            ' Stops at 99999 so the next step never builds a six-digit sequence.
            If Mid(nNumeroEsperado, 4) = "99999" Then Exit Do
            ' Adds one to the five-digit part and pads it back, so A2400009 becomes A2400010.
            nNumeroEsperado = lbSerie.Text & Mid(Me.NAlbaran, 2, 2) & Format(CDbl(Mid(nNumeroEsperado, 4, 5)) + 1, "00000")



        Loop


    End Sub

    Private Sub upAño_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles upAño.ValueChanged

        ' Pads the year to two digits, so 5 shows as 05.
        lbAño.Text = Format(upAño.Value, "00")
    End Sub

    Private Sub btnUsar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsar.Click

        If Lista.SelectedItems.Count > 0 Then

            ' Only fills the fields from the selected gap. Nothing is checked or saved until
            ' Accept is pressed.
            lbAño.Text = Mid(Lista.SelectedItems(0).Text, 2, 2)
            upAño.Text = Mid(Lista.SelectedItems(0).Text, 2, 2)
            txtNumero.Text = Mid(Lista.SelectedItems(0).Text, 4, 5)
        End If
    End Sub
End Class
