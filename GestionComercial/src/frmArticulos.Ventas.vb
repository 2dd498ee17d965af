' Handles the article form's family selection, warehouse filter, export and import launches, and
' the sales listing for the current article. Picking a family resets the subfamily and may rebuild
' the automatic article reference. Rebuilding the warehouse combo can trigger a reload of the
' stock-combination table through its selection handler. Button1 builds optional SQL filters from
' the checkboxes, combos and date pickers, and chTallasColores2 sets both the query's grouping and
' whether columns 3 and 4 of TablaArt2 show.
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Text.Encoding
Imports iTextSharp
Imports iTextSharp.text
Imports ClasesCorreo.Correo
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing


Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form


#Region "Declaraciones"

    ''' <summary>
    ''' Set to False at the start of CargarComboAlmacenes and back to True once the combo is filled
    ''' and an entry is selected.
    ''' </summary>
    Public cargado As Boolean
    Private tipo As Integer


#End Region

#Region "Combos"

    ''' <summary>
    ''' Opens the family dialog and, only if it ends with Ok, copies the family number into the
    ''' label's Tag and its reference and name into the labels.
    ''' </summary>
    Private Sub btnFamilias_Click(sender As Object, e As EventArgs) Handles btnFamilias.Click
        Dim dlg As New dlgFamilias
        Dim ref As String
        dlg.Origen = True
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            lbRefFamilia.Tag = dlg.NFamilia
            lbRefFamilia.Text = dlg.Referencia
            lbFamilia.Text = dlg.Nombre
            ' The subfamily is cleared so no subfamily from the previous family stays selected,
            ' and so its empty reference goes into the rebuilt article reference.
            lbRefSubFamilia.Tag = ""
            lbRefSubFamilia.Text = ""
            lbSubFamilia.Text = ""
            'Referencia
            If clsDatosArticulo.ComprobarComposicionReferenciaArticuloAutomatica(0) Then
                ' Only when the check with argument 0 passes, the reference is rebuilt from the
                ' code box plus the category, family, subfamily, brand, season and quality
                ' reference labels.
                ref = clsDatosArticulo.GenerarReferenciaArticuloAutomatica(txtCodigo.Text, lbRefCategoria.Text, lbRefFamilia.Text, lbRefSubFamilia.Text, lbRefMarca.Text, lbRefTemporada.Text, lbRefCalidad.Text)
                ' An empty generated reference leaves the current one untouched.
                If ref <> "" Then
                    ' When Modificado is True and the reference would change, the user must
                    ' confirm. When Modificado is False, the reference is overwritten silently.
                    ' When Modificado is True and the two references already match, nothing
                    ' happens.
                    If txtReferencia.Text <> ref And Modificado Then
                        If MsgBox("Atención: Se va a cambiar la referencia actual del artículo por haber cambiado algún parámetro vinculado al cálculo de la referencia, ¿Desea realmente cambiarla?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            txtReferencia.Text = ref
                        End If
                    ElseIf Not Modificado Then
                        txtReferencia.Text = ref
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub CargarComboAlmacenes()
        cargado = False
        Dim NAlm As String
        Dim Resultados As DataSet = New DataSet()
        ConsultaSQL("SELECT NAlmacen, Nombre FROM  Almacenes Order By NAlmacen", Resultados)
        cbAlmacen.Items.Clear()
        cbAlmacen.Items.Add(" - Todos - ")
        For Each Fila As DataRow In Resultados.Tables(0).Rows
            NAlm = ExtraeCampo(Fila.Item("NAlmacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy")
            cbAlmacen.Items.Add(NAlm)
        Next
        If cbAlmacen.Items.Count > 2 Or cbAlmacen.Items.Count = 1 Then
            cbAlmacen.SelectedIndex = 0
        ElseIf cbAlmacen.Items.Count = 2 Then
            cbAlmacen.SelectedIndex = 1
        End If
        cargado = True
    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        ' Without a numeric Tag in the code box, a selection change does not regenerate the stock
        ' table.
        If IsNumeric(txtCodigo.Tag) Then
            GeneraTablaCombinacionesStock()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Asks for confirmation, then lets dlgTipoEnvioTPV (tipo 0) choose the cost tariff, which is
    ''' handed to the progress dialog only if that dialog returns ok.
    ''' </summary>
    Private Sub btnExportar_Click(sender As Object, e As EventArgs) Handles btnExportar.Click

        Dim dlg As dlgTipoEnvioTPV
        Dim dlg2 As dlgBarraProg

        If MsgBox("Se van a exportar los articulo al tpv, se borrarán todos los existentes. ¿Desea continuar?", vbYesNo) = vbNo Then
            Exit Sub
        End If

        dlg = New dlgTipoEnvioTPV
        dlg.Owner = Me
        dlg.tipo = 0
        dlg.ShowDialog()
        If dlg.ok Then
            dlg2 = New dlgBarraProg
            dlg2.tipoEnvio = 0
            dlg2.tipo = 0
            dlg2.Owner = Me
            dlg2.NTarifaCostes = dlg.NTarifaCostes
            dlg2.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Passes the file chosen in Abrir to the progress dialog with tipo 4; a cancelled file dialog
    ''' does nothing.
    ''' </summary>
    Private Sub btnImpCBarras_Click(sender As Object, e As EventArgs) Handles btnImpCBarras.Click
        If Abrir.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ruta As String
            Dim dlg As dlgBarraProg

            ruta = Abrir.FileName

            dlg = New dlgBarraProg
            dlg.Owner = Me
            dlg.tipo = 4
            dlg.ruta = ruta
            dlg.ShowDialog()
        End If
    End Sub


    Private Sub chFecha_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha.CheckedChanged

        ' The date pickers and their labels are shown only while the filter is checked.
        If chFecha.Checked Then
            Label43.Visible = True
            Label42.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label43.Visible = False
            Label42.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If

    End Sub

    Private Sub chFecha2_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha2.CheckedChanged

        ' Button1 applies dtDesde2 and dtHasta2 only while this box is checked, so hidden pickers
        ' never filter.
        If chFecha2.Checked Then
            Label28.Visible = True
            Label27.Visible = True
            dtDesde2.Visible = True
            dtHasta2.Visible = True
        Else
            Label28.Visible = False
            Label27.Visible = False
            dtDesde2.Visible = False
            dtHasta2.Visible = False
        End If

    End Sub

    Private Sub chTallasColores_CheckedChanged(sender As Object, e As EventArgs) Handles chTallasColores.CheckedChanged
        ' A width of 0 hides columns 3 and 4 without removing them, so subitem positions stay the
        ' same whether they are shown or not.
        If chTallasColores.Checked Then
            TablaArt.Columns(3).Width = 80
            TablaArt.Columns(4).Width = 80
        Else
            TablaArt.Columns(3).Width = 0
            TablaArt.Columns(4).Width = 0
        End If
    End Sub

    Private Sub chTallasColores2_CheckedChanged(sender As Object, e As EventArgs) Handles chTallasColores2.CheckedChanged
        ' Button1 fills columns 3 and 4 of TablaArt2 with size and colour in both modes, leaving
        ' them empty when grouping ignores them.
        If chTallasColores2.Checked Then
            TablaArt2.Columns(3).Width = 80
            TablaArt2.Columns(4).Width = 80
        Else
            TablaArt2.Columns(3).Width = 0
            TablaArt2.Columns(4).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Lists delivery-note lines of the current article with quantity, price and amount, then
    ''' totals quantity and amount below the list.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Resultados As DataSet = New DataSet()
        Dim WCliente As String
        Dim WFecha As String
        Dim WArt As String
        Dim WColor As String
        Dim WTalla As String
        Dim SumImp As Double
        Dim SumCant As Double

        ' The article filter is always applied; the other fragments are empty strings when their
        ' filter is off, appended after the fixed WHERE 1=1.
        WArt = " AND Articulos.NArticulo='" & TextoNumerico(lbNArticulo.Text, "0", -1, False) & "'"

        ' Index 0 of the size and colour combos counts as no filter. Single quotes are doubled so
        ' the text stays inside the SQL literal.
        If cbColores2.SelectedIndex > 0 Then
            WColor = " AND DetalleAlbaran.Color='" & Replace(cbColores2.Text, "'", "''") & "' "
        Else
            WColor = ""
        End If

        If cbTallas2.SelectedIndex > 0 Then
            WTalla = " AND DetalleAlbaran.Talla='" & Replace(cbTallas2.Text, "'", "''") & "' "
        Else
            WTalla = ""
        End If

        If chCliente.Checked Then
            ' The CI_AI collation makes the partial customer-name match ignore case and accents,
            ' so "jose" matches "José".
            WCliente = " AND Albaranes.Cliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            WCliente = ""
        End If

        If chFecha2.Checked Then
            ' BETWEEN includes both ends. When the box is unchecked WFecha stays Nothing, which
            ' concatenates as an empty string.
            WFecha = " AND Albaranes.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
        End If

        TablaArt2.Items.Clear()
        If chTallasColores2.Checked Then
            ' Grouping by note, date, customer, size, colour and price gives one row per
            ' combination, with quantities and amounts summed inside each group.
            ConsultaSQL(" SELECT Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha, " _
                        & " DetalleAlbaran.Talla,DetalleAlbaran.Color, " _
                        & " ISNULL(SUM(DetalleAlbaran.Importe), 0) AS Imp,isNUll(DetalleAlbaran.Precio,0) AS Pre, " _
                         & " ISNULL(SUM(DetalleAlbaran.Cantidad), 0)  AS Cant " _
                         & " FROM DetalleAlbaran INNER JOIN  Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran INNER JOIN " _
                         & " Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo   INNER JOIN " _
                         & " Clientes ON Albaranes.NCliente = Clientes.NCliente " _
                         & " WHERE  1=1  " & WArt & WColor & WTalla & WCliente & WFecha _
                         & " GROUP BY Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha,DetalleAlbaran.Talla,DetalleAlbaran.Color,DetalleAlbaran.PRecio" _
                         & " Order By Albaranes.NAlbaran DESC", Resultados)
            If Resultados.Tables(0).Rows.Count > 0 Then
                Dim ImpresionLibre As New DataSetImp
                For Each Fila As DataRow In Resultados.Tables(0).Rows
                    ' Columns in order: note number, date, customer, size, colour, quantity,
                    ' price, amount, then the note number again as the last subitem.
                    TablaArt2.Items.Add(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Talla"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Color"), "", "dd/MM/yy"))
                    ' Numbers are shown with two decimals and grouping, for example 1234.5 as
                    ' "1,234.50" under the current culture's separators.
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy"))
                    ' Totals add the raw values, not the formatted text.
                    SumCant += ExtraeCampo(Fila.Item("Cant"), 0, "dd/MM/yy")
                    SumImp += ExtraeCampo(Fila.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        Else
            ' Without size and colour in the grouping, lines of one note at the same price merge
            ' whatever their size or colour.
            ConsultaSQL(" SELECT Clientes.Nombre,Albaranes.Nalbaran,Albaranes.Fecha, " _
                        & " ISNULL(SUM(DetalleAlbaran.Importe), 0) AS Imp,isNUll(DetalleAlbaran.Precio,0) AS Pre," _
                         & " ISNULL(SUM(DetalleAlbaran.Cantidad), 0)  AS Cant " _
                         & " FROM DetalleAlbaran INNER JOIN Albaranes ON DetalleAlbaran.NAlbaran = Albaranes.NAlbaran INNER JOIN " _
                         & " Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo  INNER JOIN " _
                         & " Clientes ON Albaranes.NCliente = Clientes.NCliente " _
                         & " WHERE 1=1 " & WFecha & WArt & WColor & WTalla & WCliente _
                         & " GROUP BY Clientes.Nombre,Albaranes.Fecha,Albaranes.Nalbaran,DetalleAlbaran.Precio" _
                         & " Order By Albaranes.NAlbaran DESC", Resultados)
            If Resultados.Tables(0).Rows.Count > 0 Then
                Dim ImpresionLibre As New DataSetImp
                For Each Fila As DataRow In Resultados.Tables(0).Rows
                    TablaArt2.Items.Add(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Fecha"), "", "dd/MM/yy"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy"))
                    ' Empty size and colour subitems keep quantity, price and amount in the same
                    ' columns as in the detailed mode.
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add("")
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add("")
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Pre"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Fila.Item("Imp"), 0, "dd/MM/yy"), "#,##0.00"))
                    TablaArt2.Items(TablaArt2.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila.Item("NAlbaran"), "", "dd/MM/yy"))
                    SumCant += ExtraeCampo(Fila.Item("Cant"), 0, "dd/MM/yy")
                    SumImp += ExtraeCampo(Fila.Item("Imp"), 0, "dd/MM/yy")
                Next
            End If
        End If
        ' With no rows both totals show "0.00", since the sums start at zero.
        lbTotalCant2.Text = Format(SumCant, "#,##0.00")
        lbTotalImp2.Text = Format(SumImp, "#,##0.00")


    End Sub

End Class
