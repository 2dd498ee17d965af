''' <summary>
''' Collects the settings of a bulk price operation on a tariff and hands them back to the caller
''' through public fields. On load, the tariff combo is filled with every tariff except
''' TarifaActual. Radio buttons then pick the group of articles to target (CambioEleccion shows the
''' matching controls), the operation (CambioOperacion) and whether sale or cost price changes
''' (CambioTipoPrecio). The Buscar buttons open search dialogs and keep each chosen code in a
''' reference label's Tag and its names in label texts. btnAceptar checks those Tags and the tariff,
''' copies everything into the public fields, sets Ok and closes, so the caller should read the
''' fields only when Ok is True.
''' </summary>
Public Class dlgOperacionTarifa
    ''' <summary>
    ''' True only after btnAceptar passes all its checks; Cancel and Escape set it False, and
    ''' closing the window any other way leaves it as it was (False unless the caller set it).
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Set by the caller before showing the form; CargarComboTarifas compares it as quoted text
    ''' against NTarifa to leave the current tariff out of the combo.
    ''' </summary>
    Public TarifaActual As String
    Public Operacion As Integer
    ''' <summary>
    ''' 0 when sale price is chosen, 1 for any other choice.
    ''' </summary>
    Public TipoPrecio As Integer
    Public TarifaEleccion As String
    ''' <summary>
    ''' Read from the Tarifas row whose Referencia matches cbTarifa; if no row matches, it keeps its
    ''' previous value.
    ''' </summary>
    Public NTarifa As Integer
    ''' <summary>
    ''' Declared as String but assigned Articulos values, so it holds the number as text, e.g.
    ''' Familia gives "1".
    ''' </summary>
    Public TipoEleccion As String
    Public CodigoEleccion As String
    Public Eleccion As String
    ''' <summary>
    ''' Of Aumento, Decremento and FactorConversion, only the one for the chosen operation is
    ''' written on accept; the others keep earlier values.
    ''' </summary>
    Public Aumento As Double
    Public Decremento As Double
    Public FactorConversion As Double

    ''' <summary>
    ''' What the operation applies to (TipoEleccion), as dlgTarifas lists it.
    ''' </summary>
    Private Enum Articulos
        Nada = 0
        Familia = 1
        SubFamilia = 2
        Categoria = 3
        Calidad = 4
        Temporada = 5
        Articulo = 6
    End Enum

    ''' <summary>
    ''' The operation (Operacion), as dlgTarifas shows it: +, - or x.
    ''' </summary>
    Private Enum OperacionesTarifa
        Aumento = 0
        Decremento = 1
        FactorConversion = 2
    End Enum

    ''' <summary>
    ''' Text format of the percentage and factor boxes (FormatoTextBox): a number with two decimals.
    ''' </summary>
    Private Enum Decimales
        Porcentaje = TipoDecimalesTextBox.Decimal2
    End Enum

    ''' <summary>
    ''' When the form gets Enter's KeyPress, it is marked handled so the character goes no further,
    ''' except while txtObservaciones has focus, where Enter is left alone; moving to the next
    ''' control is done in KeyDown.
    ''' </summary>
    Private Sub dlgOperacionTarifa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape goes through btnCancelar so it sets Ok to False exactly as the button does.
    ''' </summary>
    Private Sub dlgOperacionTarifa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : SendEnter(Me)
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' Shows only the labels and search button of the selected target. The family controls stay
    ''' visible for subfamily too, because a subfamily can only be searched once a family code is
    ''' set. With opTodos, everything is hidden. Each target radio's CheckedChanged calls this, and
    ''' the event fires for both the button being unchecked and the one being checked; the method
    ''' only reads current states, so running twice gives the same result.
    ''' </summary>
    Private Sub CambioEleccion()
        If opFamilia.Checked Or opSubfamilia.Checked Then
            lbRefFamilia.Visible = True
            lbFamilia.Visible = True
            btnBuscarFamilia.Visible = True
        Else
            lbRefFamilia.Visible = False
            lbFamilia.Visible = False
            btnBuscarFamilia.Visible = False
        End If

        If opSubfamilia.Checked Then
            lbRefSubFamilia.Visible = True
            lbSubFamilia.Visible = True
            btnBuscarSubFamilia.Visible = True
        Else
            lbRefSubFamilia.Visible = False
            lbSubFamilia.Visible = False
            btnBuscarSubFamilia.Visible = False
        End If

        If opCategoria.Checked Then
            lbRefCategoria.Visible = True
            lbCategoria.Visible = True
            btnBuscarCategoria.Visible = True
        Else
            lbRefCategoria.Visible = False
            lbCategoria.Visible = False
            btnBuscarCategoria.Visible = False
        End If

        If opCalidad.Checked Then
            lbRefCalidad.Visible = True
            lbCalidad.Visible = True
            btnBuscarCalidad.Visible = True
        Else
            lbRefCalidad.Visible = False
            lbCalidad.Visible = False
            btnBuscarCalidad.Visible = False
        End If

        If opTemporada.Checked Then
            lbRefTemporada.Visible = True
            lbTemporada.Visible = True
            btnBuscarTemporada.Visible = True
        Else
            lbRefTemporada.Visible = False
            lbTemporada.Visible = False
            btnBuscarTemporada.Visible = False
        End If

        If opArticulo.Checked Then
            lbRefArticulo.Visible = True
            lbArticulo.Visible = True
            btnBuscarArticulo.Visible = True
        Else
            lbRefArticulo.Visible = False
            lbArticulo.Visible = False
            btnBuscarArticulo.Visible = False
        End If
    End Sub

    Private Sub opFamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFamilia.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub opSubfamilia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opSubfamilia.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub opCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCategoria.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub opCalidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCalidad.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub opTemporada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTemporada.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Tarifa As DataSet

        ' An empty Tag means nothing was chosen; CStr of a never-set Tag (Nothing) gives "", so
        ' that fails too. Checks stop at the first missing choice.
        If opFamilia.Checked And CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Debe elegir una familia", MsgBoxStyle.Information)
            Exit Sub
        End If

        If opSubfamilia.Checked And CStr(lbRefSubFamilia.Tag) = "" Then
            MsgBox("Debe elegir una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If

        If opCategoria.Checked And CStr(lbRefCategoria.Tag) = "" Then
            MsgBox("Debe elegir una categoría", MsgBoxStyle.Information)
            Exit Sub
        End If

        If opCalidad.Checked And CStr(lbRefCalidad.Tag) = "" Then
            MsgBox("Debe elegir una calidad", MsgBoxStyle.Information)
            Exit Sub
        End If

        If opTemporada.Checked And CStr(lbRefTemporada.Tag) = "" Then
            MsgBox("Debe elegir una temporada", MsgBoxStyle.Information)
            Exit Sub
        End If

        If opArticulo.Checked And CStr(lbRefArticulo.Tag) = "" Then
            MsgBox("Debe elegir un artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The amount is stored before the tariff check below; if that check fails, the field is
        ' already overwritten, but Ok stays unset.
        If opAumento.Checked Then
            Aumento = TextoNumerico(txtAumento.Text)
        ElseIf opDecremento.Checked Then
            Decremento = TextoNumerico(txtDecremento.Text)
        ElseIf opFactorConversion.Checked Then
            FactorConversion = TextoNumerico(txtFactorConversion.Text)
        End If

        ' Only sale price needs a tariff; with cost price the combo is hidden and may be empty.
        If opPrecioVenta.Checked And cbTarifa.Text = "" Then
            MsgBox("Debe especificar la tarifa sobre la que se aplica la operación", MsgBoxStyle.Information)
            cbTarifa.Focus()
            Exit Sub
        End If

        TarifaEleccion = cbTarifa.Text

        ' Quotes inside the reference are doubled for the SQL literal; only the first matching row
        ' is used.
        ConsultaSQL("SELECT * FROM Tarifas WHERE Referencia='" & Replace(cbTarifa.Text, "'", "''") & "'", Tarifa)
        If Tarifa.Tables(0).Rows.Count > 0 Then NTarifa = ExtraeCampo(Tarifa.Tables(0).Rows(0)("NTarifa"))

        ' The subfamily case joins both codes, e.g. family code 4 and subfamily 12 give
        ' CodigoEleccion "4/12" and Eleccion "family name / subfamily name". With opTodos, only
        ' TipoEleccion changes (to Nada), so Eleccion and CodigoEleccion keep earlier values.
        If opFamilia.Checked Then
            TipoEleccion = Articulos.Familia
            Eleccion = lbFamilia.Text
            CodigoEleccion = lbRefFamilia.Tag
        ElseIf opSubfamilia.Checked Then
            TipoEleccion = Articulos.SubFamilia
            Eleccion = lbFamilia.Text & " / " & lbSubFamilia.Text
            CodigoEleccion = lbRefFamilia.Tag & "/" & lbRefSubFamilia.Tag
        ElseIf opCategoria.Checked Then
            TipoEleccion = Articulos.Categoria
            Eleccion = lbCategoria.Text
            CodigoEleccion = lbRefCategoria.Tag
        ElseIf opCalidad.Checked Then
            TipoEleccion = Articulos.Calidad
            Eleccion = lbCalidad.Text
            CodigoEleccion = lbRefCalidad.Tag
        ElseIf opTemporada.Checked Then
            TipoEleccion = Articulos.Temporada
            Eleccion = lbTemporada.Text
            CodigoEleccion = lbRefTemporada.Tag
        ElseIf opArticulo.Checked Then
            TipoEleccion = Articulos.Articulo
            Eleccion = lbArticulo.Text
            CodigoEleccion = lbRefArticulo.Tag
        Else
            TipoEleccion = Articulos.Nada
        End If

        If opAumento.Checked Then
            Operacion = OperacionesTarifa.Aumento
        ElseIf opDecremento.Checked Then
            Operacion = OperacionesTarifa.Decremento
        ElseIf opFactorConversion.Checked Then
            Operacion = OperacionesTarifa.FactorConversion
        End If

        If opPrecioVenta.Checked Then
            TipoPrecio = 0
        Else
            TipoPrecio = 1
        End If

        ' The only place Ok becomes True, after all checks and fields are done.
        Ok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each search follows the same pattern: the result is taken only when Codigo is numeric,
    ''' otherwise the labels keep their earlier choice. The Tag holds the code that btnAceptar
    ''' checks; the label texts show the reference and name.
    ''' </summary>
    Private Sub btnBuscarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoria.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCategoria.Tag = dlgBuscador.Codigo
            lbRefCategoria.Text = dlgBuscador.Referencia
            lbCategoria.Text = dlgBuscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' After a new family is taken, the subfamily is cleared, since it was picked under the
    ''' previous family; otherwise CodigoEleccion would pair it with the new family code.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefFamilia.Tag = dlgBuscador.Codigo
            lbRefFamilia.Text = dlgBuscador.Referencia
            lbFamilia.Text = dlgBuscador.Nombre

            lbRefSubFamilia.Tag = ""
            lbRefSubFamilia.Text = ""
            lbSubFamilia.Text = ""
        End If
    End Sub

    Private Sub btnBuscarSubFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubFamilia.Click
        Dim dlgBuscador As dlgBuscador

        ' A family code must already be in lbRefFamilia.Tag; it is passed to the search as
        ' NFamilia.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe elegir una familia para el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        dlgBuscador = New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.NFamilia = lbRefFamilia.Tag
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefSubFamilia.Tag = dlgBuscador.Codigo
            lbRefSubFamilia.Text = dlgBuscador.Referencia
            lbSubFamilia.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub btnBuscarCalidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidad.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefCalidad.Tag = dlgBuscador.Codigo
            lbRefCalidad.Text = dlgBuscador.Referencia
            lbCalidad.Text = dlgBuscador.Nombre
        End If
    End Sub

    Private Sub btnBuscarTemporada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporada.Click
        Dim dlgBuscador As New dlgBuscador

        dlgBuscador.Owner = Me
        dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlgBuscador.ShowDialog()

        If IsNumeric(dlgBuscador.Codigo) Then
            lbRefTemporada.Tag = dlgBuscador.Codigo
            lbRefTemporada.Text = dlgBuscador.Referencia
            lbTemporada.Text = dlgBuscador.Nombre
        End If
    End Sub

    ''' <summary>
    ''' All three amount boxes, the factor included, use the same two-decimal format.
    ''' </summary>
    Private Sub txtAumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAumento.TextChanged
        FormatoTextBox(sender, Decimales.Porcentaje)
    End Sub

    Private Sub txtDecremento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDecremento.TextChanged
        FormatoTextBox(sender, Decimales.Porcentaje)
    End Sub

    Private Sub opAumento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opAumento.CheckedChanged
        CambioOperacion()
    End Sub

    Private Sub opDecremento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDecremento.CheckedChanged
        CambioOperacion()
    End Sub

    ''' <summary>
    ''' Shows only the amount box of the selected operation; Label2 goes with Aumento and Label3
    ''' with Decremento, while the factor box has no label toggled here. Every branch checks
    ''' opPrecioVenta, which fires CambioTipoPrecio and shows the tariff combo, so changing the
    ''' operation always resets the price type to sale.
    ''' </summary>
    Private Sub CambioOperacion()
        If opAumento.Checked Then
            txtAumento.Visible = True
            Label2.Visible = True

            txtDecremento.Visible = False
            Label3.Visible = False

            txtFactorConversion.Visible = False

            opPrecioVenta.Checked = True
        ElseIf opDecremento.Checked Then
            txtDecremento.Visible = True
            Label3.Visible = True

            txtAumento.Visible = False
            Label2.Visible = False

            txtFactorConversion.Visible = False

            opPrecioVenta.Checked = True
        ElseIf opFactorConversion.Checked Then
            txtFactorConversion.Visible = True

            txtAumento.Visible = False
            txtDecremento.Visible = False

            Label3.Visible = False
            Label2.Visible = False

            opPrecioVenta.Checked = True
        End If
    End Sub

    Private Sub opPrecioVenta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPrecioVenta.CheckedChanged
        CambioTipoPrecio()
    End Sub

    Private Sub opPrecioCoste_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPrecioCoste.CheckedChanged
        CambioTipoPrecio()
    End Sub

    ''' <summary>
    ''' Cost price needs no source tariff, so the combo and its label are hidden; any other state
    ''' shows them.
    ''' </summary>
    Private Sub CambioTipoPrecio()
        If opPrecioCoste.Checked Then
            cbTarifa.Visible = False
            Label1.Visible = False
        Else
            cbTarifa.Visible = True
            Label1.Visible = True
        End If
    End Sub

    Private Sub dlgOperacionTarifa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarComboTarifas()
    End Sub

    ''' <summary>
    ''' Lists every tariff reference except the one whose NTarifa equals TarifaActual, so the
    ''' operation cannot take the tariff being edited as its source.
    ''' </summary>
    Private Sub CargarComboTarifas()
        ComboSQL("SELECT Referencia FROM Tarifas WHERE NTarifa<>'" & Replace(TarifaActual, "'", "''") & "'", cbTarifa)
    End Sub

    Private Sub opTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTodos.CheckedChanged
        CambioEleccion()
    End Sub

    ''' <summary>
    ''' Articles use their own search dialog, with the same numeric-code check as the other
    ''' searches.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlgBuscadorArticulos As New dlgBuscadorArticulos
        dlgBuscadorArticulos.Owner = Me
        dlgBuscadorArticulos.ShowDialog()

        If IsNumeric(dlgBuscadorArticulos.Codigo) Then
            lbRefArticulo.Tag = dlgBuscadorArticulos.Codigo
            lbRefArticulo.Text = dlgBuscadorArticulos.Referencia
            lbArticulo.Text = dlgBuscadorArticulos.Nombre
        End If
    End Sub

    Private Sub opArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opArticulo.CheckedChanged
        CambioEleccion()
    End Sub

    Private Sub txtFactorConversion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFactorConversion.TextChanged
        FormatoTextBox(sender, Decimales.Porcentaje)
    End Sub

    Private Sub opFactorConversion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFactorConversion.CheckedChanged
        CambioOperacion()
    End Sub
End Class
