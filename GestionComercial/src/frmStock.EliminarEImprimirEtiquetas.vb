' Two handlers act on the article stock grid TablaArticulos. One deletes the StockUbicacion
' records of the selected rows at the location chosen in cbUbicacion and then rebuilds the grid
' with GeneraTablaArticulos. The other walks every grid row and prints as many labels as each
' row's label count asks for. Both build SQL text by concatenation, doubling single quotes in each
' value, and run it through EjecutaSQL or ConsultaSQL. For each article, label printing first
' gathers the default tariff price, the bar code, the VAT rate and the label template path, then
' calls ImpresionEtiquetas.ImprimirEtiquetaSinTallaColor.
Partial Public Class frmStock
    Inherits System.Windows.Forms.Form

    Private Sub btnEliminarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTarifa.Click
        Dim FilaActual As System.Windows.Forms.DataGridViewRow
        Dim CadenaConsulta, sCodigo, codAlmacen, codPasillo, codHilera, codAltura As String, sCadena() As String
        Dim IndiceSeparador As Integer

        ' Deletion runs only on the first tab, with at least one selected row and a selected
        ' location; otherwise the handler returns without touching the grid.
        If TabControl1.SelectedIndex = 0 Then ' Se está mostrando la pestaña con la tabla de Stock de Articulos
            If TablaArticulos.SelectedRows.Count <= 0 Then Return

            If cbUbicacion.SelectedIndex >= 0 Then
                If ModuloAlmacen Then
                    ' With ModuloAlmacen set, the text must contain "- Cod." followed by four
                    ' dash-separated codes. InStr gives 0 when the marker is absent, so 0 + 6 = 6
                    ' is below 10 and the handler returns. Example: in "Central - Cod.01-2-3-4"
                    ' the marker starts at 9, 9 + 6 = 15, and Mid yields "01-2-3-4".
                    IndiceSeparador = InStr(cbUbicacion.Text, "- Cod.")
                    IndiceSeparador = IndiceSeparador + Len("- Cod.")
                    If IndiceSeparador < 10 Then Return
                    sCodigo = Mid(cbUbicacion.Text, IndiceSeparador)
                    sCadena = sCodigo.Split("-")
                    ' Any other number of parts, such as when one code itself contains a dash,
                    ' aborts without a message.
                    If sCadena.GetLength(0) <> 4 Then Return
                    codAlmacen = sCadena(0)
                    codPasillo = sCadena(1)
                    codHilera = sCadena(2)
                    codAltura = sCadena(3)
                Else
                    ' Without the warehouse module, the last two characters of the text are the
                    ' warehouse code and the other location parts are fixed at "1".
                    codAlmacen = Microsoft.VisualBasic.Right(cbUbicacion.Text, 2)
                    codPasillo = "1"
                    codHilera = "1"
                    codAltura = "1"
                End If

                If MsgBox("Se van a eliminar los registros seleccionados de la tabla de stock de artículos,¿Desea Continuar?", vbYesNo) = vbYes Then

                    For Each FilaActual In TablaArticulos.SelectedRows
                        ' Talla and Color go through ISNULL(...,''), so a NULL size or colour in
                        ' the table compares as an empty string against the grid value.
                        CadenaConsulta = "Delete StockUbicacion Where NArticulo='" & Replace(CStr(FilaActual.Cells(cNArticulo.Name).Value), "'", "''") & "' and " &
                                         "ISNULL(Talla,'')='" & Replace(CStr(ExtraeCampo(FilaActual.Cells(cTallaArticulo.Name).Value)), "'", "''") & "' and " &
                                         "ISNULL(Color,'')='" & Replace(CStr(ExtraeCampo(FilaActual.Cells(cColorArticulo.Name).Value)), "'", "''") & "' AND " &
                                         "NAlmacen='" & Replace(codAlmacen, "'", "''") & "' and nPasillo='" & Replace(codPasillo, "'", "''") & "' and hilera='" & Replace(codHilera, "'", "''") & "' and altura='" & Replace(codAltura, "'", "''") & "'"
                        EjecutaSQL(CadenaConsulta, True)
                    Next

                End If
                ' The grid is regenerated even when the user answers No, as long as a location was
                ' selected.
                GeneraTablaArticulos()

            End If

        End If

    End Sub

    Private Sub btnImprimirEtiq_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimirEtiq.Click

        Dim DSArticulos As DataSet
        Dim ValorUnidades As Integer

        ' One confirmation covers all rows of the grid, not only the selected ones.
        If MsgBox("Se van a imprimir todas las etiquetas de los articulos indicados.¿Desea continuar?", vbYesNo) = vbNo Then Return


        For Each FilaActual As System.Windows.Forms.DataGridViewRow In TablaArticulos.Rows
            ' Rows whose label count is zero or less are skipped.
            If FilaActual.Cells(cNumEtiqArticulo.Index).Value > 0 Then
                ' Recuperamos los datos del artículo
                ConsultaSQL(" SELECT  Articulos.*, Articulos.Nombre AS NomArt, TiposIva.Nombre as NomIva,Articulos.Referencia,Articulos.NModelo,Familias.Nombre AS Familia,Calidades.Calidad,MArcas.MArca  FROM Articulos LEFT OUTER JOIN  Familias On Articulos.NFamilia=Familias.NFamilia LEFT OUTER JOIN  Calidades On Articulos.NCalidad=Calidades.NCalidad LEFT OUTER JOIN  Marcas On Articulos.NMarca=Marcas.NMarca LEFT OUTER JOIN  TiposIva ON Articulos.NIva=TiposIva.NIva WHERE NArticulo='" & Replace(FilaActual.Cells(cNArticulo.Index).Value & "", "'", "''") & "'   ORDER BY NArticulo  ", DSArticulos)
                If DSArticulos.Tables(0).Rows.Count > 0 Then
                    Dim DRArticulo As DataRow = DSArticulos.Tables(0).Rows(0)
                    ' If the count cannot be converted, ValorUnidades is 0 and no labels are
                    ' printed for the row.
                    Try
                        ValorUnidades = FilaActual.Cells(cNumEtiqArticulo.Index).Value
                    Catch ex As Exception
                        ValorUnidades = 0
                    End Try

                    Dim DS As New DataSet
                    Dim PrecioSinIva As Double
                    ' The price comes from the tariff flagged Defecto for the article's no-size,
                    ' no-colour variant ('NINGUNA'/'NINGUNO'); with no match the price is 0.
                    ConsultaSQL("Select TarifasArticulos.Precio From TarifasArticulos INNER JOIN Tarifas ON Tarifas.NTarifa=TarifasArticulos.NTarifa Where NArticulo='" & Replace(CStr(ExtraeCampo(DRArticulo("NArticulo"))), "'", "''") & "' and Talla='NINGUNA' and Color='NINGUNO' and Tarifas.Defecto='True'", DS)
                    If DS.Tables(0).Rows.Count > 0 Then
                        PrecioSinIva = ExtraeCampo(DS.Tables(0).Rows(0).Item("Precio"), 0)
                    Else
                        PrecioSinIva = 0
                    End If

                    Dim Codigo As String
                    ConsultaSQL("Select StockArticulos.CodBarras From StockArticulos Where NArticulo='" & Replace(CStr(ExtraeCampo(DRArticulo("NArticulo"))), "'", "''") & "' and Talla='NINGUNA' and Color='NINGUNO'", DS)
                    If DS.Tables(0).Rows.Count > 0 Then
                        Codigo = ExtraeCampo(DS.Tables(0).Rows(0).Item("CodBarras"))
                    Else
                        ' With no stock row the bar code becomes the text "0".
                        Codigo = 0
                    End If

                    Dim Iva As Double
                    ' The VAT rate is looked up by the code taken from the article's VAT name,
                    ' then from the type flagged Predefinido, and finally falls back to 16; 16 is
                    ' also passed to ExtraeCampo as its fallback.
                    ConsultaSQL("Select valor from TiposIva WHere NIva='" & Replace(ExtraeCodigoIVA(ExtraeCampo(DRArticulo("NomIva"))), "'", "''") & "'", DS)
                    If DS.Tables(0).Rows.Count > 0 Then
                        Iva = ExtraeCampo(DS.Tables(0).Rows(0).Item("Valor"), 16)
                    Else
                        ConsultaSQL("Select * from TiposIva Where Predefinido='True'", DS)
                        If DS.Tables(0).Rows.Count > 0 Then
                            Iva = ExtraeCampo(DS.Tables(0).Rows(0).Item("Valor"), 16)
                        Else
                            Iva = 16
                        End If
                    End If

                    Dim PrecioConIva As Double
                    ' Example: a net price of 10.00 at 21 gives 10 + 10 * 21 / 100 = 12.10.
                    PrecioConIva = PrecioSinIva + PrecioSinIva * Iva / 100
                    ' The template is chosen by the article's NModelo. If there is no model row,
                    ' or the file at Ruta does not exist, no labels print for that article and no
                    ' message is shown.
                    ConsultaSQL("Select * from ModelosEtiquetas Where NModelo='" & Replace(CStr(ExtraeCampo(DRArticulo("NModelo"))), "'", "''") & "'", DS)
                    If DS.Tables(0).Rows.Count <> 0 Then
                        If System.IO.File.Exists(ExtraeCampo(DS.Tables(0).Rows(0).Item("Ruta"))) = True Then
                            ' There is one print call per unit. The first failure shows a message
                            ' and ends the whole handler, so later rows stay unprinted.
                            For i = 1 To ValorUnidades
                                If Not ImpresionEtiquetas.ImprimirEtiquetaSinTallaColor(ExtraeCampo(DRArticulo("NArticulo")), ExtraeCampo(DRArticulo("Familia")), ExtraeCampo(DRArticulo("Marca")), ExtraeCampo(DRArticulo("NomArt")), ExtraeCampo(DRArticulo("Calidad")), "", ExtraeCampo(DRArticulo("Referencia")), Format(PrecioSinIva, "0.00"), Format(PrecioConIva, "0.00"), ExtraeCampo(DRArticulo("NomIva")), ExtraeCampo(DS.Tables(0).Rows(0).Item("Ruta")), Codigo) Then
                                    MsgBox("No se pueden imprimir las etiquetas. Compruebe la impresora.")
                                    Exit Sub
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        Next

    End Sub

End Class
