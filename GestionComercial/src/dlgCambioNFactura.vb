''' <summary>
''' Dialog for renumbering and redating an existing invoice. The caller sets NFactura and Fecha
''' before showing it. On load, the number is split into a one-character series, a two-digit year
''' and the sequence digits, and a list of unused numbers for that series and year is filled. Accept
''' checks the new number and confirms it is free. It then requires the new date to fall between the
''' dates of the neighbouring invoices in the series, and rewrites the number in Facturas and five
''' related tables. Ok tells the caller whether that rewrite ran.
''' </summary>
Public Class dlgCambioNFactura
    ''' <summary>
    ''' Current invoice number, read on Load and used as the key in every UPDATE. Its layout is the
    ''' series character, then the year, then DigitosNFactura digits.
    ''' </summary>
    Public NFactura As String
    Public Fecha As String
    ''' <summary>
    ''' Set True only after all updates have run. Cancel sets it False, and the other exits leave it
    ''' unchanged.
    ''' </summary>
    Public Ok As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim rs As New DataSet
        Dim sql As String
        Dim UltFechaFacturaSerie As String
        Dim PrimFechaFacturaSerie As String

        ' The number part must be numeric and exactly DigitosNFactura characters long. The year
        ' label must also match the chosen date, so a date in 2024 requires lbAño to be "24".
        If Len(txtNumero.Text) <> Aplicacion.DigitosNFactura OrElse Not IsNumeric(txtNumero.Text) Then
            MsgBox("El número de factura debe tener 4 dígitos", MsgBoxStyle.Exclamation)
        ElseIf lbAño.Text <> Format(dtFecha.Value, "yy") Then
            MsgBox("La serie del año de la factura debe coincidir con el año de la fecha de factura", MsgBoxStyle.Exclamation)
        Else
            ' Excluding the invoice's own current number lets the user keep the number and change
            ' only the date.
            ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "' AND NFactura<>'" & lbNFactura.Text & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                MsgBox("El nuevo número de factura ya existe", MsgBoxStyle.Exclamation)
            Else
                If MsgBox("¿Desea realmente cambiar el número de factura y fecha?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = vbNo Then
                    Me.Close()
                Else
                    ' Takes the lowest number above the new one in the same series and year, and
                    ' uses its date as the upper limit. The string comparison only orders
                    ' correctly because every number is zero-padded to the same length.
                    ConsultaSQL("SELECT Fecha FROM Facturas WHERE NFactura = " & _
                                           "(SELECT MIN(NFactura) From Facturas WHERE NFactura LIKE '" & lbSerie.Text & lbAño.Text & "%' AND NFactura<>'" & Me.lbNFactura.Text & "' AND (NFactura > '" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'))", rs)

                    If rs.Tables(0).Rows.Count > 0 Then
                        PrimFechaFacturaSerie = Format(CDate(ExtraeCampo(rs.Tables(0).Rows(0)("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
                    End If

                    ' Takes the highest number below the new one, and uses its date as the lower
                    ' limit. For example, with A240004 dated 10/03 and A240006 dated 15/03, the
                    ' new number A240005 needs a date from 10/03 to 15/03 inclusive.
                    ConsultaSQL("SELECT * FROM Facturas WHERE  NFactura = " & _
                                           "(SELECT MAX(NFactura) From Facturas WHERE NFactura LIKE '" & lbSerie.Text & lbAño.Text & "%' AND NFactura<>'" & Me.lbNFactura.Text & "' AND  (NFactura < '" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'))", rs)

                    If rs.Tables(0).Rows.Count > 0 Then
                        UltFechaFacturaSerie = Format(CDate(ExtraeCampo(rs.Tables(0).Rows(0)("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
                    End If

                    ' An unset String compares equal to "" here, so a missing neighbour removes
                    ' that limit. With no neighbours at all, any date passes.
                    If UltFechaFacturaSerie <> "" And PrimFechaFacturaSerie <> "" Then
                        If dtFecha.Value < CDate(UltFechaFacturaSerie) Or dtFecha.Value > CDate(PrimFechaFacturaSerie) Then
                            MsgBox("La fecha debe estar comprendida entre el " & Format(CDate(UltFechaFacturaSerie), "dd/MM/yy") & " y el " & Format(CDate(PrimFechaFacturaSerie), "dd/MM/yy"), MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    ElseIf UltFechaFacturaSerie <> "" And PrimFechaFacturaSerie = "" Then
                        If dtFecha.Value < CDate(UltFechaFacturaSerie) Then
                            MsgBox("La fecha debe ser mayor o igual que el " & Format(CDate(UltFechaFacturaSerie), "dd/MM/yy"), MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    ElseIf UltFechaFacturaSerie = "" And PrimFechaFacturaSerie <> "" Then
                        If dtFecha.Value > CDate(PrimFechaFacturaSerie) Then
                            MsgBox("La fecha debe ser menor o igual que el " & Format(CDate(PrimFechaFacturaSerie), "dd/MM/yy"), MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If


                    ' Only Facturas gets the new date. Every following table is moved from the old
                    ' number to the new one so its rows stay linked to the invoice.
                    sql = "UPDATE Facturas SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "' , Fecha='" & Me.dtFecha.Value & "' WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)
                    sql = "UPDATE DetalleFactura SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "' WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)
                    sql = "UPDATE VencimientosFacturas SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "' WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)
                    sql = "UPDATE Albaranes SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "' WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)
                    sql = "UPDATE IvaFactura SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'   WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)


                    sql = "UPDATE TasasFactura SET NFactura='" & lbSerie.Text & lbAño.Text & txtNumero.Text & "'   WHERE NFactura='" & NFactura & "'"
                    EjecutaSQL(sql, True, Nothing, Nothing)

                    Ok = True
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub dlgCambioNFactura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caps typing at the digit count that the Accept check requires.
        txtNumero.MaxLength = Aplicacion.DigitosNFactura

        lbNFactura.Text = NFactura
        lbFecha.Text = Fecha
        ' Mid is 1-based, so "A240017" with four digits gives series A, year 24 and number 0017.
        lbSerie.Text = Mid(NFactura, 1, 1)
        lbAño.Text = Mid(NFactura, 2, 2)
        upAño.Text = Mid(NFactura, 2, 2)
        txtNumero.Text = Mid(NFactura, 4, Aplicacion.DigitosNFactura)
        dtFecha.Value = CDate(Fecha)
        CargarListaHuecos()
    End Sub
    Private Sub CargarListaHuecos()
        Dim FacAux As String
        Dim rs As New DataSet
        Dim i As Integer

        ' The first candidate is sequence 1, zero-padded, for example A240001.
        FacAux = lbSerie.Text & Mid(NFactura, 2, 2) & "1".PadLeft(Aplicacion.DigitosNFactura, "0"c)
        ' Ascending order lets the candidate walk in step with the stored numbers.
        ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura LIKE '" & lbSerie.Text & Mid(NFactura, 2, 2) & "%' ORDER BY NFactura", rs)
        i = 0
        While i <= rs.Tables(0).Rows.Count - 1
            ' A row is consumed only when it equals the candidate or differs in length; otherwise
            ' the candidate is a gap and the same row is compared again. With 0001, 0002 and 0005
            ' this lists 0003 and 0004, and nothing after the highest number. A row below the
            ' candidate (0000, a repeat) is passed over.
            If FacAux > ExtraeCampo(rs.Tables(0).Rows(i)("NFactura"), "", "dd/MM/yy") And FacAux.Length = CStr(ExtraeCampo(rs.Tables(0).Rows(i)("NFactura"), "", "dd/MM/yy")).Length Then
                i = i + 1
                ' Skipping the increment at the end of the loop keeps the same candidate for
                ' comparison with the next row.
                Continue While
            ElseIf FacAux <> ExtraeCampo(rs.Tables(0).Rows(i)("NFactura"), "", "dd/MM/yy") And FacAux.Length = CStr(ExtraeCampo(rs.Tables(0).Rows(i)("NFactura"), "", "dd/MM/yy")).Length Then
                ' The row index is not advanced, so the next candidate is compared against the
                ' same row.
                Me.Lista.Items.Add(FacAux)
            Else
                i = i + 1
            End If
            ' Parses the digits, adds one and re-pads, so 0009 becomes 0010. The year comes from
            ' the original NFactura, not from lbAño.
            FacAux = lbSerie.Text & Mid(NFactura, 2, 2) & CStr(CDbl(Mid(FacAux, 4, Aplicacion.DigitosNFactura)) + 1).PadLeft(Aplicacion.DigitosNFactura, "0"c)
        End While
    End Sub

    Private Sub upAño_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upAño.ValueChanged
        ' The "00" format keeps two digits, turning 5 into "05", so the composed number keeps its
        ' fixed length.
        Me.lbAño.Text = Format(Me.upAño.Value, "00")
    End Sub

    ''' <summary>
    ''' Copies the selected gap's year and number into the inputs but leaves the series and date
    ''' alone, so Accept still checks the date against the neighbours.
    ''' </summary>
    Private Sub btnUsar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsar.Click
        If Me.Lista.SelectedItems.Count > 0 Then
            Me.lbAño.Text = Mid(Lista.SelectedItems.Item(0).Text, 2, 2)
            upAño.Text = Mid(Lista.SelectedItems.Item(0).Text, 2, 2)
            Me.txtNumero.Text = Mid(Lista.SelectedItems.Item(0).Text, 4, Aplicacion.DigitosNFactura)
        End If
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged

    End Sub
End Class
