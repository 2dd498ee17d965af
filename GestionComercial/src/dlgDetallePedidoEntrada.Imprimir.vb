' Prints an incoming purchase order and handles supplier selection and line amounts in the order
' dialog. Imprimir loads company data, reads the order joined to its supplier, and fills the
' generic print dataset with one header row and one detail row per order line. It then chooses a
' custom print design or a built-in report and either previews it or prints it. The supplier entry
' paths all end in CargarDatosProveedor. CalculaImporte recomputes each grid row's amount and then
' calls CalcularImporte and CalcularTotal, which rebuilds the total from the summary labels.
Imports System.Windows.Forms, System.Drawing.Printing
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing.PrinterSettings
Imports System.Drawing
Imports System.Math

Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NDiseño empty means a built-in report is used. SinValorar selects a layout without prices.
    ''' Previsualizar takes precedence over SolicitarImpresora, so when both are True a preview is
    ''' shown and the printer dialog never appears.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NPedidoImprimir As String, ByVal NDiseño As String, ByVal SinValorar As Boolean, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False)
        ''Con esta función comprobamos si un cliente dispone de diseño de impresión propio
        ''Cargamos los datos de la empresa
        Dim Dsinformes As New DataSetImp
        Dim CPostal As String
        Dim Poblacion As String
        Dim Pais As String
        Dim Domicilio As String
        Dim DatosPedido As New DataSet
        CargarDatosEmpresa(Dsinformes)
        ' Replace doubles any single quote so the order number stays inside the SQL literal; for
        ' example O'1 is sent as 'O''1'.
        ConsultaSQL("SELECT PedidosEntrada.*, Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal,Proveedores.Poblacion,Proveedores.Provincia,Proveedores.Pais,Proveedores.Telefono,Proveedores.Fax,Proveedores.web FROM Proveedores INNER JOIN PedidosEntrada ON Proveedores.NProveedor = PedidosEntrada.NProveedor WHERE PedidosEntrada.NPedido='" & Replace(NPedidoImprimir, "'", "''") & "'", DatosPedido)
        ' Rows(0) needs the query to return a row. Because of the INNER JOIN, an order whose
        ' supplier is missing returns no rows, so nothing is printed.
        If DatosPedido.Tables(0).Rows.Count = 0 Then
            MsgBox("No se han encontrado los datos del pedido o de su proveedor", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Poblacion = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Poblacion"))
        Dim Provincia As String = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Provincia"))
        Pais = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Pais"))
        CPostal = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("CPostal"))
        ' Domicilio is a four-line block: supplier name, street, postal code with town and
        ' province, and country, separated by CR/LF.
        Domicilio = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Proveedor")) & vbCrLf & ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Direccion")) & vbCrLf & CPostal & " - " & Poblacion & Provincia & vbCrLf & Pais
        ''Ahora vamos a utilizar el Dataset generico de impresiones. Para ello cargamos en el todos los datos del pedido de entrada
        Dsinformes.Factura.AddFacturaRow(NPedidoImprimir, ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NProveedor")), Domicilio, ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("CIF")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Direccion")), "", ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("CPostal")) + "  " + ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Poblacion")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Provincia")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Pais")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("FechaPedido")), 0, "", 0, ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("tOTAL"), 0), "", "", "", "", "", "", "", ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Observaciones")), 0, 0, "", "", 0, 0, "", "", ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("NPedidoProveedor")), "", "", "", "", "€", Now, "", "", ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("FechaEntrega")), "", "", "", "", "", "", ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Telefono")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Fax")), ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("web")))
        ''cargamos los detalles
        Dim id As Long
        ' id is a zero-based sequential key for the detail rows, numbered in the order the query
        ' returns them.
        id = 0
        Dim Concepto As New DataSet
        ' Sorting by NConcepto makes the report list lines in their entry order, which is also the
        ' order the ids are assigned.
        ConsultaSQL("SELECT DetallePedidoEntrada.* FROM DetallePedidoEntrada WHERE DetallePedidoEntrada.NPedido='" & Replace(NPedidoImprimir, "'", "''") & "' Order By DetallePedidoEntrada.NConcepto", Concepto)
        Dim Talla As String
        Dim Color As String
        For Each DRow As DataRow In Concepto.Tables(0).Rows
            ''Montamos la cadena de texto de la talla y del color
            Talla = IIf(ExtraeCampo(DRow.Item("Talla"), "") = "NINGUNA", "", ExtraeCampo(DRow.Item("Talla"), ""))
            ' The NINGUNA and NINGUNO placeholder values print as blanks, so lines without a size
            ' or colour show nothing in those columns.
            Color = IIf(ExtraeCampo(DRow.Item("Color"), "") = "NINGUNO", "", ExtraeCampo(DRow.Item("Color"), ""))
            ' Price and amount are passed as text formatted with DecimCompra decimals. A null
            ' price or amount stays blank instead of printing as zero.
            Dsinformes.DetalleAlbEntrada.AddDetalleAlbEntradaRow(id, ExtraeCampo(DRow.Item("Cantidad"), ""), ExtraeCampo(DRow.Item("Concepto")), "", Color, Talla, IIf(IsDBNull(DRow.Item("Precio")), "", Format(ExtraeCampo(DRow.Item("Precio"), 0), Aplicacion.Decimales.DecimCompra)), ExtraeCampo(DRow.Item("Dto"), ""), IIf(IsDBNull(DRow.Item("Importe")), "", Format(ExtraeCampo(DRow.Item("Importe"), 0), Aplicacion.Decimales.DecimCompra)), ExtraeCampo(DRow.Item("CantidadServida"), ""), ExtraeCampo(DRow.Item("Referencia"), ""), "", "", ExtraeCampo(DRow.Item("NMedida"), ""), ExtraeCampo(DRow.Item("CodBarrasProveedor"), ""), ExtraeCampo(DRow.Item("CodBarras"), ""), ExtraeCampo(DRow.Item("CodBarras2"), ""), ExtraeCampo(DRow.Item("ReferenciaCliente"), ""), ExtraeCampo(DRow.Item("CodBarrasCliente"), ""), ExtraeCampo(DRow.Item("ReferenciaCliente"), ""), ExtraeCampo(DRow.Item("ReferenciaProveedor")))
            id = id + 1
        Next

        ''Buscamos si hay un diseño de impresión indicado
        Dim objInforme As Object
        ' With a design name, the design type depends on SinValorar and then on the order's
        ' Descuento flag. Without one, a built-in report class is chosen from moduloSinTallaColor
        ' and SinValorar.
        If NDiseño <> "" Then
            If Not SinValorar Then
                ' A null Descuento defaults to False, which loads the design without a discount
                ' column.
                Dim Dto As Boolean = ExtraeCampo(DatosPedido.Tables(0).Rows(0).Item("Descuento"), False)
                If Dto Then
                    objInforme = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PedidoEntrada)
                Else
                    objInforme = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PedidoEntradaSinDto)
                End If
            Else
                objInforme = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PedidoEntradaSinValorar)
            End If
        Else
            ' When moduloSinTallaColor is set, the layouts without size and colour columns are
            ' used.
            If moduloSinTallaColor = False Then
                If Not SinValorar Then objInforme = New PedidoLEnt Else objInforme = New PedidoLEntSinValorar()
            Else
                If Not SinValorar Then objInforme = New PedidoLEntSinTallaColor Else objInforme = New PedidoLEntSinTallaColorSinValorar
            End If
        End If


        ' The built-in branches always assign a report, so objInforme can only be Nothing here
        ' when CargarDiseñoImpresion returns no design.
        If objInforme IsNot Nothing Then
            ' objInforme is late-bound as Object. The data source has to be set before the report
            ' is previewed or printed.
            objInforme.SetDataSource(Dsinformes)
            If Previsualizar Then
                Dim prev As New dlgImprimir
                prev.Impresora.ReportSource = objInforme
                ' Refresh makes the viewer render the report with the data source just assigned,
                ' before the dialog opens.
                prev.Impresora.Refresh()
                prev.ShowDialog()
            Else
                If SolicitarImpresora Then
                    Dim pd As New PrintDialog
                    ' A new PrinterSettings starts from the system default printer, so the dialog
                    ' opens with the default printer preselected.
                    pd.PrinterSettings = New PrinterSettings()
                    If pd.ShowDialog = DialogResult.OK Then
                        ' The printer name has to be set before PrintToPrinter so the chosen
                        ' printer is used. Copies, collation and page range come from the dialog.
                        ' If the dialog is cancelled, nothing is printed.
                        objInforme.PrintOptions.PrinterName = pd.PrinterSettings.PrinterName
                        objInforme.PrintToPrinter(pd.PrinterSettings.Copies, pd.PrinterSettings.Collate, pd.PrinterSettings.FromPage, pd.PrinterSettings.ToPage)
                    End If
                Else
                    ' This prints one uncollated copy. A page range of 0 to 0 tells the report
                    ' engine to print every page.
                    objInforme.PrintToPrinter(1, False, 0, 0)
                End If
            End If
        Else
            MsgBox("No se ha podido cargar la impresión solicitada. Revise los diseños de impresión", MsgBoxStyle.Critical)
        End If
    End Sub


    Private Sub txtNProveedor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtNProveedor.KeyDown
        ' Enter with a code typed loads that supplier. Enter in an empty box opens the search
        ' instead.
        If e.KeyCode = Keys.Enter Then
            If txtNProveedor.Text <> "" Then
                Call CargarDatosProveedor()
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
        ' An empty Codigo means the search was closed without a choice, so the current supplier is
        ' left unchanged.
        If f.Codigo <> "" Then
            txtNProveedor.Text = f.Codigo
            lblNombre.Text = f.Nombre
            Call CargarDatosProveedor()
        End If
    End Sub

    Private Sub btnProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedores.Click
        '''Utilizamos la ficha de proveedores
        Dim Proveedores As New frmProveedores
        Proveedores.Owner = Me
        Proveedores.ShowDialog()
        ' The supplier form is used only when ok is set; closing it without a choice changes
        ' nothing.
        If Proveedores.ok Then
            txtNProveedor.Text = Proveedores.codigo
            lblNombre.Text = Proveedores.nombre
            Call CargarDatosProveedor()
        End If

    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' The amount for each line is quantity times price minus the discount percentage. The line
    ''' amounts are written back into the grid's amount column, and the new row is skipped.
    ''' </summary>
    Private Sub CalculaImporte()
        ''Calculamos el importe de una línea
        ''No le pasamos ningun parametro, ya que automaticamente sacaremos todos los datos del grid
        Dim Cantidad As Decimal
        Dim Dto As Decimal
        Dim Precio As Decimal
        Dim Importe As Decimal
        Dim ImporteAcumulado As Decimal = 0
        For Each Fila As DataGridViewRow In dgConceptos.Rows
            If Not Fila.IsNewRow Then
                Cantidad = TextoNumerico(Fila.Cells(cCantidad.Name).Value)
                Precio = TextoNumerico(Fila.Cells(cPrecio.Name).Value)
                ' The discount counts only when both the valued and the discount boxes are
                ' checked; otherwise it is zero.
                Dto = IIf(chValorado.Checked And chDescuento.Checked, CDec(TextoNumerico(Fila.Cells(cDto.Name).Value)), 0)
                ' For example, Precio 12.50, Cantidad 4 and Dto 10 give 50 − 5 = 45.00.
                Importe = (Precio * Cantidad) - ((Precio * Cantidad * Dto) / 100)
                ''Comprobamos que la linea esté vacia, para no ponerle 0
                If CStr(Fila.Tag) = "" And Cantidad = 0 Then
                    Fila.Cells(cImporte.Name).Value = ""
                Else
                    Fila.Cells(cImporte.Name).Value = Format(Importe, Aplicacion.Decimales.DecimCompra)
                End If
                ImporteAcumulado = ImporteAcumulado + Importe
            End If
        Next

        ' CalcularTotal reads its figures from the summary labels, so it runs after
        ' CalcularImporte.
        CalcularImporte()
        CalcularTotal()
    End Sub

    Private Sub CalcularTotal()
        ' While bloqueo2 is set, the total is not recomputed and lbTotal keeps its current text.
        If bloqueo2 Then
            ''Si está bloqueado, salimos de rutina
        Else
            Dim Base As Decimal
            Dim IVA As Decimal
            Dim Recargo As Decimal
            Dim Retencion As Decimal


            Base = TextoNumerico(lbBase.Text)
            IVA = TextoNumerico(lbImporteIVA.Text)
            Recargo = TextoNumerico(lbImporteRecargo.Text)
            Retencion = TextoNumerico(lbImporteRetencion.Text)
            ' The total is base + VAT + surcharge − withholding; for example 100 + 21 + 5.20 − 15
            ' = 111.20.
            lbTotal.Text = Format(Base + IVA + Recargo - Retencion, Aplicacion.Decimales.DecimCompra)
        End If
    End Sub

End Class
