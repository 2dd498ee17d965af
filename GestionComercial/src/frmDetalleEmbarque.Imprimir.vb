' Builds and outputs the printed document for a supplier delivery note (albaran de entrada), and
' handles the form's supplier selection and line and total recalculation. Imprimir is shared and
' runs without a form instance: it loads company data into a typed report dataset, reads the
' header and lines from the database, picks one of four report layouts and then previews or prints
' it. The supplier handlers all end in CargarDatosProveedor once a code is known. CalculaImporte
' recomputes each grid line and then calls CalcularTotal, which reads the summary labels rather
' than the grid.
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form


    'Imprime el albaran n1
    Public Shared Sub Imprimir(ByVal NAlbaranImprimir As String, Optional ByVal Previsualizar As Boolean = False, _
                                Optional ByVal SolicitarImpresora As Boolean = False)
        ' Declared as Object so any of the four report classes chosen below can be assigned, with
        ' SetDataSource and PrintToPrinter resolved late-bound at run time.
        Dim Report As Object
        Dim Ds As New DataSetImp()
        Dim Ds_Factura As New DataSet

        ' Company data goes into Ds first, so the report dataset holds both the company block and
        ' the delivery-note rows added below.
        CargarDatosEmpresa(Ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' TotalDto is derived in SQL as Total*DtoPPago/100, with a missing discount treated as 0;
        ' for example, Total 200 and DtoPPago 5 give 10. The inner join to Proveedores means a
        ' note whose supplier does not match returns no row and falls to the message at the end.
        ' The left joins keep the note when its retention, VAT type or payment method is missing.
        ' Single quotes in the number are doubled so the literal stays closed.
        ConsultaSQL("SELECT AlbaranesEntrada.*,(AlbaranesEntrada.Total*isNull(AlbaranesEntrada.DtoPPago,0)/100) As TotalDto,TiposRetencion.Valor AS ValorRetenc," & _
                     " TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec, Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal,Proveedores.Poblacion," & _
                     "Proveedores.Provincia,Proveedores.Pais,FormasPago.Descripcion As FormaPago, Proveedores.Telefono,Proveedores.Fax,Proveedores.Web " & _
                     " FROM Proveedores INNER JOIN " & _
                     " AlbaranesEntrada ON Proveedores.NProveedor = AlbaranesEntrada.NProveedor LEFT OUTER JOIN " & _
                     " TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " & _
                     " TiposIVA ON AlbaranesEntrada.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN " & _
                     " FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago " & _
                     " WHERE AlbaranesEntrada.Nalbaran='" & Replace(NAlbaranImprimir, "'", "''") & "'", Ds_Factura)
        ' Only the first returned row is used as the header.
        If Ds_Factura.Tables(0).Rows.Count > 0 Then

            Dim poblacion As String = ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy")
            Dim provincia As String = ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Provincia"), "", "dd/MM/yy")
            Dim pais As String = ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Pais"), "", "dd/MM/yy")
            Dim codPostal As String = ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy")
            ' Multi-line address block of supplier name, address, "postcode - town", province and
            ' country, each on its own line; for example, postcode 28001 and town Madrid give the
            ' line "28001 - Madrid".
            Dim direccionCP As String = ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Proveedor"), "", "dd/MM/yy") & vbCrLf & _
                                        ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy") & vbCrLf & _
                                        codPostal & " - " & poblacion & vbCrLf & provincia & vbCrLf & pais

            ' Arguments are positional and must follow the column order of the Factura table, so
            ' inserting or moving one shifts every later field. Rates and retention or surcharge
            ' amounts go through CDbl and are formatted to two decimals. TotalDto uses the sales
            ' decimals setting. "Contado" is passed for the payment method where the other fields
            ' pass "" or 0, and the document title is fixed as "ALBARAN DE ENTRADA".
            Ds.Factura.AddFacturaRow(NAlbaranImprimir, _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("NProveedor"), "", "dd/MM/yy"), _
                                     direccionCP, _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("CIF"), "", "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Direccion"), "", "dd/MM/yy"), _
                                     "", _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("CPostal"), "", "dd/MM/yy") + "  " + _
                                        ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Poblacion"), "", "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Provincia"), "", "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Pais"), "", "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Fecha"), Now, "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("BaseImponible"), 0, "dd/MM/yy"), _
                                     Format(CDbl(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ValorI"), 0, "dd/MM/yy")), "0.00"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ImporteIva"), 0, "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Total"), 0, "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("FormaPago"), "Contado", "dd/MM/yy"), _
                                     "", "", "", "", "", "", ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Observaciones"), "", "dd/MM/yy"), _
                                     ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("DtoPPago"), 0, "dd/MM/yy"), _
                                      Format(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("TotalDto"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimVenta), _
                                      "", _
                                      "", _
                                      Format(CDbl(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ValorRetenc"), 0, "dd/MM/yy")), "0.00"), _
                                      Format(CDbl(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ImporteRetencion"), 0, "dd/MM/yy")), "0.00"), _
                                      Format(CDbl(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ImporteRecargo"), 0, "dd/MM/yy")), "0.00"), _
                                      Format(CDbl(ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("ValorRec"), 0, "dd/MM/yy")), "0.00"), "", "ALBARAN DE ENTRADA", _
                                      "", "", "", "€", Now, "", "", Now, "", "", "", "", "", "", _
                                      ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Telefono"), "", "dd/MM/yy"), _
                                      ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Fax"), "", "dd/MM/yy"), _
                                      ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("web"), "", "dd/MM/yy"))
            ' Sequential line index for the report rows, starting at 0 and independent of the
            ' stored NConcepto values.
            Dim I As Long = 0
            Dim Ds_Detalle As New DataSet
            ' Ordering by NConcepto keeps the printed lines in the order they were entered.
            ConsultaSQL("SELECT * FROM DetalleAlbaranEntrada WHERE NAlbaran='" & Replace(NAlbaranImprimir, "'", "''") & "' Order By NConcepto", Ds_Detalle)
            For Each My_Row As DataRow In Ds_Detalle.Tables(0).Rows
                ' Precio and Importe print blank when the database value is null instead of a
                ' formatted zero. Both use the purchase decimals setting.
                Ds.DetalleAlbEntrada.AddDetalleAlbEntradaRow(I, ExtraeCampo(My_Row.Item("Cantidad"), "", "dd/MM/yy"), ExtraeCampo(My_Row.Item("Concepto"), "", "dd/MM/yy"), _
                                                       "", ExtraeCampo(My_Row.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(My_Row.Item("Talla"), "", "dd/MM/yy"), _
                                                       IIf(IsDBNull(My_Row.Item("Precio")), "", Format(ExtraeCampo(My_Row.Item("Precio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), _
                                                       ExtraeCampo(My_Row.Item("Dto"), "", "dd/MM/yy"), _
                                                       IIf(IsDBNull(My_Row.Item("Importe")), "", Format(ExtraeCampo(My_Row.Item("Importe"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)), _
                                                       "", _
                                                       ExtraeCampo(My_Row.Item("Referencia"), "", "dd/MM/yy"), "", "", _
                                                       ExtraeCampo(My_Row.Item("NMedida"), "", "dd/MM/yy"), "", "", "", "", "", "", "")
                I = I + 1
            Next

            ' Two flags choose among four layouts: moduloSinTallaColor picks the variants without
            ' size and colour, and the note's Valorado field picks the priced layout or the NV
            ' one.
            If moduloSinTallaColor Then
                If ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Valorado"), False, "dd/MM/yy") Then
                    Report = New AlbaranEntradaSinTallaColor
                Else
                    Report = New AlbaranEntradaNVSinTallaColor
                End If
            Else
                If ExtraeCampo(Ds_Factura.Tables(0).Rows(0)("Valorado"), False, "dd/MM/yy") Then
                    Report = New AlbaranEntrada
                Else
                    Report = New AlbaranEntradaNV
                End If
            End If
            ' The data source must be attached before any preview or print call below.
            Report.SetDataSource(Ds)
            ' Three output modes: preview in dlgImprimir, print after the user chooses a printer,
            ' or print straight to the default printer.
            If Previsualizar Then
                With New dlgImprimir
                    .Impresora.ReportSource = Report
                    .Impresora.Refresh()
                    .ShowDialog()
                End With
            Else
                If SolicitarImpresora Then
                    With New PrintDialog
                        ' A new PrinterSettings makes the dialog open on default settings rather
                        ' than a previous choice. If the user cancels, nothing is printed.
                        .PrinterSettings = New System.Drawing.Printing.PrinterSettings
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            Report.PrintOptions.PrinterName = .PrinterSettings.PrinterName
                            Report.PrintToPrinter(.PrinterSettings.Copies, .PrinterSettings.Collate, .PrinterSettings.FromPage, .PrinterSettings.ToPage)
                        End If
                    End With
                Else
                    ' Direct printing sends a single copy without collation.
                    Report.PrintToPrinter(1, False, 0, 0)
                End If
            End If
        Else
            ' Reached when the header query returns no row, including when no supplier matches the
            ' note.
            MsgBox("NO EXISTE EL ALBARÁN A IMPRIMIR", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' On Enter in the supplier code box, a non-empty code is loaded directly. An empty box opens
    ''' the search dialog instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNProveedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text <> "" Then
                CargarDatosProveedor()
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier search. Code, name and supplier data are only updated when the dialog
    ''' returns a non-empty code, so closing it without a choice leaves the form unchanged.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
            With New dlgBuscador
                .TipoBuscador = dlgBuscador.Buscadores.Proveedores
                .Owner = Me
                .Cargar = True
                .ShowDialog()
                If .Codigo <> "" Then
                    txtNProveedor.Text = .Codigo
                    lblNombre.Text = .Nombre
                    CargarDatosProveedor()
                End If
            End With
    End Sub

    ''' <summary>
    ''' Opens the supplier maintenance form and takes its code and name only when its ok flag is
    ''' set.
    ''' </summary>
    Private Sub btnProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                    Handles btnProveedores.Click
        With New frmProveedores
            .Owner = Me
            .ShowDialog()
            If .ok Then
                txtNProveedor.Text = .codigo
                lblNombre.Text = .nombre
                CargarDatosProveedor()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each non-new grid row gets Importe = Precio*Cantidad minus Dto percent of that. The discount
    ''' only counts when both chValorado and chDescuento are checked. For example, quantity 10,
    ''' price 2.5 and discount 20 give 25 - 5 = 20. A row with an empty Tag and zero quantity shows
    ''' a blank amount instead of 0.
    ''' </summary>
    Private Sub CalculaImporte()
        Dim Cajas As Decimal
        Dim Importe As Decimal

        Dim ImpDto As Decimal
        Dim Precio As Decimal
        Dim importeL As Decimal = 0

        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Fila.IsNewRow = False Then
                Cajas = TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0", -1, False)
                Precio = TextoNumerico(Fila.Cells(cPrecio.Name).Value, "0", -1, False)
                ImpDto = CDec(IIf(chValorado.Checked And chDescuento.Checked, CDec(TextoNumerico(Fila.Cells(cDto.Name).Value, "0", -1, False)), 0))
                Importe = (Precio * Cajas) - (Precio * Cajas * ImpDto / 100)
                If CStr(Fila.Tag) = "" And Cajas = 0 Then
                    Fila.Cells(cImporte.Name).Value = ""
                Else
                    Fila.Cells(cImporte.Name).Value = Format(Importe, Aplicacion.Decimales.DecimCompra)
                End If
                importeL = importeL + Importe
            End If
        Next
        ' CalcularTotal runs last because it reads the base, VAT, surcharge and retention labels.
        CalcularImporte()
        CalcularTotal()
    End Sub

    Private Sub CalcularTotal()
        ' While bloqueo2 is set, the total label is left untouched.
        If bloqueo2 Then Exit Sub
        Dim BaseImp As Decimal, ImpIVA As Decimal, ImpRecargo As Decimal, ImpRetencion As Decimal
        BaseImp = TextoNumerico(lbBase.Text, "0", -1, False)
        ImpIVA = TextoNumerico(lbImporteIVA.Text, "0", -1, False)
        ImpRecargo = TextoNumerico(lbImporteRecargo.Text, "0", -1, False)
        ImpRetencion = TextoNumerico(lbImporteRetencion.Text, "0", -1, False)
        ' Total = base + VAT + surcharge - retention. For example, 100 + 21 + 5.2 - 15 gives
        ' 111.2, shown with the purchase decimals setting.
        lbTotal.Text = Format(BaseImp + ImpIVA + ImpRecargo - ImpRetencion, Aplicacion.Decimales.DecimCompra)
    End Sub


End Class
