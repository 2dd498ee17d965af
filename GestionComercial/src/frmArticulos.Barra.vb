' Maintains one article in a Windows form: deleting or duplicating the loaded record, stepping to
' the previous or next code, printing its card or its entry and exit listings through Crystal
' Reports, and filling in the season, raw-materials and price-list sections. Buttons and text
' boxes call into these handlers, which read and write the form's own controls. The label and Tag
' values set elsewhere, such as the reference codes for family, season or quality, are what
' ComprobarOperacionesTarifa compares against. Modificado and duplicando are form-level flags that
' Duplicar resets and the season handler consults.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    Public Ok As Boolean
    ''' <summary>
    ''' Decides whether a regenerated reference may replace the current one silently (False) or only
    ''' after the user confirms (True).
    ''' </summary>
    Private Modificado As Boolean
    Public Articulo As String
    ''' <summary>
    ''' Raised by Duplicar once the form holds a copy under a freshly assigned code.
    ''' </summary>
    Public duplicando As Boolean

    Friend WithEvents lbNombre As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents chTallas As System.Windows.Forms.CheckBox
    Friend WithEvents lbGrupoTallas As System.Windows.Forms.Label
    Friend WithEvents dgTarifas As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Returns the Codigo of the first NivelesSaldo row with this exact name. Single quotes are
    ''' doubled so a name containing an apostrophe still forms a valid literal. With no match, no
    ''' Return runs, so the Integer default of 0 comes back.
    ''' </summary>
    Private Function ObtenerCodigoNivelSaldo(ByVal Nombre As String) As Integer
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT * FROM NivelesSaldo WHERE Nombre='" & Replace(Nombre, "'", "''") & "'", Tabla, -1)
        If Tabla.Rows.Count > 0 Then Return ExtraeCampo(Tabla.Rows(0).Item("Codigo"), "", "dd/MM/yy")
    End Function


    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub
    Private Sub Eliminar()
        ' Deletion needs a Yes answer. The code is read from txtCodigo before Limpiar runs, so the
        ' delete must come first.
        Dim eleccion As Object = MsgBox("¿Desea eliminar el Articulo '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo Or vbCritical Or vbQuestion)
        If eleccion = MsgBoxResult.Yes Then
            clsDatosArticulo.EliminarArticulo(txtCodigo.Text)
            Habilitar(False)
            Limpiar()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
        Duplicar()
    End Sub
    Private Sub Duplicar()
        ' After confirmation, the loaded fields stay as they are and only the code changes, so the
        ' on-screen data becomes the new article's starting values.
        Dim eleccion As Object = MsgBox("¿Desea duplicar el Articulo '" & txtCodigo.Text & "'?", MsgBoxStyle.YesNo Or vbCritical Or vbQuestion)
        If eleccion = MsgBoxResult.Yes Then
            Habilitar(True)
            txtCodigo.Text = AsignarCodigo()
            lbNArticulo.Text = AsignarCodigo()
            ' Clearing Modificado lets a later season change overwrite the copied reference
            ' without asking.
            Modificado = False
            duplicando = True
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim pestañaActual As String
        ' The selected tab's name is upper-cased, so the match against TPENTRADAS or TPSALIDAS
        ' ignores case. Any other tab prints the article card.
        pestañaActual = TabControl1.TabPages(TabControl1.SelectedIndex).Name.ToUpper
        Select Case pestañaActual
            Case Is = "TPENTRADAS"
                imprimirEntradas()
            Case Is = "TPSALIDAS"
                imprimirSalidas()
            Case Else
                ImprimirFicha()
        End Select
    End Sub

    Private Sub ImprimirFicha()
        ' Nothing happens while no article code is loaded. Otherwise the queue dialog gets the
        ' current name and code.
        If txtCodigo.Text <> "" Then
            Dim dialogo As New dlgAgregarArticuloCola

            dialogo.Owner = Me
            dialogo.NombreArticulo = lbNombre.Text
            dialogo.nArticulo = txtCodigo.Text
            dialogo.ShowDialog()
        End If
    End Sub

    Private Sub imprimirSalidas()
        Dim cadenaCondiciones As String
        ' Builds the report header one CRLF-terminated line at a time. Lines are added only for
        ' active filters: the date range when chFecha2 is ticked, and size or colour unless the
        ' combo shows its "none" placeholder.
        cadenaCondiciones = "Salidas del artículo: " & lbNombre.Text & Chr(13) & Chr(10)
        If chFecha2.Checked = True Then
            cadenaCondiciones = cadenaCondiciones & "Fecha desde: " & dtDesde2.Text & " hasta: " & dtHasta2.Text & Chr(13) & Chr(10)
        End If
        If cbTallas2.Text <> "< NINGUNA >" Then
            cadenaCondiciones = cadenaCondiciones & "Talla: " & cbTallas2.Text & Chr(13) & Chr(10)
        End If
        If cbColores2.Text <> "< NINGUNO >" Then
            cadenaCondiciones = cadenaCondiciones & "Color: " & cbColores2.Text & Chr(13) & Chr(10)
        End If

        Dim Datos As DataSetImp = New DataSetImp
        Dim listadoCliente As listadoEntradasSalidas2
        Dim listadoProveedor As listadoEntradasSalidas
        Dim dialogoListado As dlgImprimir
        Dim dialogoListado2 As dlgImprimir
        ' One conditions row carries the header text plus the quantity and amount totals taken
        ' from the labels on the exits tab.
        Datos.CondicionesListado.AddCondicionesListadoRow(cadenaCondiciones, lbTotalCant2.Text, lbTotalImp2.Text, "", "")

        ' Unticked gives the general listing, which leaves the size and colour fields empty.
        ' Ticked copies sub-items 3 and 4 into those fields and uses the other report layout. Both
        ' branches map the item text and sub-items 1, 2, 5, 6 and 7 into the first six fields,
        ' tagged "Cliente".
        If chTallasColores2.Checked = False Then
            ' LISTADO general
            For Each elemento As ListViewItem In TablaArt2.Items
                Datos.Listado.AddListadoRow(elemento.Text, elemento.SubItems(1).Text, elemento.SubItems(2).Text, elemento.SubItems(5).Text, elemento.SubItems(6).Text, elemento.SubItems(7).Text, "", "", "Cliente", "", "", "", "", "", False, 0)
            Next
            listadoCliente = New listadoEntradasSalidas2
            listadoCliente.SetDataSource(Datos)
            dialogoListado = New dlgImprimir
            dialogoListado.Impresora.ReportSource = listadoCliente
            dialogoListado.Impresora.Refresh()
            dialogoListado.ShowDialog()
        Else
            ' LISTADO de cantidades por talla o color
            For Each elemento As ListViewItem In TablaArt2.Items
                Datos.Listado.AddListadoRow(elemento.Text, elemento.SubItems(1).Text, elemento.SubItems(2).Text, elemento.SubItems(5).Text, elemento.SubItems(6).Text, elemento.SubItems(7).Text, elemento.SubItems(3).Text, elemento.SubItems(4).Text, "Cliente", "", "", "", "", "", False, 0)
            Next
            listadoProveedor = New listadoEntradasSalidas
            listadoProveedor.SetDataSource(Datos)
            dialogoListado2 = New dlgImprimir
            dialogoListado2.Impresora.ReportSource = listadoProveedor
            dialogoListado2.Impresora.Refresh()
            dialogoListado2.ShowDialog()
        End If

    End Sub

    Private Sub imprimirEntradas()
        Dim cadenaCondiciones As String
        ' Mirrors imprimirSalidas on the entries tab, with its own controls (chFecha, cbTallas,
        ' cbColores, TablaArt, lbTotalCant, lbTotalImp) and rows tagged "Proveedor".
        cadenaCondiciones = "Entradas del artículo: " & lbNombre.Text & Chr(13) & Chr(10)
        If chFecha.Checked = True Then
            cadenaCondiciones = cadenaCondiciones & "Fecha desde: " & dtDesde.Text & " hasta: " & dtHasta.Text & Chr(13) & Chr(10)
        End If
        If cbTallas.Text <> "< NINGUNA >" Then
            cadenaCondiciones = cadenaCondiciones & "Talla: " & cbTallas.Text & Chr(13) & Chr(10)
        End If
        If cbColores.Text <> "< NINGUNO >" Then
            cadenaCondiciones = cadenaCondiciones & "Color: " & cbColores.Text & Chr(13) & Chr(10)
        End If

        Dim Datos As DataSetImp = New DataSetImp
        Dim listadoProveedor As listadoEntradasSalidas2
        Dim listadoCliente As listadoEntradasSalidas
        Dim dialogoListado As dlgImprimir
        Dim dialogoListado2 As dlgImprimir
        Datos.CondicionesListado.AddCondicionesListadoRow(cadenaCondiciones, lbTotalCant.Text, lbTotalImp.Text, "", "")

        ' As with exits, the general listing uses listadoEntradasSalidas2 and the size/colour
        ' listing uses listadoEntradasSalidas, whatever the local variable names say.
        If chTallasColores.Checked = False Then
            ' LISTADO general
            For Each elemento As ListViewItem In TablaArt.Items
                Datos.Listado.AddListadoRow(elemento.Text, elemento.SubItems(1).Text, elemento.SubItems(2).Text, elemento.SubItems(5).Text, elemento.SubItems(6).Text, elemento.SubItems(7).Text, "", "", "Proveedor", "", "", "", "", "", False, 0)
            Next
            listadoProveedor = New listadoEntradasSalidas2
            listadoProveedor.SetDataSource(Datos)
            dialogoListado = New dlgImprimir
            dialogoListado.Impresora.ReportSource = listadoProveedor
            dialogoListado.Impresora.Refresh()
            dialogoListado.ShowDialog()
        Else
            ' LISTADO de cantidades por talla o color
            For Each elemento As ListViewItem In TablaArt.Items
                Datos.Listado.AddListadoRow(elemento.Text, elemento.SubItems(1).Text, elemento.SubItems(2).Text, elemento.SubItems(5).Text, elemento.SubItems(6).Text, elemento.SubItems(7).Text, elemento.SubItems(3).Text, elemento.SubItems(4).Text, "Proveedor", "", "", "", "", "", False, 0)
            Next
            listadoCliente = New listadoEntradasSalidas
            listadoCliente.SetDataSource(Datos)
            dialogoListado2 = New dlgImprimir
            dialogoListado2.Impresora.ReportSource = listadoCliente
            dialogoListado2.Impresora.Refresh()
            dialogoListado2.ShowDialog()
        End If

    End Sub


    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        ' The header label follows the name as it is typed. The print routines and the card dialog
        ' take the article name from this label.
        lbNombre.Text = txtNombre.Text
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Observaciones and Referencia go through the same FormatoTextBox call with 55 as the name
    ''' box.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        Dim Ds As New DataSet
        ' Navigation runs only when a numeric code is loaded. Sorting descending and taking the
        ' first row gives the nearest code below the current one. Limpiar runs before
        ' CargarArticulo so no field from the old article remains.
        If IsNumeric(txtCodigo.Text) Then
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo<'" & txtCodigo.Text & "' ORDER BY NArticulo DESC", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                Limpiar()
                lbNArticulo.Text = Ds.Tables(0).Rows(0).Item("NArticulo")
                CargarArticulo(Ds.Tables(0).Rows(0).Item("NArticulo"))
            End If
        End If
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Dim Ds As New DataSet
        If IsNumeric(txtCodigo.Text) Then
            ' Same as btnAnterior, but ascending order with the first row gives the nearest code
            ' above.
            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo>'" & txtCodigo.Text & "' ORDER BY NArticulo", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                Limpiar()
                lbNArticulo.Text = Ds.Tables(0).Rows(0).Item("NArticulo")
                CargarArticulo(Ds.Tables(0).Rows(0).Item("NArticulo"))
            End If
        End If
    End Sub

    Private Sub txtPrecio_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub btnTemporadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemporadas.Click
        Dim refNueva As String
        Dim Dialogo As New dlgTemporadas
        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        ' On confirmation, the season code goes to the Tag (used for price-list matching) and its
        ' reference to the Text (used to build the article reference).
        If Dialogo.Ok = True Then
            lbRefTemporada.Tag = Dialogo.Codigo
            lbRefTemporada.Text = Dialogo.Referencia
            lbTemporada.Text = Dialogo.Descripcion
            ' The article reference is regenerated from all the reference labels only when
            ' ComprobarComposicionReferenciaArticuloAutomatica(4) allows it. An empty result
            ' leaves the reference alone.
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(4) Then
                refNueva = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                If refNueva <> "" Then
                    ' Once the article is marked modified, a different generated reference
                    ' replaces the current one only after a Yes. If unmodified, it is written
                    ' directly. A modified article whose reference already matches is left as it
                    ' is.
                    If txtReferencia.Text <> refNueva And Modificado = True Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            txtReferencia.Text = refNueva
                        End If
                    ElseIf Modificado = False Then
                        txtReferencia.Text = refNueva
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub chTallas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTallas.CheckedChanged
        ' The size-group label and the sizes box follow the checkbox, so sizes can only be edited
        ' while it is ticked.
        If chTallas.Checked = True Then
            lbGrupoTallas.Visible = True
            gbTallas.Enabled = True
        Else
            lbGrupoTallas.Visible = False
            gbTallas.Enabled = False
        End If

    End Sub

    Private Sub btnAñadirMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirMatPrima.Click
        Dim indice As Integer
        ' Rows.Add appends a blank row and returns its index.
        indice = dgMateriasPrimas.Rows.Add ' Como primera opcion añadimos una fila muy en blanco
        ' With exactly one row selected, InsertCopy puts a row based on the selected one at the
        ' blank row's index, which pushes the blank to indice + 1, where it is removed. For
        ' example, with rows 0–2, Add returns 3, the copy lands at 3 and the blank moves to 4 and
        ' is deleted. With zero or several rows selected, the blank row stays.
        If dgMateriasPrimas.SelectedRows.Count = 1 Then
            dgMateriasPrimas.Rows.InsertCopy(indice, dgMateriasPrimas.SelectedRows.Item(0).Index) 'y despues movemos la copia al seleccionado y eliminamos el en blanco
            dgMateriasPrimas.Rows.RemoveAt(indice + 1)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes every raw-material line and the overall total from the unit cost and quantity
    ''' cells. Empty or non-numeric text goes through TextoNumerico with "0" as its default.
    ''' </summary>
    Private Sub SumarCostesMatPrimas()
        Dim subTotal As Double
        Dim coste As Double

        For Each filaActual As DataGridViewRow In dgMateriasPrimas.Rows
            If Not filaActual.IsNewRow Then
                filaActual.Cells(cCosteTMateriaPrima.Name).Value = Format(CDbl(TextoNumerico(CStr(filaActual.Cells(cCosteMatPrima.Name).Value), "0", -1, False)) * CDbl(TextoNumerico(CStr(filaActual.Cells(cCantidadMatPrima.Name).Value), "0", -1, False)), Aplicacion.Decimales.DecimCompra)
                subTotal = subTotal + CDbl(Format(CDbl(TextoNumerico(CStr(filaActual.Cells(cCosteMatPrima.Name).Value), "0", -1, False)) * CDbl(TextoNumerico(CStr(filaActual.Cells(cCantidadMatPrima.Name).Value), "0", -1, False)), Aplicacion.Decimales.DecimCompra))
                filaActual.Cells(cSubTotalMateriaPrima.Name).Value = subTotal
                ' The overall total adds the unrounded products and is only formatted to two
                ' decimals at the end, so it can differ slightly from the last subtotal.
                coste = coste + (CDbl(TextoNumerico(CStr(filaActual.Cells(cCosteMatPrima.Name).Value), "0", -1, False)) * CDbl(TextoNumerico(CStr(filaActual.Cells(cCantidadMatPrima.Name).Value), "0", -1, False)))
            End If
        Next
        txtCosteTotalMateriasPrimas.Text = Format(coste, "0.00")

    End Sub

    Private Sub btnEliminarMatPrima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarMatPrima.Click
        If dgMateriasPrimas.SelectedRows.Count < 1 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            ' The loop runs until nothing is selected. The grid's new-entry row cannot be removed,
            ' so it is deselected instead; otherwise the loop would never end.
            While dgMateriasPrimas.SelectedRows.Count > 0
                If dgMateriasPrimas.SelectedRows.Item(0).IsNewRow = False Then
                    dgMateriasPrimas.Rows.Remove(dgMateriasPrimas.SelectedRows.Item(0))
                Else
                    dgMateriasPrimas.SelectedRows.Item(0).Selected = False
                End If
            End While
        End If
    End Sub

    Private Sub dgTarifas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTarifas.CellClick
        ' Clicking any price-list cell starts editing at once with the cell's text selected.
        dgTarifas.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Reprices one price-list grid row from the DetalleTarifas rules for that row's NTarifa. Rules
    ''' come sorted by TipoEleccion ascending, and each matching rule overwrites the price, then
    ''' recomputes the VAT-inclusive price and the profit. So among matching rules, the one with the
    ''' highest TipoEleccion, processed last, wins. With no rules, the row is left unchanged.
    ''' </summary>
    Private Sub ComprobarOperacionesTarifa(ByVal NFila As Integer)
        Dim Tabla As DataSet
        ConsultaSQL("SELECT * FROM DetalleTarifas WHERE NTarifa='" & dgTarifas.Rows(NFila).Cells(Me.cNTarifa.Index).Value & "' ORDER BY TipoEleccion", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then
            For Each elemento As DataRow In Tabla.Tables(0).Rows
                Select Case ExtraeCampo(elemento.Item("TipoEleccion"), "", "dd/MM/yy")
                    ' 6 applies when the rule targets this article's code. 5, 4 and 3 compare
                    ' against the season, quality and category codes held in the label Tags.
                    Case Is = 6
                        If lbNArticulo.Text = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    Case Is = 5
                        If CStr(lbRefTemporada.Tag) = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    Case Is = 4
                        If CStr(lbRefCalidad.Tag) = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    Case Is = 3
                        If CStr(lbRefCategoria.Tag) = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    Case Is = 2
                        ' 2 matches family and subfamily together as "family/subfamily". For
                        ' example, family 3 and subfamily 7 match CodigoEleccion "3/7".
                        If (CStr(lbRefFamilia.Tag) & "/" & CStr(lbRefSubFamilia.Tag)) = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    Case Is = 1
                        If CStr(lbRefFamilia.Tag) = ExtraeCampo(elemento.Item("CodigoEleccion"), "", "dd/MM/yy") Then
                            dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                            CalcularPrecioConIVAFilaTarifas(NFila)
                            CalcularBeneficioFilaTarifas(NFila)
                        End If
                    ' 0 has no condition, so it applies to every article.
                    Case Is = 0
                        dgTarifas.Rows(NFila).Cells(Me.cPrecioTarifa.Index).Value = Format(AplicarCalculoTarifa(elemento), "0.00")
                        CalcularPrecioConIVAFilaTarifas(NFila)
                        CalcularBeneficioFilaTarifas(NFila)
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Computes one rule's price. With TipoTarifa 0, the base is the article's cost price.
    ''' Otherwise, the base is the current price in the grid row whose NTarifa equals TipoTarifa, so
    ''' that row must already be priced. If no row matches, the base stays 0.
    ''' </summary>
    Private Function AplicarCalculoTarifa(ByVal fila As DataRow) As Decimal
        Dim PVP As Decimal
        Dim Coste As Decimal
        Dim TipoLinea As Integer
        Dim Tarifa As Decimal
        Dim CosteBase As Decimal
        TipoLinea = ExtraeCampo(fila.Item("TipoOperacion"), "", "dd/MM/yy")
        Tarifa = ExtraeCampo(fila.Item("ValorOperacion"), "", "dd/MM/yy")
        If ExtraeCampo(fila.Item("TipoTarifa"), "", "dd/MM/yy") = 0 Then
            CosteBase = TextoNumerico(txtPrecioCoste.Text, "0", -1, False)
            ' TipoOperacion 0 adds a percentage, 1 subtracts one, and 2 multiplies. For a base of
            ' 20 and a value of 25, the results are 25, 15 and 500. Any other type leaves PVP at
            ' its default of 0.
            Select Case TipoLinea
                Case 0
                    PVP = CosteBase + ((CosteBase * Tarifa) / 100)
                Case 1
                    PVP = CosteBase - ((CosteBase * Tarifa) / 100)
                Case 2
                    PVP = CosteBase * Tarifa
            End Select
        Else
            For Each fila2 As DataGridViewRow In dgTarifas.Rows
                If fila2.Cells(Me.cNTarifa.Index).Value = ExtraeCampo(fila.Item("TipoTarifa"), "", "dd/MM/yy") Then
                    Coste = fila2.Cells(Me.cPrecioTarifa.Index).Value
                    Exit For
                End If
            Next
            Select Case TipoLinea
                Case 0
                    PVP = Coste + ((Coste * Tarifa) / 100)
                Case 1
                    PVP = Coste - ((Coste * Tarifa) / 100)
                Case 2
                    PVP = Coste * Tarifa
            End Select
        End If
        Return PVP
    End Function

End Class
