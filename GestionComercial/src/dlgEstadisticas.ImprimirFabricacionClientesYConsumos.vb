' Builds three printed reports and shows each in a dlgImprimir preview owned by this form.
' ImprimirFabricacion queries manufacturing totals per article through ConsultaSQL. The other two
' methods copy what the form's lists and total labels already show, so those must be filled first.
' Each method puts a header row and detail rows into a typed dataset (DataSetImp or datosImp2),
' sets it as the data source of a report object, and gives that report to the dialog's Impresora
' viewer. The viewer is then refreshed and the dialog shown modally. The methods share nothing but
' the form's controls.
Imports System.Data

Partial Public Class dlgEstadisticas
        Inherits System.Windows.Forms.Form

    Friend WithEvents cbTallasFab As System.Windows.Forms.ComboBox
    Friend WithEvents txtArticuloFab As System.Windows.Forms.TextBox
    Friend WithEvents chNombreFab As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesdeFab As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHastaFab As System.Windows.Forms.DateTimePicker
    Friend WithEvents chTallasColoresFab As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaFab As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The filters are built as fragments that start with AND and are appended after "WHERE 1=1",
    ''' so any mix of them can be on or off. The tallas/colores check picks the grouping level and
    ''' the report class. When the query returns no rows, no dialog is opened.
    ''' </summary>
    Private Sub ImprimirFabricacion()
        Dim dsImp As New DataSet, ds As New DataSet
        Dim CondicionFechaFab, CondicionNombreArticuloFab, CondicionColorFab, CondicionTallaFab As String
        Dim DescripcionFecha As String

        If chNombreFab.Checked And txtArticuloFab.Text <> "" Then
            ' The CI_AI collation makes the LIKE match ignore case and accents, and the %...%
            ' pattern matches anywhere in the name. Single quotes are doubled, so O'Neil becomes
            ' O''Neil inside the SQL literal.
            CondicionNombreArticuloFab = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtArticuloFab.Text, "'", "''") & "%'"
        Else
            CondicionNombreArticuloFab = ""
        End If

        If cbColoresFab.SelectedIndex > 0 Then
            ' Index 0 means no filter. Each entry must contain a hyphen, and the text after the
            ' first hyphen, trimmed, is compared. An entry without a hyphen makes
            ' Split(...)(1) throw.
            CondicionColorFab = " AND ArticulosOrdenes.Color='" & cbColoresFab.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else : CondicionColorFab = ""
        End If
        ' This follows the same rule as the colour combo: an entry "3 - XL" filters on Talla='XL'.
        If cbTallasFab.SelectedIndex > 0 Then
            CondicionTallaFab = " AND ArticulosOrdenes.Talla='" & cbTallasFab.Text.Split(New Char() {"-"c}, 2)(1).Trim.Replace("'", "''") & "' "
        Else : CondicionTallaFab = ""
        End If
        ' BETWEEN includes both ends. When the box is unchecked, CondicionFechaFab is never
        ' assigned and stays Nothing, which the & operator joins as an empty string.
        If chFechaFab.Checked Then
            CondicionFechaFab = " AND Ordenes.FechaCreacion BETWEEN '" & Format(dtDesdeFab.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaFab.Value, "dd/MM/yyyy") & "' "
            DescripcionFecha = "Fabricación de artículos entre " & Format(dtDesdeFab.Value, "dd/MM/yyyy") & " y " & Format(dtHastaFab.Value, "dd/MM/yyyy")
        Else
            DescripcionFecha = "Fabricación de artículos"
        End If
        ' Both totals start at 0 and sum every returned row, for the header row of the report.
        Dim CantFabricada, CantFabricar As Double
        If chTallasColoresFab.Checked = False Then
            ' The query returns one row per article. ISNULL turns an all-NULL sum into 0, and rows
            ' are ordered by article number.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia, Articulos.NArticulo, ISNULL(SUM(ArticulosOrdenes.CantidadFabricada), 0) AS CantidadFabricada, ISNULL(SUM(ArticulosOrdenes.CantidadFabricar), 0)  AS CantidadFabricar  FROM ArticulosOrdenes INNER JOIN  Ordenes ON ArticulosOrdenes.Norden = Ordenes.Norden INNER JOIN  Articulos ON ArticulosOrdenes.NArticulo = Articulos.NArticulo  WHERE   1=1 " & CondicionFechaFab & CondicionNombreArticuloFab & CondicionColorFab & CondicionTallaFab & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia Order By NArticulo", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim result As New DataSetImp
                For Each fila As DataRow In ds.Tables(0).Rows
                    ' ExtraeCampo gets a fallback argument, "" for text and 0 for quantities. The
                    ' quantities are formatted with digit grouping and two decimals, so 1234.5
                    ' prints as 1,234.50 under an English culture. The trailing empty strings,
                    ' False and 0 fill the remaining Listado columns.
                    result.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(fila("Referencia"), "", "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(fila("CantidadFabricada"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(fila("CantidadFabricar"), 0, "dd/MM/yy"), "#,##0.00"), "", "", "", "", "", "", "", "", "", False, 0)
                    CantFabricada += ExtraeCampo(fila("CantidadFabricada"), 0, "dd/MM/yy")
                    CantFabricar += ExtraeCampo(fila("CantidadFabricar"), 0, "dd/MM/yy")
                Next
                ' The header row holds the date description, the total manufactured and the total
                ' still to manufacture, in that order.
                result.CondicionesListado.AddCondicionesListadoRow(DescripcionFecha, Format(CantFabricada, "#,##0.00"), Format(CantFabricar, "#,##0.00"), "", "")
                Dim dialogo As New dlgImprimir
                dialogo.Owner = Me
                Dim listado As New listadoFacturacionArticulo
                listado.SetDataSource(result)
                dialogo.Impresora.ReportSource = listado
                ' The viewer is refreshed after ReportSource is set, so the preview renders the
                ' data just bound.
                dialogo.Impresora.Refresh()
                dialogo.ShowDialog()
            End If

        Else
            ' The query also groups by Talla and Color, giving one row per article, size and
            ' colour combination. The conditions are appended in a different order, which does not
            ' change the result of the AND chain.
            ConsultaSQL(" SELECT     Articulos.Nombre, Articulos.Referencia,ArticulosOrdenes.Talla,ArticulosOrdenes.Color, Articulos.NArticulo, ISNULL(SUM(ArticulosOrdenes.CantidadFabricada), 0) AS CantidadFabricada, ISNULL(SUM(ArticulosOrdenes.CantidadFabricar), 0)  AS CantidadFabricar  FROM ArticulosOrdenes INNER JOIN  Ordenes ON ArticulosOrdenes.Norden = Ordenes.Norden INNER JOIN  Articulos ON ArticulosOrdenes.NArticulo = Articulos.NArticulo   WHERE  1=1 " & CondicionNombreArticuloFab & CondicionColorFab & CondicionTallaFab & CondicionFechaFab & " GROUP BY Articulos.NArticulo, Articulos.Nombre, Articulos.Referencia,ArticulosOrdenes.Talla,ArticulosOrdenes.Color Order By NArticulo", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim result As New DataSetImp
                For Each fila As DataRow In ds.Tables(0).Rows
                    ' This matches the other branch, except that size and colour fill the sixth
                    ' and seventh columns that the other branch leaves empty.
                    result.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(fila("Referencia"), "", "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), Format(ExtraeCampo(fila("CantidadFabricada"), 0, "dd/MM/yy"), "#,##0.00"), Format(ExtraeCampo(fila("CantidadFabricar"), 0, "dd/MM/yy"), "#,##0.00"), ExtraeCampo(fila("Talla"), "", "dd/MM/yy"), ExtraeCampo(fila("Color"), "", "dd/MM/yy"), "", "", "", "", "", "", "", False, 0)
                    CantFabricada += ExtraeCampo(fila("CantidadFabricada"), 0, "dd/MM/yy")
                    CantFabricar += ExtraeCampo(fila("CantidadFabricar"), 0, "dd/MM/yy")
                Next
                result.CondicionesListado.AddCondicionesListadoRow(DescripcionFecha, Format(CantFabricada, "#,##0.00"), Format(CantFabricar, "#,##0.00"), "", "")
                Dim dialogo As New dlgImprimir
                dialogo.Owner = Me
                Dim listado As New listadoFacturasTallaColor
                listado.SetDataSource(result)
                dialogo.Impresora.ReportSource = listado
                dialogo.Impresora.Refresh()
                dialogo.ShowDialog()
            End If


        End If
    
    End Sub

    ''' <summary>
    ''' No database query runs here. The report is built from the rows shown in Tabla3 and the
    ''' totals in lbTotalBase, lbTotalIva and lbTotalFactura. The subtitle lines are separated by
    ''' vbCrLf.
    ''' </summary>
    Private Sub ImprimirFacturacionMensualCli()
        Dim result As New datosImp2

        Dim TituloListado As String


        Dim SubTitulo As String
        SubTitulo = "Facturacion de  " & TextoMes(udMes2.Value) & " de " & udAño2.Value & vbCrLf
        Dim CliPais As String
        Dim Tiporesultados As String

        If chCliente2.Checked Then SubTitulo = SubTitulo & "Cliente: " & txtNombre2.Text & vbCrLf
        If chRepresentante2.Checked Then SubTitulo = SubTitulo & "Facturas del representante " & txtRepresentante2.Text & vbCrLf
        If chSubagente.Checked Then SubTitulo = SubTitulo & "Facturas del subagente " & txtSubagente.Text & vbCrLf
        ' Only the values 0, 1 and 2 of tipo set the headings. Any other value leaves both
        ' Tiporesultados and TituloListado as Nothing.
        Select Case tipo
            Case 0
                Tiporesultados = "LISTADO DE FACTURACION MENSUAL A CLIENTES"
                TituloListado = NombreEmpresa
            Case 1
                Tiporesultados = "LISTADO DE FACTURACION MENSUAL A CLIENTE (NOTA)"
                TituloListado = NombreEmpresa
            Case 2
                Tiporesultados = "LISTADO DE FACTURACION MENSUAL A CLIENTE (OF. y NOTA)"
                TituloListado = NombreEmpresa
        End Select
        If chPoblacion2.Checked Then
            ' A fixed number of trailing characters is cut from each combo text: 4 for the
            ' country, 5 for the province and 8 for the town. A country text of 12 characters
            ' keeps its first 8. If only a province is chosen, CliPais starts with " Provincia"
            ' because the Nothing value joins as empty.
            If cbPais2.SelectedIndex > 0 Then CliPais = "Pais " & Microsoft.VisualBasic.Left(cbPais2.Text, cbPais2.Text.Length - 4)
            If cbProvincia2.SelectedIndex > 0 Then CliPais = CliPais & " Provincia " & Microsoft.VisualBasic.Left(cbProvincia2.Text, cbProvincia2.Text.Length - 5)
            If cbPoblacion2.SelectedIndex > 0 Then CliPais = CliPais & " Poblacion " & Microsoft.VisualBasic.Left(cbPoblacion2.Text, cbPoblacion2.Text.Length - 8)
        Else : CliPais = ""
        End If

        SubTitulo = SubTitulo & CliPais
     
        For Each linea As ListViewItem In Tabla3.Items
            ' The first Lineas column stays empty. The item text and sub-items 1 to 3 fill the
            ' next four, so every row of Tabla3 needs at least four sub-items.
            result.Lineas.AddLineasRow("", linea.Text, linea.SubItems(1).Text, linea.SubItems(2).Text, linea.SubItems(3).Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        Next

        ' The header carries the subtitle, the result type, the title and the three total labels.
        ' All other columns are empty.
        result.Cabecera.AddCabeceraRow(SubTitulo, Tiporesultados, TituloListado, lbTotalBase.Text, lbTotalIva.Text, lbTotalFactura.Text, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
        Dim dialogo As New dlgImprimir
        Dim listado As New listadoFacturacionMensualCli
        dialogo.Owner = Me
        listado.SetDataSource(result)
        dialogo.Impresora.ReportSource = listado
        dialogo.Impresora.Refresh()
        dialogo.ShowDialog()
    End Sub

   
    ''' <summary>
    ''' The filter description is accumulated in cadena, one line per active filter. cadena starts
    ''' as Nothing, which the &amp; operator joins as an empty string. The trailing characters cut
    ''' from the location combos are 5, 4 and 7 here, not the counts used in
    ''' ImprimirFacturacionMensualCli.
    ''' </summary>
    Private Sub ImprimirConsumosArticulos()
        Dim cadena As String
        If CheckBox2.Checked Then cadena = cadena & "Cliente :" & txtNombre.Text & vbCrLf
        If chPoblacion.Checked Then
            If cbPais.SelectedIndex > 0 Then cadena = cadena & "País :" & Microsoft.VisualBasic.Left(cbPais.Text, cbPais.Text.Length - 5) & vbCrLf
            If cbProvincia.SelectedIndex > 0 Then cadena = cadena & "Provincia :" & Microsoft.VisualBasic.Left(cbProvincia.Text, cbProvincia.Text.Length - 4) & vbCrLf
            If cbPoblacion.SelectedIndex > 0 Then cadena = cadena & "Población :" & Microsoft.VisualBasic.Left(cbPoblacion.Text, cbPoblacion.Text.Length - 7) & vbCrLf
        End If
        If chRepresentante.Checked Then cadena = cadena & "Representante :" & txtRepresentante.Text & vbCrLf
        If chNombreArt.Checked And txtNombreArt.Text <> "" Then
            cadena = cadena & "Articulo " & txtNombreArt.Text & vbCrLf
        End If

        If chFechaInicio.Checked Then
            cadena = cadena & "Entre el " & Format(dtDesde2.Value, "dd/MM/yyyy") & " y el " & Format(dtHasta2.Value, "dd/MM/yyyy")
        End If

        Dim result As New DataSetImp


        ' The fifth field becomes "/Cliente" only when chDetalleCliente is checked. lbTotal
        ' supplies the printed total.
        result.CondicionesListado.AddCondicionesListadoRow("LISTADO DE CONSUMOS", cadena, lbTotal.Text, "", IIf(chDetalleCliente.Checked, "/Cliente", ""))
        For Each elemento As ListViewItem In lstConsumos.Items
            ' The flag is True only for rows whose fifth column is empty while the second is
            ' filled. IIf evaluates both of its branches, which has no side effect here.
            result.Listado.AddListadoRow(elemento.SubItems(0).Text, elemento.SubItems(1).Text, elemento.SubItems(2).Text, elemento.SubItems(3).Text, elemento.SubItems(4).Text, "", "", "", "", "", "", "", "", "", IIf(elemento.SubItems(4).Text = "" And elemento.SubItems(1).Text <> "", True, False), 0)
        Next
        Dim dialogo As New dlgImprimir
        dialogo.Owner = Me
        ' Both report classes take the same dataset. moduloSinTallaColor only decides which one
        ' the dialog shows.
        If moduloSinTallaColor = False Then

            Dim listado As New informeConsumos
            listado.SetDataSource(result)
            dialogo.Impresora.ReportSource = listado
            dialogo.Impresora.Refresh()
            dialogo.ShowDialog()
        Else
            Dim listado2 As New informeConsumos2
            listado2.SetDataSource(result)
            dialogo.Impresora.ReportSource = listado2
            dialogo.Impresora.Refresh()
            dialogo.ShowDialog()
        End If
    End Sub

End Class
