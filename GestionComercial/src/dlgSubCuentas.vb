''' <summary>
''' Lets the user edit the accounting subaccount codes for sales, returns, collections, purchases,
''' reimbursed purchase expenses and cash purchase payments, plus per-row subaccounts for VAT types,
''' bank entities and withholding types. Load reads the required digit count, copies the single-row
''' settings into text boxes and fills three public DataSets bound to grids, so grid edits land in
''' those tables. Accept checks every non-empty code against DigitosSubCuenta, stops at the first
''' mismatch with a message, and only sets Aceptar and closes when all pass. When contA3 is true,
''' two group boxes are hidden and the VAT and withholding checks are skipped, while bank codes are
''' still checked.
''' </summary>
Public Class dlgSubCuentas
    ''' <summary>
    ''' Bound to dgIVA in Load; its rows are what Accept validates, and it stays public after the
    ''' form closes.
    ''' </summary>
    Public dsIva As New DataSet
    Public dsBancos As New DataSet
    Public dsRetenciones As New DataSet
    ''' <summary>
    ''' Becomes True only when every check in btnAceptar_Click passes; Cancel or closing the window
    ''' leaves it False.
    ''' </summary>
    Public Aceptar As Boolean = False
    ''' <summary>
    ''' Required length for every subaccount code; filled by CargarDatosContabilidad and compared
    ''' against text and cell lengths in btnAceptar_Click.
    ''' </summary>
    Public DigitosSubCuenta As Integer
    ''' <summary>
    ''' Read in Load and in Accept, so it has to be set before the form is shown.
    ''' </summary>
    Public contA3 As Boolean

    Private Sub dlgSubCuentas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtsSubCuentas As New DataSet
        Dim drwSubCuentas As DataRow

        ' Runs before the grids are filled so the digit count is in place before any validation
        ' can happen.
        CargarDatosContabilidad()

        ' The five grid column styles all get the same setup: no border, left-aligned text and
        ' Formato 1.
        cSubIVA.ColumnTexto.BorderStyle = BorderStyle.None
        cSubIVA.ColumnTexto.TextAlign = HorizontalAlignment.Left
        cSubIVA.Formato = 1

        cSubctaBancaria.ColumnTexto.BorderStyle = BorderStyle.None
        cSubctaBancaria.ColumnTexto.TextAlign = HorizontalAlignment.Left
        cSubctaBancaria.Formato = 1

        cSubRecargo.ColumnTexto.BorderStyle = BorderStyle.None
        cSubRecargo.ColumnTexto.TextAlign = HorizontalAlignment.Left
        cSubRecargo.Formato = 1

        cSoportado.ColumnTexto.BorderStyle = BorderStyle.None
        cSoportado.ColumnTexto.TextAlign = HorizontalAlignment.Left
        cSoportado.Formato = 1

        cSubRet.ColumnTexto.BorderStyle = BorderStyle.None
        cSubRet.ColumnTexto.TextAlign = HorizontalAlignment.Left
        cSubRet.Formato = 1

        ConsultaSQL("SELECT * FROM Subcuentas", dtsSubCuentas)

        If dtsSubCuentas.Tables(0).Rows.Count > 0 Then
            ' If Subcuentas holds several rows the last one wins; with no rows the boxes keep
            ' their designer text.
            For Each drwSubCuentas In dtsSubCuentas.Tables(0).Rows
                txtSubEmitidas.Text = ExtraeCampo(drwSubCuentas("SubEmitidas"), "", "dd/MM/yy")
                txtSubDevoluciones.Text = ExtraeCampo(drwSubCuentas("SubDevoluciones"), "", "dd/MM/yy")
                txtCobro.Text = ExtraeCampo(drwSubCuentas("SubCobros"), "", "dd/MM/yy")
                txtCompras.Text = ExtraeCampo(drwSubCuentas("SubCompras"), "", "dd/MM/yy")
                txtSuplidos.Text = ExtraeCampo(drwSubCuentas("SubSuplidoCompras"), "", "dd/MM/yy")
                txtPagoContado.Text = ExtraeCampo(drwSubCuentas("SubPagoContado"), "", "dd/MM/yy")
            Next
        End If

        ' SubcuentaIVASoportado is aliased to SubcuentaSoportado because that is the column name
        ' Accept reads.
        ConsultaSQL("SELECT Nombre,Valor,Subcuenta,SubcuentaRecargo,SubcuentaIVASoportado as SubcuentaSoportado FROM TiposIva As Iva", dsIva)
        dgIVA.SetDataBinding(dsIva, dsIva.Tables(0).TableName)

        ConsultaSQL("SELECT Codigo,Nombre,Subcuenta FROM Entidades As Bancos", dsBancos)
        dgBancos.SetDataBinding(dsBancos, dsBancos.Tables(0).TableName)

        ConsultaSQL("SELECT Nombre,Valor,Subcuenta FROM TiposRetencion As Retenciones", dsRetenciones)
        dgRetenciones.SetDataBinding(dsRetenciones, dsRetenciones.Tables(0).TableName)

        ' Only the visibility of the two group boxes changes here; the matching Accept checks are
        ' skipped separately.
        If contA3 Then
            GroupBox1.Visible = False
            GroupBox3.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Reads Digitos from Subcuentas, passing 7 where the other ExtraeCampo calls pass an empty
    ''' string; with no rows DigitosSubCuenta keeps its previous value, 0 at first, so any non-empty
    ''' code would then fail the length checks.
    ''' </summary>
    Private Sub CargarDatosContabilidad()
        Dim dtsContA3 As New DataSet
        Dim drwContA3 As DataRow

        ConsultaSQL("SELECT Digitos FROM Subcuentas", dtsContA3)
        If dtsContA3.Tables(0).Rows.Count > 0 Then
            For Each drwContA3 In dtsContA3.Tables(0).Rows
                DigitosSubCuenta = ExtraeCampo(drwContA3("Digitos"), 7, "dd/MM/yy")
            Next
        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim drwClientes As DataRow
        cSubIVA.ColumnTexto.Hide()
        ' Rule for every code: empty is accepted, otherwise its length must equal
        ' DigitosSubCuenta. With 7 digits, "4300000" passes, "43000" fails and "" passes.
        If txtSubEmitidas.Text.Length <> DigitosSubCuenta And txtSubEmitidas.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para ventas debe tener " & DigitosSubCuenta & " digitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtCobro.Text.Length <> DigitosSubCuenta And txtCobro.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para el cobro debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtCompras.Text.Length <> DigitosSubCuenta And txtCompras.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para las compras debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtSuplidos.Text.Length <> DigitosSubCuenta And txtSuplidos.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para los suplidos de compras debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtSubDevoluciones.Text.Length <> DigitosSubCuenta And txtSubDevoluciones.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para los gastos de devoluciones debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtPagoContado.Text.Length <> DigitosSubCuenta And txtPagoContado.Text.Length <> 0 Then
            MsgBox("La subcuenta empleada para el pago al contado en compras debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If contA3 = False Then
            ' Rows are checked in order, and the ElseIf chain reports only the first bad column of
            ' a row: VAT, then surcharge, then input VAT.
            For Each drwClientes In dsIva.Tables(0).Rows
                ' DataTable column lookup ignores case, so "SubCuenta" and "SubCuentaRecargo" find
                ' the Subcuenta and SubcuentaRecargo columns of the query.
                If CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> DigitosSubCuenta And CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> 0 Then
                    MsgBox("La subcuenta empleada para el tipo de iva '" & ExtraeCampo(drwClientes("Nombre"), "", "dd/MM/yy") & "' debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                    Exit Sub

                ElseIf CStr(ExtraeCampo(drwClientes("SubCuentaRecargo"), "", "dd/MM/yy")).Length <> DigitosSubCuenta And CStr(ExtraeCampo(drwClientes("SubCuentaRecargo"), "", "dd/MM/yy")).Length <> 0 Then
                    MsgBox("La subcuenta empleada para el tipo de recargo '" & ExtraeCampo(drwClientes("Nombre"), "", "dd/MM/yy") & "' debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                    Exit Sub

                ElseIf CStr(ExtraeCampo(drwClientes("SubcuentaSoportado"), "", "dd/MM/yy")).Length <> DigitosSubCuenta And CStr(ExtraeCampo(drwClientes("SubcuentaSoportado"), "", "dd/MM/yy")).Length <> 0 Then
                    MsgBox("La subcuenta empleada para el tipo de iva soportado '" & ExtraeCampo(drwClientes("Nombre"), "", "dd/MM/yy") & "' debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Next
        End If

        ' Bank entity codes are checked whatever contA3 is.
        For Each drwClientes In dsBancos.Tables(0).Rows
            If CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> DigitosSubCuenta And CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> 0 Then
                MsgBox("La subcuenta empleada para la entidad '" & ExtraeCampo(drwClientes("Nombre"), "", "dd/MM/yy") & "' debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next

        If contA3 = False Then
            ' Withholding codes are only checked outside contA3 mode, the same as the VAT rows.
            For Each drwClientes In dsRetenciones.Tables(0).Rows
                If CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> DigitosSubCuenta And CStr(ExtraeCampo(drwClientes("SubCuenta"), "", "dd/MM/yy")).Length <> 0 Then
                    MsgBox("La subcuenta empleada para el tipo de retención '" & ExtraeCampo(drwClientes("Nombre"), "", "dd/MM/yy") & "' debe tener " & DigitosSubCuenta & " dígitos", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Next
        End If

        ' Reached only after every check above has passed.
        Aceptar = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Closes without setting Aceptar, so it stays False.
        Me.Close()
    End Sub

    Private Sub txtCobro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCobro.KeyDown
        ' Key code 13 is Enter: the typed text is replaced by what CodigoContable returns, and
        ' Accept later checks the length of that result.
        If e.KeyCode = 13 Then
            txtCobro.Text = CodigoContable(txtCobro.Text)
        End If
    End Sub

    Private Sub txtCobro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCobro.TextChanged
        ' Every text change goes to FormatoTextBox with 57, the same argument used by all the code
        ' boxes here.
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtSubEmitidas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubEmitidas.KeyDown
        ' Same Enter handling as txtCobro, for the sales subaccount.
        If e.KeyCode = 13 Then
            txtSubEmitidas.Text = CodigoContable(txtSubEmitidas.Text)
        End If
    End Sub

    Private Sub txtSubEmitidas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubEmitidas.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtDescuentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txtDescuentos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompras.KeyDown
        ' Same Enter handling, for the purchases subaccount.
        If e.KeyCode = 13 Then
            txtCompras.Text = CodigoContable(txtCompras.Text)
        End If
    End Sub

    Private Sub txtCompras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompras.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtSuplidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSuplidos.KeyDown
        ' Same Enter handling, for the reimbursed purchase expenses subaccount.
        If e.KeyCode = 13 Then
            txtSuplidos.Text = CodigoContable(txtSuplidos.Text)
        End If
    End Sub

    Private Sub txtSuplidos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuplidos.TextChanged
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtDtoCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txtDtoCompras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 57)
    End Sub

    Private Sub txtPagoContado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPagoContado.KeyDown
        ' Same Enter handling, for the cash purchase payment subaccount; Accept then checks the
        ' result's length like the other boxes.
        If e.KeyCode = 13 Then
            txtPagoContado.Text = CodigoContable(txtPagoContado.Text)
        End If
    End Sub

    Private Sub txtPagoContado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPagoContado.TextChanged
        ' Same formatting call as the other code boxes.
        FormatoTextBox(sender, 57)
    End Sub
End Class
