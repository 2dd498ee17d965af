' Lets the user build a list of price operations for the tariff whose code is in txtCodigo, then
' recomputes that tariff's article prices from rows stored in DetalleTarifas.
' btnAñadirOperacion_Click collects one operation through dlgOperacionTarifa, checks it against
' the rows already in TablaOperaciones and appends it as a row whose tags hold the numeric codes.
' btnAplicarOperaciones_Click asks for confirmation and calls ComprobarOperacionesTarifa. That
' method reads DetalleTarifas for the tariff rather than the list view, selects the matching
' articles for each stored row and rewrites their prices in TarifasArticulos. TextoSQL escapes
' every value spliced into those SQL strings.
Partial Public Class dlgTarifas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the operation dialog modally for the current tariff and only acts when it returns Ok.
    ''' A rejected operation shows a message and leaves TablaOperaciones untouched.
    ''' </summary>
    Private Sub btnAñadirOperacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirOperacion.Click
        Dim NuevaOperacion As New dlgOperacionTarifa
        Dim Operacion As String
        Dim Tipo As String
        Dim Precio As String

        NuevaOperacion.TarifaActual = txtCodigo.Text
        NuevaOperacion.Owner = Me
        NuevaOperacion.ShowDialog()

        If NuevaOperacion.Ok Then


            ' The source tariff is 0 when the dialog chose cost price (TipoPrecio 1), otherwise
            ' its NTarifa, and that same value is passed in both trailing arguments. A True result
            ' aborts the addition.
            Dim Bucle As Boolean = clsTarifas.ComprobarBucleTarifa(txtCodigo.Text, IIf(NuevaOperacion.TipoPrecio = 1, 0, NuevaOperacion.NTarifa), IIf(NuevaOperacion.TipoPrecio = 1, 0, NuevaOperacion.NTarifa))

            If Bucle Then
                MsgBox("No se puede aplicar esta operación por haber dependencias entre tarifas", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim UnaOperacion As ListViewItem

            For Each UnaOperacion In TablaOperaciones.Items
                ' Only a new choice of type 3, 4 or 5 is checked, and it is refused if any
                ' existing row has a different type. Example: an existing Familia row (1) with a
                ' new Calidad (4) gives 4<>1, 4>2 and 4<>6, so it is refused. An existing
                ' Categoría row (3) with a new Familia (1) passes because 1>2 is false.
                Bucle = NuevaOperacion.TipoEleccion <> UnaOperacion.Tag And NuevaOperacion.TipoEleccion > 2 And NuevaOperacion.TipoEleccion <> 6
                If Bucle Then
                    MsgBox("No se pueden mezclar este tipo de elección con los ya introducidos", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next

            For Each UnaOperacion In TablaOperaciones.Items
                ' Compares against the Tag values set below: the row Tag holds TipoEleccion and
                ' SubItems(1).Tag holds CodigoEleccion. The same type with the same code counts as
                ' a duplicate.
                Bucle = NuevaOperacion.TipoEleccion = UnaOperacion.Tag And NuevaOperacion.CodigoEleccion = UnaOperacion.SubItems(1).Tag
                If Bucle Then
                    MsgBox("Atención: Ya se le ha especificado una operación a la elección actual", MsgBoxStyle.Information)
                    Exit Sub
                End If

            Next

            ' Only the display text comes from this mapping. The numeric type is kept in the row
            ' Tag for the checks above.
            Select Case NuevaOperacion.TipoEleccion
                Case 0
                    Tipo = "Todos los artículos"
                Case 1
                    Tipo = "Familia"
                Case 2
                    Tipo = "Subfamilia"
                Case 3
                    Tipo = "Categoría"
                Case 4
                    Tipo = "Calidad"
                Case 5
                    Tipo = "Temporada"
                Case 6
                    Tipo = "Artículo"

            End Select

            ' Example: an Aumento of 5 shows as "+ 5.00" and a FactorConversion of 1.2 as "x
            ' 1.20". Format follows the current culture's decimal separator.
            Select Case NuevaOperacion.Operacion
                Case 0
                    Operacion = "+ " & Format(NuevaOperacion.Aumento, "0.00")
                Case 1
                    Operacion = "- " & Format(NuevaOperacion.Decremento, "0.00")
                Case 2
                    Operacion = "x " & Format(NuevaOperacion.FactorConversion, "0.00")
            End Select

            ' The price column shows the chosen source tariff's text or "Precio Coste".
            Select Case NuevaOperacion.TipoPrecio
                Case 0
                    Precio = NuevaOperacion.TarifaEleccion
                Case 1
                    Precio = "Precio Coste"
            End Select

            ' Row layout: column 0 is the type text, column 1 is the choice (Tag = code), column 2
            ' is the operation text, and column 3 is the price source (Tag = source tariff).
            TablaOperaciones.Items.Add(Tipo)
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).Tag = NuevaOperacion.TipoEleccion
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(NuevaOperacion.Eleccion)
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems(1).Tag = NuevaOperacion.CodigoEleccion
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(Operacion)
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(Precio)
            ' A value of 0 stands for cost price, which is the same case TipoTarifa 0 selects in
            ' ComprobarOperacionesTarifa.
            TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems(3).Tag = IIf(NuevaOperacion.TipoPrecio = 1, 0, NuevaOperacion.NTarifa)

        End If

    End Sub

    Private Sub btnEliminarOperacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarOperacion.Click

        Dim itm As ListViewItem

        ' Removes each selected row from the list view only. Rows already stored in DetalleTarifas
        ' are not touched here.
        For Each itm In TablaOperaciones.SelectedItems
            itm.Remove()
        Next

    End Sub

    Private Sub dlgTarifas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize hides the title bar's control box.
        Me.ControlBox = False
    End Sub

    Private Sub dlgTarifas_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub btnAplicarOperaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplicarOperaciones.Click
        Dim Respuesta As MsgBoxResult
        ' An empty tariff code stops here before the confirmation prompt.
        If txtCodigo.Text = "" Then
            MsgBox("No se ha seleccionado ninguna tarifa", MsgBoxStyle.Information)
            Exit Sub
        End If

        Respuesta = MsgBox("¿Desea aplicar las operaciones especificadas sobre los artículos?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)

        If Respuesta = MsgBoxResult.Yes Then
            ComprobarOperacionesTarifa()
        End If
    End Sub

    ''' <summary>
    ''' Applies each DetalleTarifas row of the tariff in turn. For every matching
    ''' article/size/colour it computes a price from cost or from another tariff and replaces that
    ''' combination's row in TarifasArticulos.
    ''' </summary>
    Private Sub ComprobarOperacionesTarifa()
        ' The bar is shown and the button disabled for the whole run. Both are restored after the
        ' loop.
        Barra.Visible = True
        btnAplicarOperaciones.Enabled = False

        Dim DS1 As DataSet
        Dim DS2 As DataSet
        Dim SQLArticulos As String

        ' Rows are taken in TipoEleccion order. Each pass deletes and reinserts prices, so a
        ' later, more specific row such as a single article (6) can overwrite a price set by an
        ' earlier broader one, as long as the inserted row is not marked FijarPrecio=1.
        ModuloComun.ConsultaSQL("SELECT * FROM DetalleTarifas WHERE NTarifa ='" & TextoSQL(txtCodigo.Text) & "' ORDER BY TipoEleccion ", DS1)

        Dim Row1 As DataRow

        For Each Row1 In DS1.Tables(0).Rows

            ' Builds a subquery of article numbers for the row's choice, which is embedded below
            ' in an IN clause.
            Select Case ModuloComun.ExtraeCampo(Row1("TipoEleccion"), "", "dd/MM/yy")
                Case 0 'Todos los artículos.
                    SQLArticulos = "SELECT NArticulo FROM Articulos"
                Case 1 'Una familia.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE NFamilia='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
                Case 2 'Una subfamilia.
                    ' A subfamily code is matched as "family/subfamily". Example: CodigoEleccion
                    ' "3/12" selects articles with NFamilia 3 and NSubfamilia 12.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE cast(NFamilia as varchar)+'/'+cast(NSubfamilia as varchar)='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
                Case 3 'Una categoría.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE NCategoria='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
                Case 4 'Una calidad.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE NCalidad='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
                Case 5 'Una temporada.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE NTemporada='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
                Case 6 'Un artículo.
                    SQLArticulos = "SELECT NArticulo FROM Articulos" & _
                            " WHERE NArticulo='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("CodigoEleccion"), "", "dd/MM/yy")) & "'"
            End Select

            Dim TipoOperacion As Integer = ModuloComun.ExtraeCampo(Row1("TipoOperacion"), "", "dd/MM/yy")
            Dim ValorOperacion As Decimal = ModuloComun.ExtraeCampo(Row1("ValorOperacion"), "", "dd/MM/yy")
            Dim PrecioCoste As Decimal
            Dim PrecioTarifa As Decimal
            Dim DSCantidad As DataSet
            Dim NewPrecio As Decimal
            ' The progress bar restarts for each detail row.
            Barra.Value = 0
            Select Case ModuloComun.ExtraeCampo(Row1("TipoTarifa"), "", "dd/MM/yy")

                ' TipoTarifa 0 bases the new price on the article's cost.
                Case 0 'Incrementar/Decrementar el precio de los artículos que no tienen un precio fijado en la tarifa destino.

                    ' Candidates are the distinct article/size/colour combinations in stock within
                    ' the choice. Combinations already flagged FijarPrecio=1 in this tariff are
                    ' excluded, so manually fixed prices survive.
                    ConsultaSQL("SELECT DISTINCT NArticulo, Talla, Color FROM StockArticulos" & _
                                " WHERE NOT EXISTS (SELECT * FROM TarifasArticulos WHERE NArticulo = StockArticulos.NArticulo" & _
                                " AND Talla = StockArticulos.Talla AND Color = StockArticulos.Color AND FijarPrecio=1 AND NTarifa = '" & TextoSQL(txtCodigo.Text) & "')" & _
                                " AND  NArticulo IN (" & SQLArticulos & ")", DS2)

                    Barra.Visible = True
                    ' Value grows by one per candidate, so it peaks at the row count and stays
                    ' below this Maximum. With zero rows the Maximum is still 1.
                    Barra.Maximum = DS2.Tables(0).Rows.Count + 1

                    Dim Row2 As DataRow

                    For Each Row2 In DS2.Tables(0).Rows

                        ' The cost used is PrecioEscandallado when it is not null, otherwise
                        ' PrecioCoste.
                        ConsultaSQL("SELECT isnull(PrecioEscandallado,PrecioCoste) AS PCoste FROM PreciosCosteArticulos" & _
                            " WHERE NArticulo='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & "'" & _
                            " AND Talla='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & "'" & _
                            " AND Color='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "'", DSCantidad)

                        ' A combination with no cost row is skipped, and its existing tariff price
                        ' is left as it was.
                        If DSCantidad.Tables(0).Rows.Count > 0 Then
                            If TipoOperacion = 0 Then
                                PrecioCoste = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("PCoste"), "", "dd/MM/yy")
                                ' Example: a cost of 20 with ValorOperacion 10 gives 22 here, 18
                                ' for a decrement, and 200 for the multiply case, which uses the
                                ' value as a plain factor.
                                NewPrecio = PrecioCoste + ((PrecioCoste * ValorOperacion) / 100)
                            ElseIf TipoOperacion = 1 Then
                                PrecioCoste = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("PCoste"), "", "dd/MM/yy")
                                NewPrecio = PrecioCoste - ((PrecioCoste * ValorOperacion) / 100)
                            ElseIf TipoOperacion = 2 Then
                                PrecioCoste = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("PCoste"), "", "dd/MM/yy")
                                NewPrecio = (PrecioCoste * ValorOperacion)
                            End If

                            ' Deleting and then inserting replaces any existing price for this
                            ' tariff/article/size/colour with the new one.
                            EjecutaSQL("DELETE TarifasArticulos WHERE NTarifa='" & TextoSQL(txtCodigo.Text) & _
                                "' AND NArticulo='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & _
                                "' AND Talla='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & _
                                "' AND Color='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "'", True, Nothing, Nothing)

                            ' Converting NewPrecio to text can use a comma as the decimal
                            ' separator under the current culture, so commas become dots for the
                            ' SQL literal. Example: "22,5" becomes "22.5".
                            EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa,NArticulo,Talla,Color,Precio) VALUES ( '" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "','" & Replace(NewPrecio, ",", ".") & "')", True, Nothing, Nothing)

                        End If

                        Barra.Value = Barra.Value + 1
                        ' Lets the form repaint the progress bar during long runs.
                        Application.DoEvents()
                    Next

                ' Any other TipoTarifa is itself the code of the source tariff whose prices are
                ' taken as the base.
                Case Else

                    ConsultaSQL("SELECT DISTINCT NArticulo, Talla, Color FROM StockArticulos" & _
                                " WHERE NOT EXISTS (SELECT * FROM TarifasArticulos WHERE NArticulo = StockArticulos.NArticulo" & _
                                " AND Talla = StockArticulos.Talla AND Color = StockArticulos.Color AND FijarPrecio=1 AND NTarifa = '" & TextoSQL(txtCodigo.Text) & "')" & _
                                " AND  NArticulo IN (" & SQLArticulos & ")", DS2)

                    Barra.Visible = True
                    Barra.Maximum = DS2.Tables(0).Rows.Count + 1

                    Dim Row2 As DataRow

                    For Each Row2 In DS2.Tables(0).Rows
                        ' Looks up the source tariff's price for the same article, size and
                        ' colour.
                        ConsultaSQL("SELECT * FROM TarifasArticulos" & _
                                     " WHERE NTarifa='" & TextoSQL(ModuloComun.ExtraeCampo(Row1("TipoTarifa"), "", "dd/MM/yy")) & "'" & _
                                     " AND NArticulo='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & "'" & _
                                     " AND Talla='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & "'" & _
                                     " AND Color='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "'", DSCantidad)

                        ' Combinations without a price in the source tariff are skipped.
                        If DSCantidad.Tables(0).Rows.Count > 0 Then
                            If TipoOperacion = 0 Then
                                PrecioTarifa = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("Precio"), "", "dd/MM/yy")
                                NewPrecio = PrecioTarifa + ((PrecioTarifa * ValorOperacion) / 100)
                            ElseIf TipoOperacion = 1 Then
                                PrecioTarifa = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("Precio"), "", "dd/MM/yy")
                                NewPrecio = PrecioTarifa - ((PrecioTarifa * ValorOperacion) / 100)
                            ElseIf TipoOperacion = 2 Then
                                PrecioTarifa = ModuloComun.ExtraeCampo(DSCantidad.Tables(0).Rows(0)("Precio"), "", "dd/MM/yy")
                                ' Example: a source price of 30 with ValorOperacion 1.5 gives 45.
                                ' Percent operations of 10 give 33 and 27.
                                NewPrecio = (PrecioTarifa * ValorOperacion)
                            End If

                            EjecutaSQL("DELETE TarifasArticulos WHERE NTarifa='" & TextoSQL(txtCodigo.Text) & _
                                "' AND NArticulo='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & _
                                "' AND Talla='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & _
                                "' AND Color='" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "'", True, Nothing, Nothing)

                            EjecutaSQL("INSERT INTO TarifasArticulos (NTarifa,NArticulo,Talla,Color,Precio) VALUES ( '" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("NArticulo"), "", "dd/MM/yy")) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Talla"), "", "dd/MM/yy")) & "','" & TextoSQL(ModuloComun.ExtraeCampo(Row2("Color"), "", "dd/MM/yy")) & "','" & Replace(NewPrecio, ",", ".") & "')", True, Nothing, Nothing)

                        End If

                        Barra.Value = Barra.Value + 1
                        Application.DoEvents()
                    Next
            End Select
        Next

        ' Reached only when every detail row has been processed.
        Barra.Visible = False
        btnAplicarOperaciones.Enabled = True
        MsgBox("Operaciones realizadas correctamente", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil. Concatenating with "" first turns Nothing into an empty string.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        Return Replace("" & Valor, "'", "''")
    End Function


End Class
