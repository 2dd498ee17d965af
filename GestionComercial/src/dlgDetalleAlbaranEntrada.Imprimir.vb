' Prints an incoming delivery note and keeps the note form's supplier fields and amounts up to
' date. For printing, the button handler asks the print-type dialog for a design and a valued
' flag, then the shared Imprimir reads the header and detail rows into a DataSetImp, picks a
' report layout, binds it and previews or prints it. Typing a supplier code, picking one in the
' search dialog, or picking one in the supplier form all end in CargarDatosProveedor.
' CalculaImporte rewrites each grid row's amount, then runs CalcularImporte and then
' CalcularTotal, which reads the label values.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The note number is the series text joined directly to the code label, and this path always
    ''' opens a preview; nothing happens unless the dialog reports ok.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim f As New dlgTipoImpresion
        f.Owner = Me
        f.valorado = chValorado.Checked
        f.ShowDialog()
        If f.ok Then
            Imprimir(cbSerie.Text & lbCodigo.Text, True, False, f.NDiseño, f.valorado)
        End If
    End Sub

    ''' <summary>
    ''' Being Shared, it can print any note by number without an open form; with only the number
    ''' given it sends one copy straight to the printer with the built-in layout.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NAlbaranImprimir As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal NDiseño As String = "", Optional ByVal Valorado As Boolean = False)
        Dim Listado As Object
        Dim DatosImp As New DataSetImp
        Dim Ds As New DataSet
        Dim Ds2 As New DataSet
        ' Company data goes into the same DatosImp before the note rows, so the report gets the
        ' company, header and detail tables from one dataset.
        Call CargarDatosEmpresa(DatosImp, False, System.Drawing.RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ' TotalDto is Total times DtoPPago over 100, with a null discount counted as 0: Total 200
        ' with DtoPPago 5 gives 10. The inner join means a note whose supplier row is missing
        ' returns nothing and ends in the not-found message. The left joins keep the note when its
        ' retention, VAT or payment type has no match. Single quotes in the number are doubled.
        ConsultaSQL("SELECT AlbaranesEntrada.*,(AlbaranesEntrada.Total*isNull(AlbaranesEntrada.DtoPPago,0)/100) As TotalDto,TiposRetencion.Valor AS ValorRetenc, " & _
                    " TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec, Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal, " & _
                    " Proveedores.Poblacion,Proveedores.Provincia,Proveedores.Pais,FormasPago.Descripcion As FormaPago,Proveedores.Telefono,Proveedores.Fax,Proveedores.web" & _
                    " FROM " & _
                    " Proveedores INNER JOIN " & _
                    " AlbaranesEntrada ON " & _
                    " Proveedores.NProveedor = AlbaranesEntrada.NProveedor LEFT OUTER JOIN " & _
                    " TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " & _
                    " TiposIVA ON AlbaranesEntrada.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN " & _
                    " FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago " & _
                    " WHERE AlbaranesEntrada.Nalbaran='" & Replace(NAlbaranImprimir, "'", "''") & "'", Ds)
        ' Only the first returned row feeds the header.
        If Ds.Tables(0).Rows.Count > 0 Then
            Dim Cpostal, Poblacion, Pais, Provincia, Nombre As String
            Poblacion = ExtraeCampo(Ds.Tables(0).Rows(0)!Poblacion, "", "dd/MM/yy")
            Provincia = ExtraeCampo(Ds.Tables(0).Rows(0)!Provincia, "", "dd/MM/yy")
            Pais = ExtraeCampo(Ds.Tables(0).Rows(0)!Pais, "", "dd/MM/yy")
            Cpostal = ExtraeCampo(Ds.Tables(0).Rows(0)!CPostal, "", "dd/MM/yy")
            ' Builds a five-line address block: name, address, "CPostal - Poblacion", province and
            ' country.
            Nombre = ExtraeCampo(Ds.Tables(0).Rows(0)!Proveedor, "", "dd/MM/yy") & vbCrLf & ExtraeCampo(Ds.Tables(0).Rows(0)!Direccion, "", "dd/MM/yy") & vbCrLf & Cpostal & " - " & Poblacion & vbCrLf & Provincia & vbCrLf & Pais
            ' Adds exactly one header row. Missing values fall back to Now for the date, "Contado"
            ' for the payment method and 0 for amounts. VAT, retention and surcharge figures are
            ' formatted with two decimals, and the discount total uses the sales decimals setting.
            DatosImp.Factura.AddFacturaRow(NAlbaranImprimir, ExtraeCampo(Ds.Tables(0).Rows(0)!NProveedor, "", "dd/MM/yy"), Nombre, ExtraeCampo(Ds.Tables(0).Rows(0)!CIF, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Direccion, "", "dd/MM/yy"), "", ExtraeCampo(Ds.Tables(0).Rows(0)!CPostal, "", "dd/MM/yy") + "  " + ExtraeCampo(Ds.Tables(0).Rows(0)!Poblacion, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Provincia, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Pais, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Fecha, Now, "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!BaseImponible, 0, "dd/MM/yy"), Format(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)!ValorI, 0, "dd/MM/yy")), "0.00"), ExtraeCampo(Ds.Tables(0).Rows(0)!ImporteIva, 0, "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Total, 0, "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!FormaPago, "Contado", "dd/MM/yy"), "", "", "", "", "", "", ExtraeCampo(Ds.Tables(0).Rows(0)!Observaciones, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!DtoPPago, 0, "dd/MM/yy"), Format(ExtraeCampo(Ds.Tables(0).Rows(0)!TotalDto, 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta), "", "", Format(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)!ValorRetenc, 0, "dd/MM/yy")), "0.00"), Format(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)!ImporteRetencion, 0, "dd/MM/yy")), "0.00"), Format(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)!ImporteRecargo, 0, "dd/MM/yy")), "0.00"), Format(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0)!ValorRec, 0, "dd/MM/yy")), "0.00"), "", "ALBARAN DE ENTRADA", "", "", "", "€", Now, "", "", Now, ExtraeCampo(Ds.Tables(0).Rows(0)!AlbaranProveedor, "", "dd/MM/yy"), "", ExtraeCampo(Ds.Tables(0).Rows(0)!NOrden, "", "dd/MM/yy"), "", ExtraeCampo(Ds.Tables(0).Rows(0)!NProceso, "", "dd/MM/yy"), "", ExtraeCampo(Ds.Tables(0).Rows(0)!Telefono, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!Fax, "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0)!web, "", "dd/MM/yy"))
            ' Gives each detail row a sequence number starting at 0.
            Dim Num As Long = 0
            ' Ordering by NConcepto makes the printed lines follow concept order.
            ConsultaSQL("SELECT * FROM DetalleAlbaranEntrada WHERE NAlbaran='" & Replace(NAlbaranImprimir, "'", "''") & "' Order By NConcepto", Ds2)
            Dim CTalla, CColor As String
            For Each Fila As DataRow In Ds2.Tables(0).Rows
                ' The "NINGUNA" size and "NINGUNO" colour values print as blanks.
                CTalla = IIf(ExtraeCampo(Fila!Talla, "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(Fila!Talla, "", "dd/MM/yy"))
                CColor = IIf(ExtraeCampo(Fila!Color, "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(Fila!Color, "", "dd/MM/yy"))
                ' A null price or amount prints as an empty cell rather than 0, and present values
                ' use the purchase decimals setting.
                DatosImp.DetalleAlbEntrada.AddDetalleAlbEntradaRow(Num, ExtraeCampo(Fila!Cantidad, "", "dd/MM/yy"), ExtraeCampo(Fila!Concepto, "", "dd/MM/yy"), "", CColor, CTalla, IIf(IsDBNull(Fila!Precio), "", Format(ExtraeCampo(Fila!Precio, 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), ExtraeCampo(Fila!Dto, "", "dd/MM/yy"), IIf(IsDBNull(Fila!Importe), "", Format(ExtraeCampo(Fila!Importe, 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), "", ExtraeCampo(Fila!Referencia, "", "dd/MM/yy"), "", "", ExtraeCampo(Fila!NMedida, "", "dd/MM/yy"), "", "", "", "", "", "", "")
                Num = Num + 1
            Next
            ' A design number that parses to a value above 0 selects a layout stored in the
            ' database: type 22 when valued, 21 otherwise. An empty or non-numeric design uses the
            ' built-in report classes.
            If TextoNumerico(NDiseño, "0", -1, False) > 0 Then
                If Valorado Then
                    ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & Replace(NDiseño, "'", "''") & "' and NTipoDiseño='22'", Ds)
                    Dim fil As DataRow = Ds.Tables(0).Rows(0)
                    Dim ImagenBD As Byte()
                    ImagenBD = ExtraeCampo(fil!Informe, "", "dd/MM/yy")
                    ' The stored report bytes are written to tempImp.rpt in the startup folder,
                    ' replacing any earlier file. The report is then loaded from that file through
                    ' a temporary copy.
                    Dim archivo As New System.IO.FileStream(Application.StartupPath & "\tempImp.rpt", IO.FileMode.Create)
                    archivo.Write(ImagenBD, 0, Convert.ToInt32(ImagenBD.Length))
                    archivo.Close()
                    Listado = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    Listado.Load(Application.StartupPath & "\tempImp.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
                Else
                    ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & Replace(NDiseño, "'", "''") & "' and NTipoDiseño='21'", Ds)
                    Dim fil As DataRow = Ds.Tables(0).Rows(0)
                    Dim ImagenBD As Byte()
                    ImagenBD = ExtraeCampo(fil!Informe, "", "dd/MM/yy")
                    Dim archivo As New System.IO.FileStream(Application.StartupPath & "\tempImp.rpt", IO.FileMode.Create)
                    archivo.Write(ImagenBD, 0, Convert.ToInt32(ImagenBD.Length))
                    archivo.Close()
                    Listado = New CrystalDecisions.CrystalReports.Engine.ReportDocument
                    Listado.Load(Application.StartupPath & "\tempImp.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
                End If
            ElseIf moduloSinTallaColor Then
                If Valorado Then
                    Listado = New AlbaranEntradaSinTallaColor
                Else
                    Listado = New AlbaranEntradaNVSinTallaColor
                End If
            Else
                If Valorado Then
                    Listado = New AlbaranEntrada
                Else
                    Listado = New AlbaranEntradaNV
                End If
            End If
            If Not (Listado Is Nothing) Then
                ' Binds the whole DatosImp, so every table filled above is available to the
                ' layout.
                Listado.SetDataSource(DatosImp)

                ' Preview takes precedence, so SolicitarImpresora matters only when Previsualizar
                ' is False.
                If Previsualizar Then
                    Dim dI As New dlgImprimir
                    dI.Impresora.ReportSource = Listado
                    dI.Impresora.Refresh()
                    dI.ShowDialog()
                ElseIf SolicitarImpresora Then
                    Dim dlgImpresora As New Windows.Forms.PrintDialog
                    ' A fresh PrinterSettings makes the dialog start from the default printer each
                    ' time.
                    dlgImpresora.PrinterSettings = New System.Drawing.Printing.PrinterSettings
                    If dlgImpresora.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Listado.PrintOptions.PrinterName = dlgImpresora.PrinterSettings.PrinterName
                        ' Copies, collation and page range come from the dialog; cancelling it
                        ' prints nothing.
                        Listado.PrintToPrinter(dlgImpresora.PrinterSettings.Copies, dlgImpresora.PrinterSettings.Collate, dlgImpresora.PrinterSettings.FromPage, dlgImpresora.PrinterSettings.ToPage)
                    End If
                Else
                    ' Prints one uncollated copy; both page bounds are 0, which Crystal Reports
                    ' treats as all pages.
                    Listado.PrintToPrinter(1, False, 0, 0)
                End If
            End If
        Else
            ' Reached when the header query returns no row, for example an unknown number or a
            ' note without a matching supplier.
            MsgBox("NO EXISTE EL ALBARÁN A IMPRIMIR", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        ' Enter with a code loads that supplier, and Enter on an empty box opens the search
        ' instead.
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text <> "" Then
                CargarDatosProveedor()
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        f.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        f.Owner = Me
        f.Cargar = True
        f.ShowDialog()
        ' An empty Codigo means the search closed without a choice, and the current supplier stays
        ' as it was.
        If f.Codigo <> "" Then
            txtNProveedor.Text = f.Codigo
            lblNombre.Text = f.Nombre
            CargarDatosProveedor()
        End If
    End Sub

    Private Sub btnProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedores.Click
        Dim f As New frmProveedores
        f.Owner = Me
        f.ShowDialog()
        ' Fields change only when the supplier form reports ok.
        If f.ok Then
            txtNProveedor.Text = f.codigo
            lblNombre.Text = f.nombre
            CargarDatosProveedor()
        End If
    End Sub

    ''' <summary>
    ''' Each row's subtotal is quantity times price less a percentage discount. Non-numeric cells
    ''' count as 0, and the grid's placeholder new row is skipped. The discount applies only when
    ''' both the valued and the discount boxes are checked: quantity 3, price 10 and discount 10
    ''' give 30 − 3 = 27.
    ''' </summary>
    Private Sub CalculaImporte()
        Dim TotalBase As Decimal = 0
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Dim Dto As Decimal
                Dim Subtotal As Decimal
                Dim Cantidad As Decimal = CDec(ModuloComun.TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0", -1, False))
                Dim Precio As Decimal = CDec(ModuloComun.TextoNumerico(Fila.Cells(cPrecio.Name).Value, "0", -1, False))
                Dto = IIf(chValorado.Checked And chDescuento.Checked, CDec(TextoNumerico(Fila.Cells(cDto.Name).Value, "0", -1, False)), 0)
                Subtotal = Precio * Cantidad - (Precio * Cantidad * Dto / 100)
                ' A row with no Tag and quantity 0 shows a blank amount instead of a formatted
                ' zero.
                If CStr(Fila.Tag) = "" And Cantidad = 0 Then
                    Fila.Cells(cImporte.Name).Value = ""
                Else
                    Fila.Cells(cImporte.Name).Value = Format(Subtotal, Aplicacion.Decimales.DecimCompra)
                End If
                TotalBase += Subtotal
            End If
        Next
        ' CalcularImporte has to run first, because CalcularTotal reads the label values it
        ' refreshes.
        Call CalcularImporte()
        Call CalcularTotal()
    End Sub

    ''' <summary>
    ''' While bloqueo2 is set, the total label is left unchanged. Otherwise it is base plus VAT plus
    ''' surcharge minus retention, each read from its label with unreadable text taken as 0: 100 +
    ''' 21 + 5.2 − 15 gives 111.2.
    ''' </summary>
    Private Sub CalcularTotal()
        If Not bloqueo2 Then
            Dim ImpBase As Decimal = CDec(TextoNumerico(lbBase.Text, "0", -1, False))
            Dim ImpIVA As Decimal = CDec(TextoNumerico(lbImporteIVA.Text, "0", -1, False))
            Dim ImpRecargo As Decimal = CDec(TextoNumerico(lbImporteRecargo.Text, "0", -1, False))
            Dim ImpRetencion As Decimal = CDec(TextoNumerico(lbImporteRetencion.Text, "0", -1, False))
            lbTotal.Text = Format(ImpBase + ImpIVA + ImpRecargo - ImpRetencion, Aplicacion.Decimales.DecimCompra)
        End If
    End Sub
End Class
