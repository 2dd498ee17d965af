''' <summary>
''' Records a returned payment term of an invoice. When the dialog loads it reads any existing
''' return row for the NFactura/NVto pair. The user enters the fee, the return date, a comment and
''' whether the fee is added to the amount. On save it creates or updates a follow-up term in
''' VencimientosFacturas and rewrites a single row in DevolucionesVencimientos. The caller must set
''' NFactura, NVto and importe before the form loads, because every query is keyed on them and
''' lbNuevoImp is recomputed from importe and txtGasto. The text of lbContabilizado serves as the
''' booked/not-booked state that Contabilidad toggles.
''' </summary>
Public Class dlgDevolucion
    Public NFactura As String
    Public NVto As Integer
    Public importe As Double

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub GuardaDevoluciones()
        ' Only an empty fee blocks the save; a fee of "0" is accepted.
        If txtGasto.Text = "" Then
            MsgBox("Debe indicar un gasto para poder añadirlo.", MsgBoxStyle.Information)
        Else
            'Extraigo datos del Vencimiento en el que se origina la devolución.
            Dim data As New DataSet
            ' If the original term is not found these stay Nothing, and CadenaSQL turns them into
            ' empty strings in the inserts below.
            Dim clase, doc, norma, remesa, nentidad, fcobro As String

            ' The original term supplies the document, remittance, entity, class, norm and
            ' collection date, which are copied onto the new term and the return row.
            ConsultaSQL("Select * from VencimientosFacturas Where NFactura='" & CadenaSQL(NFactura) & "' and Numero='" & NVto & "'", data)
            If data.Tables(0).Rows.Count > 0 Then
                doc = ExtraeCampo(data.Tables(0).Rows(0).Item("Documento"))
                remesa = ExtraeCampo(data.Tables(0).Rows(0).Item("NRemesa"))
                fcobro = ExtraeCampo(data.Tables(0).Rows(0).Item("FechaCobro"))
                nentidad = ExtraeCampo(data.Tables(0).Rows(0).Item("NEntidad"))
                clase = ExtraeCampo(data.Tables(0).Rows(0).Item("Clase"))
                norma = ExtraeCampo(data.Tables(0).Rows(0).Item("Norma"))
            End If

            If TextoNumerico(lbNuevoImp.Text) = 0 Then
                MsgBox("Debe indicar el importe del nuevo vencimiento.", MsgBoxStyle.OkOnly)
            Else
                'Busco si el Vto que creo alguna vez al devolver ya existe
                Dim NumVtoDev As Integer
                ' A term created by an earlier save of this return is matched by VtoDev = NVto and
                ' GastosPasados false, so saving again updates that term instead of adding a
                ' second one.
                ConsultaSQL("Select * from VencimientosFacturas Where VtoDev='" & NVto & "' and NFactura='" & CadenaSQL(NFactura) & "' and GastosPasados='False'", data)
                If data.Tables(0).Rows.Count > 0 Then
                    ' A booked follow-up term stops the whole save, so the return row below is not
                    ' rewritten either.
                    If ExtraeCampo(data.Tables(0).Rows(0).Item("Contabilizado"), False) Then
                        MsgBox("No puede modificarse el vencimiento creado ya que esta contabilizado.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    Else
                        ' The amount is normalised by removing dots and then turning the comma
                        ' into a dot, so "1.234,50" becomes "1234.50".
                        EjecutaSQL("Update VencimientosFacturas set Fecha='" & Me.dtFechaNuevoVencimiento.Text & "', Total='" & CadenaSQL(Replace(Replace(lbNuevoImp.Text, ".", ""), ",", ".")) & "' Where VtoDev='" & NVto & "' and NFactura='" & CadenaSQL(NFactura) & "' and GastosPasados='False'")
                    End If
                Else
                    ' The new term number is the invoice's highest Numero plus one, or 1 if the
                    ' invoice has no terms; with terms 1 to 3 it gets 4.
                    ConsultaSQL("SELECT ISNULL(MAX(Numero),0)+1 as Num FROM VencimientosFacturas WHERE NFactura='" & CadenaSQL(NFactura) & "'", data)

                    If data.Tables(0).Rows.Count > 0 Then NumVtoDev = data.Tables(0).Rows(0).Item("Num")
                    ' ProcedeDev 'True' marks the term as coming from a return, and VtoDev links
                    ' it back to NVto, which the lookup above relies on.
                    EjecutaSQL("INSERT INTO VencimientosFacturas (NFactura,Numero,Fecha,Total,CantidadCobrada,Clase,Documento,NEntidad,VtoDev,ProcedeDev,GastosPasados) VALUES " & _
                           "('" & CadenaSQL(NFactura) & "','" & NumVtoDev & "','" & dtFechaNuevoVencimiento.Text & "','" & CadenaSQL(Replace(Replace(lbNuevoImp.Text, ".", ""), ",", ".")) & "','0','" & CadenaSQL(clase) & "','" & CadenaSQL(doc) & "','" & CadenaSQL(nentidad) & "','" & NVto & "','True','False')")
                End If

                ' Delete-then-insert keeps one return row per invoice and term, always with Numero
                ' 1. Contabilizado is not in the insert's column list, so a re-save stores that
                ' column's default.
                EjecutaSQL(" Delete DevolucionesVencimientos  Where NFactura='" & CadenaSQL(NFactura) & "' and NVto='" & NVto & "'")
                ' Only the comma in the fee is swapped for a dot, so "12,50" is stored as "12.50".
                ' SumarGasto and GastoCliente both take the checkbox value.
                EjecutaSQL("Insert into DevolucionesVencimientos (NFactura,NVto,Numero,FechaDevolucion,Gasto,Documento,NRemesa,NEntidad,Clase,Norma,FechaCobro,SumarGasto,GastoCliente,Comentario)" _
                           & " values ('" & CadenaSQL(NFactura) & "','" & NVto & "','1','" & dtFecha.Text & "','" & CadenaSQL(Replace(txtGasto.Text, ",", ".")) & "','" & CadenaSQL(doc) & "','" & CadenaSQL(remesa) & "','" & CadenaSQL(nentidad) & "','" & CadenaSQL(clase) & "','" & CadenaSQL(norma) & "','" & CadenaSQL(fcobro) & _
                           "','" & IIf(chSumarGasto.Checked, "True", "False") & "','" & IIf(chSumarGasto.Checked, "True", "False") & "','" & Replace(txtComentario.Text, "'", "''") & "')")

                If MsgBox("Desea marcar el cliente como bloqueado?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' The customer is found through the invoice object's NCliente.
                    Dim clifact As New clsFacturaSalida(NFactura, False)
                    EjecutaSQL("Update clientes set bloqueado=1 where ncliente='" & CadenaSQL(clifact.NCliente) & "'")
                End If
                Me.Close()
            End If
        End If
    End Sub

    Private Sub dlgDevolucion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbNFactura.Text = NFactura
        lbNVencimiento.Text = NVto
        ' lbImporte is for display with thousands separators, while lbNuevoImp uses plain "0.00"
        ' because its text is parsed back on save.
        lbImporte.Text = Format(importe, "#,##0.00")
        lbNuevoImp.Text = Format(importe, "0.00")
        ' This runs after the labels are filled, so a stored return overrides the defaults.
        ' Setting txtGasto and chSumarGasto there fires their change handlers, which recompute
        ' lbNuevoImp.
        CargaDevolucion()
    End Sub

    Private Sub CargaDevolucion()
        Dim data As DataSet

        ConsultaSQL("Select * from DevolucionesVencimientos Where NFactura='" & CadenaSQL(NFactura) & "' and NVto='" & NVto & "' ", data)

        If data.Tables(0).Rows.Count > 0 Then
            Me.dtFecha.Value = ExtraeCampo(data.Tables(0).Rows(0).Item("FechaDevolucion"), "", "dd/MM/yy")
            Me.txtGasto.Text = Format(ExtraeCampo(data.Tables(0).Rows(0).Item("Gasto"), 0), "0.00")
            Me.txtComentario.Text = Format(ExtraeCampo(data.Tables(0).Rows(0).Item("Comentario"), ""), "")
            ' The new-term date defaults to now only when a stored return exists.
            Me.dtFechaNuevoVencimiento.Value = Now
            ' ImageIndex 19/20 pairs with the label text. Contabilidad reads that text back as
            ' state, so both strings must stay identical in every place they appear.
            If ExtraeCampo(data.Tables(0).Rows(0).Item("Contabilizado"), False) Then
                lbContabilizado.Text = "Contabilizada"
                lbContabilizado.ImageIndex = 19
            Else
                lbContabilizado.Text = "No Contabilizada"
                lbContabilizado.ImageIndex = 20
            End If
            chSumarGasto.Checked = ExtraeCampo(data.Tables(0).Rows(0).Item("SumarGasto"), False)
        Else
            lbContabilizado.Text = "No Contabilizada"
            lbContabilizado.ImageIndex = 20
        End If
    End Sub

    Private Sub btnContabilidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilidad.Click
        Contabilidad()
    End Sub

    Private Sub Contabilidad()
        Dim contab As Boolean

        ' The current state is taken from the label text, not from the database.
        If lbContabilizado.Text = "No Contabilizada" Then
            contab = True
            If MsgBox("¿Confirma marcar la devolucion como contabilizada?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        Else
            contab = False
            If MsgBox("¿Confirma marcar la devolucion como no contabilizadas?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        End If

        If contab Then
            EjecutaSQL("UPDATE DevolucionesVencimientos SET Contabilizado='1' WHERE NFactura='" & CadenaSQL(NFactura) & "' AND NVto='" & NVto & "'")
            lbContabilizado.Text = "Contabilizada"
            lbContabilizado.ImageIndex = 19
        Else
            EjecutaSQL("UPDATE DevolucionesVencimientos SET Contabilizado='0' WHERE NFactura='" & CadenaSQL(NFactura) & "' AND NVto='" & NVto & "'")
            lbContabilizado.Text = "No Contabilizada"
            lbContabilizado.ImageIndex = 20
        End If
        ' Reloading shows the stored flag. With no return row the UPDATE matches nothing, and the
        ' reload sets the label back to "No Contabilizada".
        CargaDevolucion()
    End Sub

    Private Sub chSumarGasto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSumarGasto.CheckedChanged
        CalcularNuevoImp()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        GuardaDevoluciones()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Se va a eliminar el registro de devolución?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL(" Delete DevolucionesVencimientos  Where NFactura='" & CadenaSQL(NFactura) & "' and NVto='" & NVto & "'")
        End If
        ' The dialog closes whether or not deletion was confirmed. Any follow-up term in
        ' VencimientosFacturas is left in place.
        Me.Close()
    End Sub

    Private Sub txtGasto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGasto.TextChanged
        ' FormatoTextBox runs first, so the recompute reads the text as it is after that call.
        FormatoTextBox(sender, 6)
        CalcularNuevoImp()
    End Sub

    Private Sub CalcularNuevoImp()
        Dim gasto As Double
        If chSumarGasto.Checked Then
            If Me.txtGasto.Text <> "" Then
                ' The implicit String-to-Double conversion follows the current culture, and
                ' non-numeric text throws InvalidCastException. With importe 100 and a fee of
                ' "12,5" under a comma-decimal culture, the result is "112,50".
                gasto = Me.txtGasto.Text
            Else : gasto = 0
            End If

            Me.lbNuevoImp.Text = Format(gasto + importe, "0.00")

        Else
            ' Unchecking resets the amount to the original importe with no fee.
            Me.lbNuevoImp.Text = Format(importe, "0.00")
        End If
    End Sub

    Private Sub txtComentario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub lbNuevoImp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbNuevoImp.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Function CadenaSQL(ByVal valor As String) As String
        ' Nothing becomes "" and each quote is doubled, so O'Brien becomes O''Brien inside a
        ' quoted SQL literal.
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function
End Class
