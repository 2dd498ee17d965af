' Handles two jobs for an outgoing order: sending confirmation copies and working out its amounts.
' EnviarCopias asks the user first. It then gathers recipients from the client email and from the
' representative's email in the database. It exports the order to PDF through ExportarPedido and
' hands the file to EnvioCorreoConfirmacion, together with an insert for HistorialEnvioPedidos,
' while ProgresoActualizacionEnvioCorreoPedido reports the current stage. CalcularImportes runs
' the shared per-line helpers over dtDetallePedido and then CalcularTotales, which reads each
' line's Importe, so the lines have to be calculated before the totals.
Imports System.Data.SqlClient

Partial Public Class clsPedidoSalida

    '---------------------------------------------------------------------------------------
    ' Procedure : EnviarCopias
    '---------------------------------------------------------------------------------------
    Public Function EnviarCopias() As Boolean

        ' Answering No returns False straight away. If the user answers Yes but no recipient is
        ' added, the result keeps its default of False.
        If MsgBox("¿Desea enviar una confirmacion del pedido?", vbYesNo + vbInformation) = vbYes Then
            Dim Destinatarios As New ArrayList
            Dim dtRepresentante As New DataTable
            ' The client only becomes a recipient when both the client-copy flag and the email
            ' flag are set. A missing client email cancels the whole send, including the
            ' representative copy, and the function returns False.
            If EnviarCopiaCliente And PorEmail Then
                If EmailEnvioCliente = "" Then
                    MsgBox("El cliente no tiene un mail definido. Defínalo en la ficha del cliente.", MsgBoxStyle.Information)
                    Exit Function
                Else
                    Destinatarios.Add(EmailEnvioCliente)
                End If
            End If
            If EnviarCopiaRepresentante Then
                ' Single quotes in the code are doubled before it goes into the literal. If no
                ' representative row is found, nobody is added and no message is shown.
                ConsultaSQL("Select Email from representantes where nrepresentante='" & Replace(NRepresentante, "'", "''") & "'", dtRepresentante, -1)
                If dtRepresentante.Rows.Count > 0 Then
                    ' The email is read through ExtraeCampo with "" as the fallback. An empty
                    ' result stops the send in the same way as a missing client email.
                    If ExtraeCampo(dtRepresentante.Rows(0).Item("Email"), "", "dd/MM/yy") = "" Then
                        MsgBox("El representante no tiene un mail definido. Defínalo en la ficha del cliente.", MsgBoxStyle.Information)
                        Exit Function
                    Else
                        Destinatarios.Add(ExtraeCampo(dtRepresentante.Rows(0).Item("Email"), "", "dd/MM/yy"))
                    End If
                End If
            End If
            ' When there are no recipients, nothing is exported or sent.
            If Destinatarios.Count > 0 Then

                ' The history insert is only built here, stamped with the server date. It is
                ' passed to EnvioCorreoConfirmacion rather than run in this method.
                Dim strCadenaInsert As String = "Insert into HistorialEnvioPedidos (NPedido,FechaEnvio,ACliente,ARepresentante,PorEmail,PorCorreo,PorFax) values ('" & Replace(NPedido, "'", "''") & "','" & ObtenerFechaServidor(Nothing) & "','" & SqlBooleano(EnviarCopiaCliente) & "','" & SqlBooleano(EnviarCopiaRepresentante) & "','" & SqlBooleano(PorEmail) & "','" & SqlBooleano(PorCorreo) & "','" & SqlBooleano(PorFax) & "')"
                ProgresoActualizacionEnvioCorreoPedido = "EXPORTANDO PDF"
                ' The Valorado flag comes from a new instance built from NPedido, not from this
                ' instance's own field.
                Dim unPedido As New clsPedidoSalida(NPedido)
                If ExportarPedido(unPedido.Valorado) Then
                    EnviarCopias = True
                Else
                    EnviarCopias = False
                End If
                ProgresoActualizacionEnvioCorreoPedido = "ENVIANDO CORREO"
                ' Because of AndAlso, no mail is attempted when the export failed. The attachment
                ' path is the temp folder plus "Pedido " & NPedido & ".pdf", so the exported file
                ' has to exist under that exact name.
                If EnviarCopias AndAlso EnvioCorreoConfirmacion(System.IO.Path.GetTempPath & "Pedido " & NPedido & ".pdf", Destinatarios, "Confirmación pedido " & NPedido, strCadenaInsert) Then
                    EnviarCopias = True
                Else
                    EnviarCopias = False
                End If
            End If

            ProgresoActualizacionEnvioCorreoPedido = ""

        Else
            EnviarCopias = False
        End If

    End Function

    ''' <summary>
    ''' Prints the order with the client's print design, exported in PortableDocFormat. Any
    ''' exception becomes a False result instead of propagating.
    ''' </summary>
    Private Function ExportarPedido(ByVal Valorado As Boolean) As Boolean

        If moduloSinTallaColor = False Then
            Try
                Dim diseño As String = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                Imprimir(NPedido, True, Valorado, diseño, False, False, Nothing, True, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, False, "")
                Return True
            Catch
                Return False
            End Try
        Else

            Try
                Dim diseño As String = clsDiseñosImpresion.CargarDiseñoCliente(NCliente)
                Imprimir(NPedido, True, Valorado, diseño, False, False, Nothing, True, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, False, "")
                Return True
            Catch
                Return False
            End Try

        End If

    End Function

#Region "Cálculo de importes"

    ''' <summary>
    ''' The DivisaEmpresa argument is True when NDivisa is 0 or negative, which picks the conversion
    ''' direction in CalcularImporteFila. Totals are only rebuilt after every line has its Importe
    ''' and commission.
    ''' </summary>
    Public Sub CalcularImportes()

        For Each row As dsAplicacion.DetallePedidoSalidaRow In dtDetallePedido.Rows
            CalcularImporteFila(row, Valorado, Descuento, Descuento2, TipoCalculoDescuentoComercial, IIf(NDivisa <= 0, True, False), FactorConversionDivisa, dtTasas)
            CalcularValorComisionFila(row, DescuentoProntoPago)
        Next

        CalcularTotales()

    End Sub

    ''' <summary>
    ''' Looks up the first tarifa marked minimos=1 and compares its price for the row's article,
    ''' size and colour with the row's Precio. The result is True only when that minimum is greater
    ''' than the row price: a minimum of 10 against a price of 8 returns True. With no minimum
    ''' tarifa it returns False.
    ''' </summary>
    Public Shared Function SuperaPrecioMinimo(ByRef row As dsAplicacion.DetallePedidoSalidaRow) As Boolean

        Dim dtMinimo As New DataTable
        ConsultaSQL("Select * from tarifas where minimos=1", dtMinimo, -1)

        If dtMinimo.Rows.Count > 0 Then

            Dim infoPrecio As clsDatosArticulo.strDetallePrecioCombinacionArticulo = _
                clsDatosArticulo.PrecioCombinacionTarifa(dtMinimo.Rows(0).Item("NTarifa"), row.NArticulo, row.Talla, row.Color, Nothing)

            If infoPrecio.Precio > row.Precio Then
                Return True
            Else
                Return False
            End If

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Fills the company-currency and foreign-currency amounts of one line. Disabled discounts
    ''' count as 0, and fixed per-unit taxes are added to the price before any discount.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean, _
        ByVal Descuento2 As Boolean, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial, ByVal DivisaEmpresa As Boolean, _
        ByVal FactorConversionDivisa As Decimal, ByVal Tasas As dsAplicacion.TasasDocumentosDataTable)


        Dim Dto As Decimal = IIf(Descuento, Row.Dto, 0)
        Dim Dto2 As Decimal = IIf(Descuento2, Row.Dto2, 0)
        Dim PrecioDivisaConvertida As Decimal
        Dim TotalTasasFijas As Decimal

        ' In company currency, PrecioDivisa is derived from Precio. Otherwise Precio is derived
        ' from PrecioDivisa, and a factor of 0 forces Precio to 0 instead of dividing by zero.
        ' Both are rounded to NumDigitosVenta.
        If DivisaEmpresa Then
            Row.PrecioDivisa = decimal.Round(CDec(Row.Precio * FactorConversionDivisa), Aplicacion.Decimales.NumDigitosVenta)
        Else
            If FactorConversionDivisa <> 0 Then
                Row.Precio = Decimal.Round(Row.PrecioDivisa / FactorConversionDivisa, Aplicacion.Decimales.NumDigitosVenta)
            Else
                Row.Precio = 0
            End If
        End If

        'Añadir las Tasas a los importes.
        'El sumatorio de las tasas se tiene que añadir antes de realizar los cálculos de descuentos en cascada.
        If Not IsNothing(Tasas) Then
            ' Only tax rows whose NLinea equals this row's NConcepto are summed. Their Precio is
            ' taken per unit.
            Dim DvTasas As New DataView(Tasas, "NLinea=" & Row.NConcepto, "NTasa", DataViewRowState.CurrentRows)
            For Each RowTasa As DataRow In DvTasas.ToTable.Rows
                TotalTasasFijas += RowTasa.Item("Precio")
            Next
        End If

        ' A quantity of 0, or both price and taxes at 0, leaves the line with zero amounts.
        If row.Cantidad = 0 Or (row.Precio = 0 And TotalTasasFijas = 0) Then
            Row.Importe = 0
            Row.ImporteConDto1 = 0
        Else
            ' Worked example: Precio 10, taxes 2, Cantidad 3, Dto 10 gives 36 - 3.6 = 32.4. With
            ' Dto2 5 in cascade this becomes 32.4 - 1.62 = 30.78. Additively it is 36 - 36×15/100
            ' = 30.6.
            Row.ImporteConDto1 = ((Row.Precio + TotalTasasFijas) * Row.Cantidad) - (((Row.Precio + TotalTasasFijas) * Row.Cantidad * Dto) / 100)

            If TipoCalculoDescuento = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then
                Row.Importe = Row.ImporteConDto1 - (Row.ImporteConDto1 * Dto2 / 100)
            Else
                Row.Importe = ((Row.Precio + TotalTasasFijas) * Row.Cantidad) - (((Row.Precio + TotalTasasFijas) * Row.Cantidad) * (Dto + Dto2) / 100)
            End If
        End If

        ' The summed taxes are in company currency, so they are converted with the same factor
        ' before being added to PrecioDivisa. Nothing is rounded at this step.
        PrecioDivisaConvertida = TotalTasasFijas * FactorConversionDivisa
        If Row.Cantidad = 0 Or (Row.PrecioDivisa = 0 And PrecioDivisaConvertida = 0) Then
            Row.ImporteDivisa = 0
            Row.ImporteConDto1Divisa = 0
        Else
            Row.ImporteConDto1Divisa = ((Row.PrecioDivisa + PrecioDivisaConvertida) * Row.Cantidad) - (((Row.PrecioDivisa + PrecioDivisaConvertida) * Row.Cantidad) * Dto / 100)

            If TipoCalculoDescuento = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then
                Row.ImporteDivisa = Row.ImporteConDto1Divisa - (Row.ImporteConDto1Divisa * Dto2 / 100)
            Else
                Row.ImporteDivisa = ((Row.PrecioDivisa + PrecioDivisaConvertida) * Row.Cantidad) - (((Row.PrecioDivisa + PrecioDivisaConvertida) * Row.Cantidad) * (Dto + Dto2) / 100)
            End If

        End If

    End Sub

    Public Shared Sub CalcularValorComisionFila(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByVal DescuentoProntoPago As Decimal)

        ' The commission is taken on the line amount after the prompt-payment discount. For
        ' example, Importe 100, prompt payment 2 and commission 5 give 100 × 0.98 × 0.05 = 4.90.
        Row.ValorComision = Decimal.Round((Row.Importe * (1 - (DescuentoProntoPago / 100))) * (Row.PorcentajeComision / 100), 2, MidpointRounding.AwayFromZero)

    End Sub

    Public Shared Sub CalcularPorcentajeComisionFila(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByVal DescuentoProntoPago As Decimal)

        If Row.Importe <> 0 And DescuentoProntoPago <> 100 Then
            ' Inverse of CalcularValorComisionFila: 4.90 / (100 × 0.98) × 100 = 5. The guard
            ' avoids dividing by zero when Importe is 0 or the prompt-payment discount is 100.
            Row.PorcentajeComision = Decimal.Round(((Row.ValorComision / (Row.Importe * (1 - (DescuentoProntoPago / 100)))) * 100), 2, MidpointRounding.AwayFromZero)
        Else
            Row.PorcentajeComision = 0
        End If

    End Sub

    Public Shared Sub ActualizarComisionFila(ByRef Row As dsAplicacion.DetallePedidoSalidaRow, ByVal NCliente As String, ByVal Descuento As Boolean, _
        ByVal Descuento2 As Boolean, ByVal DescuentoProntoPago As Decimal, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial, Optional ByVal NTarifaGrupo As Integer = -1)

        Dim EsTarifaPrecios As Boolean = False

        ' The commission is looked up as a tariff-offer price only when the line price equals the
        ' tariff offer price and that offer is active.
        If Row.PrecioDivisa = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa = True Then
            EsTarifaPrecios = True
        End If

        Row.PorcentajeComision = clsDatosArticulo.ComisionCombinacionCliente(NCliente, Row.NArticulo, Row.Talla, Row.Color, IIf(Descuento, Row.Dto, 0), _
            IIf(Descuento2, Row.Dto2, 0), TipoCalculoDescuento, EsTarifaPrecios, NTarifaGrupo)

        ' The value is recalculated so that it matches the newly fetched percentage.
        CalcularValorComisionFila(Row, DescuentoProntoPago)

    End Sub

    ''' <summary>
    ''' Rebuilds the order totals from the line amounts, grouped into one VAT base per tax type.
    ''' </summary>
    Private Sub CalcularTotales()

        Importe = 0 : ImporteDivisa = 0

        'Mantenimiento de IVA.
        dtIva = New dsAplicacion.IvaDataTable
        ' dtIva is replaced on every call, so bases from an earlier calculation never build up.
        Dim DvIva As New DataView(dtIva)

        For Each Row As dsAplicacion.DetallePedidoSalidaRow In dtDetallePedido.Rows

            Importe += Row.Importe
            ImporteDivisa += Row.ImporteDivisa

            'Actualización del iva
            If Row.NTipoIva = "" Then
                ' Lines without a tax type inherit the order's type, and the row itself is
                ' changed.
                Row.NTipoIva = NTipoIva
                Row.NombreTipoIva = NombreTipoIva
            End If

            DvIva.RowFilter = "NTipoIva='" & Row.NTipoIva & "'"

            If DvIva.Count > 0 Then
                ' An existing tax-type row adds the line amount to its base. Otherwise a new row
                ' starts with the line amount as its base and zero quotas.
                DvIva.Item(0).Item("BaseImponible") = ExtraeCampo(DvIva.Item(0).Item("BaseImponible"), 0, "dd/MM/yy") + Row.Importe
            Else
                dtIva.AddIvaRow(Row.NTipoIva, "", Row.Importe, 0, 0, 0)
            End If

        Next

        'Eliminamos si hay bases imponibles 0
        For i As Integer = dtIva.Rows.Count - 1 To 0 Step -1
            ' The loop runs backwards so that removing a row does not shift indexes still to be
            ' visited. Types whose lines net to zero are dropped.
            Dim rowIva As dsAplicacion.IvaRow = DirectCast(dtIva.Rows(i), dsAplicacion.IvaRow)
            If rowIva.BaseImponible = 0 Then
                dtIva.Rows.Remove(rowIva)
            End If
        Next

        'Calculo de los importes de IVA
        Dim DtIvas As New DataTable
        Dim ImporteIvaAcumulado As Decimal = 0
        Dim ImporteRecargoAcumulado As Decimal = 0

        For Each rowIva As dsAplicacion.IvaRow In dtIva.Rows
            ' The prompt-payment discount is applied to each base before its quotas are worked
            ' out. For example, base 100 with 2% gives 98, and 21% VAT on that is 20.58.
            rowIva.BaseImponible = decimal.Round(rowIva.BaseImponible - (rowIva.BaseImponible * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
            ConsultaSQL("SELECT NIva,Nombre,Valor,valorRecargo FROM TiposIva WHERE NIva='" & Replace(rowIva.NTipoIva, "'", "''") & "'", DtIvas, -1)
            ' If the tax type is not found in TiposIva, the row keeps zero quotas and adds nothing
            ' to the totals.
            If DtIvas.Rows.Count > 0 Then
                Dim ValorIva As Decimal = CType(ExtraeCampo(DtIvas.Rows(0).Item("Valor"), 0, "dd/MM/yy"), Decimal)
                Dim ValorRecargo As Decimal = CType(ExtraeCampo(DtIvas.Rows(0).Item("ValorRecargo"), 0, "dd/MM/yy"), Decimal)
                rowIva.NombreTipoIva = ExtraeCampo(DtIvas.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                rowIva.CuotaIva = decimal.Round(rowIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                rowIva.CuotaRecargo = decimal.Round(rowIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)
                rowIva.Total = decimal.Round(rowIva.BaseImponible + rowIva.CuotaIva + rowIva.CuotaRecargo, 2, MidpointRounding.AwayFromZero)
                ' Quotas are rounded per tax type and then summed, so the order VAT equals the sum
                ' of the rows.
                ImporteIvaAcumulado += decimal.Round(rowIva.BaseImponible * (ValorIva / 100), 2, MidpointRounding.AwayFromZero)
                ImporteRecargoAcumulado += decimal.Round(rowIva.BaseImponible * (ValorRecargo / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next

        'Calculo de impuestos y importes totales
        ImporteIva = IIf(NDivisa = 0, ImporteIvaAcumulado, 0)
        ' VAT and surcharge are only counted when NDivisa is exactly 0.
        ImporteRecargo = IIf(NDivisa = 0, ImporteRecargoAcumulado, 0)

        Importe = decimal.Round(Importe, 2, MidpointRounding.AwayFromZero)
        ImporteIva = decimal.Round(ImporteIva, 2, MidpointRounding.AwayFromZero)
        ImporteDescuentoProntoPago = decimal.Round((Importe * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        ImporteDescuentoProntoPagoDivisa = decimal.Round((ImporteDivisa * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        ' The order base is worked out from the summed Importe, not from the per-type bases.
        BaseImponible = decimal.Round(Importe - ((Importe * DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)
        BaseImponibleDivisa = decimal.Round(ImporteDivisa - ((ImporteDivisa * DescuentoProntoPago) / 100), 2, MidpointRounding.AwayFromZero)

        Dim dt As New DataTable
        ' The withholding percentage is found by name. It falls back to 0 when the name is not
        ' found and is forced to 0 when NDivisa is not 0.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & Replace(NombreTipoRetencion, "'", "''") & "'", dt, -1)
        Dim PorRetención As Decimal
        If dt.Rows.Count > 0 Then
            PorRetención = CType(ExtraeCampo(dt.Rows(0).Item("Valor"), 0, "dd/MM/yy"), Decimal)
        Else
            PorRetención = 0
        End If
        PorRetención = IIf(NDivisa = 0, PorRetención, 0)

        ImporteRetencion = decimal.Round((PorRetención * BaseImponible) / 100, 2, MidpointRounding.AwayFromZero)

        ' Continuing the example with a 15% withholding on base 98: 98 + 20.58 - 14.70 = 103.88.
        Total = decimal.Round(BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)
        ' Because the tax terms are zero whenever NDivisa is not 0, TotalDivisa then equals
        ' BaseImponibleDivisa.
        TotalDivisa = decimal.Round(BaseImponibleDivisa + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)

    End Sub

#End Region

End Class
