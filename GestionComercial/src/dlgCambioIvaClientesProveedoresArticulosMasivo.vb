''' <summary>
''' Reassigns one VAT type to another across all suppliers, articles or customers in a single batch.
''' On load it fills both VAT combos from the TiposIVA table and preselects the first origin. On
''' accept it checks the selections and asks for confirmation. It then calls the CambioIva of the
''' class matching the origin index, reports the returned count and closes.
''' </summary>
Public Class dlgCambioIvaClientesProveedoresArticulosMasivo

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim valor As Integer

        If cbOrigen.SelectedIndex < 0 Then
            MsgBox("Seleccione el origen a cambiar.", MsgBoxStyle.Information)
        ElseIf cbTipoIVAActual.SelectedIndex < 0 Then
            MsgBox("Seleccione un tipo de IVA actual a cambiar en " & cbOrigen.Text.ToLower() & ".", MsgBoxStyle.Information)
        ElseIf cbTipoIVANuevo.SelectedIndex < 0 Then
            MsgBox("Seleccione un tipo de IVA nuevo.", MsgBoxStyle.Information)
        ElseIf cbTipoIVAActual.SelectedValue = cbTipoIVANuevo.SelectedValue Then
            MsgBox("El nuevo tipo de IVA no puede ser el mismo que el actual.", MsgBoxStyle.Information)
        ElseIf MsgBox("¿Esta seguro de cambiar los " & cbOrigen.Text.ToLower() & " con tipo de IVA '" & cbTipoIVAActual.Text & "' al nuevo tipo de IVA '" & cbTipoIVANuevo.Text & "'?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Index 1 goes to suppliers and 2 to articles; 0 and any other index go to customers,
            ' so the item order in cbOrigen must match this mapping.
            Select Case cbOrigen.SelectedIndex
                Case 1
                    valor = clsProveedor.CambioIva(CStr(cbTipoIVAActual.SelectedValue), CStr(cbTipoIVANuevo.SelectedValue))
                Case 2
                    valor = clsDatosArticulo.CambioIva(CStr(cbTipoIVAActual.SelectedValue), CStr(cbTipoIVANuevo.SelectedValue))
                Case Else
                    valor = clsCliente.CambioIva(CStr(cbTipoIVAActual.SelectedValue), CStr(cbTipoIVANuevo.SelectedValue))
            End Select

            ' A count of 0 or below gives the "no change" message, and the dialog closes in both
            ' cases.
            If valor > 0 Then
                MsgBox("Se ha modificado el tipo de IVA correctamente en " & valor.ToString() & " " & cbOrigen.Text.ToLower() & ".", MsgBoxStyle.Information)
            Else
                MsgBox("No se ha modificado el tipo de IVA de ningún " & cbOrigen.Text.ToLower() & ".", MsgBoxStyle.Information)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub dlgCambioIvaClientesProveedoresArticulosMasivo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombos()

        ' Index 0 falls into Case Else, so customers are the default origin.
        cbOrigen.SelectedIndex = 0
    End Sub

    Private Sub CargarCombos()
        Dim dtTiposIva As New dsAplicacion.IvaDataTable

        ' Predefined types sort first, so the index 0 chosen below picks one of them when one
        ' exists.
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", dtTiposIva, -1)

        'Combo tipos de iva
        Me.cbTipoIVAActual.DataSource = dtTiposIva
        Me.cbTipoIVAActual.DisplayMember = "NombreTipoIva"
        Me.cbTipoIVAActual.ValueMember = "NTipoIva"

        ' A separate copy gives this combo its own binding position; with one shared table, moving
        ' one combo would move the other and they would always match.
        Me.cbTipoIVANuevo.DataSource = dtTiposIva.Copy()
        Me.cbTipoIVANuevo.DisplayMember = "NombreTipoIva"
        Me.cbTipoIVANuevo.ValueMember = "NTipoIva"

        ' On an empty table the index stays -1, which the accept checks then reject.
        If Me.cbTipoIVAActual.Items.Count > 0 Then Me.cbTipoIVAActual.SelectedIndex = 0
        If Me.cbTipoIVANuevo.Items.Count > 0 Then Me.cbTipoIVANuevo.SelectedIndex = 0
    End Sub

End Class
