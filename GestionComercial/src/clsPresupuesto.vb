Imports GestionComercial.ModuloComun
Imports System.Data.SqlClient
''' <summary>
''' Keeps one quote in memory: public header fields plus three typed tables for the lines, the
''' installments and the IVA breakdown. A constructor fills them either with defaults or from the
''' database. CalcularImportes derives every amount from the lines, GenerarVencimientos splits Total
''' into due dates, and Guardar replaces the stored rows in one transaction. The shared members
''' handle single rows, listings, deletion, printing and opening the form without needing an
''' instance.
''' </summary>
Public Class clsPresupuesto
    ''' <summary>
    ''' Serie the number starts with. The loading constructor takes the first character of
    ''' NPresupuesto, and AsignarCodigo uses it as the code prefix.
    ''' </summary>
    Public SeriePresupuesto As String
    ''' <summary>
    ''' Number the quote will be saved under. Guardar may replace it with the next free code when
    ''' another stored quote already has it.
    ''' </summary>
    Public NPresupuesto As String
    ''' <summary>
    ''' Number the rows are currently stored under, empty for a quote not yet saved. Guardar deletes
    ''' under this key and inserts under NPresupuesto, so changing NPresupuesto renames the quote.
    ''' After a successful save both are made equal.
    ''' </summary>
    Public NPresupuestoModificando As String
    Public NCliente As String
    Public NombreCliente As String
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    ''' <summary>
    ''' When False the quote is unpriced: Guardar skips the payment method check and Imprimir picks
    ''' the unvalued report layout.
    ''' </summary>
    Public Valorado As Boolean
    Public IvaXLinea As Boolean
    ''' <summary>
    ''' Switches for the two line discounts. When one is off, CalcularImporteFila treats that line's
    ''' Dto or Dto2 as zero without clearing the stored percentage.
    ''' </summary>
    Public Descuento As Boolean
    Public Descuento2 As Boolean
    ''' <summary>
    ''' Header IVA code. CalcularTotales copies it into any line whose own IVA code is empty before
    ''' grouping.
    ''' </summary>
    Public NTipoIva As String
    Public NombreTipoIva As String
    ''' <summary>
    ''' The retention code is what gets saved, while CalcularTotales looks up the rate by
    ''' NombreTipoRetencion.
    ''' </summary>
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    ''' <summary>
    ''' Sum of the line Importe values in company currency; the Divisa twins hold the same figures
    ''' in the quote's currency.
    ''' </summary>
    Public Importe As Decimal
    Public ImporteDivisa As Decimal
    ''' <summary>
    ''' Prompt payment discount as a percentage. It is applied to every IVA base, to BaseImponible
    ''' and to the commission value of each line.
    ''' </summary>
    Public DescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPagoDivisa As Decimal
    Public BaseImponible As Decimal
    Public BaseImponibleDivisa As Decimal
    Public ImporteIva As Decimal
    Public Total As Decimal
    Public TotalDivisa As Decimal
    ''' <summary>
    ''' Payment method code, matched against FormasPago.CPago. It is saved only when TipoFormaPago
    ''' is FormaPago; otherwise NULL is written.
    ''' </summary>
    Public NFormaPago As String
    Public NombreFormaPago As String
    ''' <summary>
    ''' Values stored as numbers in the Clase column of VencimientosPresupuestos; a NULL class is
    ''' read back as Contado.
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon = 0
        Pagare = 1
        Remesa = 2
        Contado = 3
        Transferencia = 4
        RemesaExportacion = 5
    End Enum
    ''' <summary>
    ''' Saved as its numeric value in Presupuestos.FPago. Contado produces one installment on the
    ''' quote date whatever payment method is set.
    ''' </summary>
    Public Enum TiposFormasPago
        Contado
        FormaPago
    End Enum
    ''' <summary>The states a quote goes through (Presupuestos.Estado holds them as text).</summary>
    Public Enum Estados
        Pendiente
        Aceptado
        Rechazado
        PasadoAPedido
    End Enum
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    ''' <summary>
    ''' Sums of the installment rows, kept up to date by CalcularTotalVencimientos. Guardar compares
    ''' TotalVencimientos with Total to decide whether the installments must be regenerated.
    ''' </summary>
    Public TotalVencimientos As Decimal
    Public TotalVencimientosDivisa As Decimal
    Public NTransportista As String
    Public NombreTransportista As String
    Public NRepresentante As String
    Public NombreRepresentante As String
    ''' <summary>
    ''' The customer's default discounts, read from Clientes when a quote is loaded.
    ''' </summary>
    Public DescuentoDefectoCliente As Decimal
    Public Descuento2DefectoCliente As Decimal
    Public FechaPresupuesto As Date
    ''' <summary>
    ''' Kept as text. Guardar writes NULL when it is empty and otherwise converts it with CDate, so
    ''' any non-empty value must parse as a date.
    ''' </summary>
    Public FechaRespuesta As String
    ''' <summary>
    ''' Text state such as "PENDIENTE". CargarTablaPresupuestos colours list rows by exact
    ''' upper-case matches of these texts.
    ''' </summary>
    Public Estado As String
    Public SubcuentaCliente As String
    Public EmailCliente As String
    Public FaxCliente As String
    Public TelefonoCliente As String
    Public NIFCliente As String
    Public NombreComercialCliente As String
    Public DireccionEnvio As String
    Public DireccionEntrega As String
    Public CPostal As String
    Public Poblacion As String
    Public Provincia As String
    Public Pais As String
    ''' <summary>
    ''' Multi-line address block for printing, built once by the loading constructor from the name
    ''' and address fields; later edits to those fields do not rebuild it.
    ''' </summary>
    Public DatosImpresionCliente As String
    Public ObservacionesEnvio As String
    Public NGrupoTarifa As Integer
    Public NTarifa As Integer
    ''' <summary>
    ''' Currency of the quote. CalcularImporteFila treats a value of zero or below as the company
    ''' currency, while CalcularTotales computes IVA, recargo and retention only when it is exactly
    ''' zero.
    ''' </summary>
    Public NDivisa As Integer
    Public SimboloDivisa As String
    Public Divisa As String
    ''' <summary>
    ''' Multiplier from the company-currency price to the quote-currency price: PrecioDivisa =
    ''' Precio × factor, so a factor of 1.2 turns a price of 10 into 12.
    ''' </summary>
    Public FactorConversionDivisa As Decimal
    ''' <summary>
    ''' Initialised to False and not read elsewhere in the class. CalcularImporteFilaVencimiento
    ''' takes a flag of the same name that decides which installment amount is derived.
    ''' </summary>
    Public VisualizarDivisaEmpresa As Boolean
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    Public ImprimirObservaciones As Boolean
    Public CopiarObservacionesAlPedido As Boolean
    ''' <summary>
    ''' In-memory line, installment and IVA tables. CalcularTotales and GenerarVencimientos replace
    ''' dtIva and dtVencimientos with new instances, so a reference held to an old table stops
    ''' reflecting the quote.
    ''' </summary>
    Public dtDetallePresupuesto As dsAplicacion.DetallePresupuestoDataTable
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    Public dtIva As dsAplicacion.IvaDataTable
    ''' <summary>
    ''' New quote: defaults only, with the next free number of the first serie already assigned.
    ''' </summary>
    Public Sub New()
        InicializarVariables()

    End Sub
    ''' <summary>
    ''' Loads the quote with number CodigoPresupuesto. Defaults are set first, so an unknown number
    ''' leaves a blank new quote with a freshly assigned number and an empty
    ''' NPresupuestoModificando.
    ''' </summary>
    Public Sub New(ByVal CodigoPresupuesto As String)
        InicializarVariables()
        Dim dt As New DataTable
        Dim dtVencimientosConsulta As New DataTable
        Dim MiDataRow As DataRow
        ' Returns one row with the stored header plus display names from left-joined tables. A
        ' missing customer, operator or payment method therefore leaves those names NULL instead
        ' of dropping the quote. Operator names come from the database named by BasePrincipal.
        ConsultaSQL("SELECT Clientes.Dto AS DtoCli,Clientes.Dto2 AS DtoCli2, " & BasePrincipal & "..Operarios.Nombre As Operario,Representantes.Nombre As Representante, Transportistas.Nombre AS Transportista, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion, Clientes.CodContable as SubcuentaCliente,Presupuestos.EMail as EMailCliente,Presupuestos.Fax as FaxCliente,Presupuestos.Telefono as TelefonoCliente,Presupuestos.Nif as NifCliente,Presupuestos.NombreComercialCliente ,Divisas.Simbolo AS SimboloDivisa,Divisas.Nombre AS Divisa, Presupuestos.* FROM Presupuestos LEFT OUTER JOIN Clientes ON Presupuestos.NCliente = Clientes.NCliente LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON Presupuestos.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN Transportistas ON Presupuestos.NTransportista=Transportistas.NTransportista LEFT OUTER JOIN TiposRetencion ON Presupuestos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON Presupuestos.CPago = FormasPago.CPago LEFT OUTER JOIN Representantes ON Presupuestos.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN TiposIVA ON Presupuestos.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN Divisas ON Presupuestos.NDivisa = Divisas.NDivisa WHERE Presupuestos.NPresupuesto='" & CodigoPresupuesto & "'", dt)
        If dt.Rows.Count > 0 Then
            MiDataRow = dt.Rows(0)
            ' Serie is the first character of the number, matching the serie-plus-year layout that
            ' AsignarCodigo builds.
            SeriePresupuesto = Mid(ExtraeCampo(MiDataRow("NPresupuesto")), 1, 1)
            NPresupuesto = ExtraeCampo(MiDataRow("NPresupuesto"))
            ' Marks the quote as stored under this number, so Guardar replaces it instead of
            ' adding a second copy.
            NPresupuestoModificando = ExtraeCampo(MiDataRow("NPresupuesto"))

            NCliente = ExtraeCampo(MiDataRow("NCliente"))
            NombreCliente = ExtraeCampo(MiDataRow("Cliente"))

            ' A NULL date becomes today's date, both for the quote date and for the answer date.
            FechaPresupuesto = ExtraeCampo(MiDataRow("Fecha"), Now.Date)
            FechaRespuesta = CDate(ExtraeCampo(MiDataRow("FechaRespuesta"), Now.Date))
            Estado = ExtraeCampo(MiDataRow("Estado"), "")

            Observaciones = ExtraeCampo(MiDataRow("Observaciones"))
            Valorado = ExtraeCampo(MiDataRow("Valorado"), True)
            IvaXLinea = ExtraeCampo(MiDataRow("IvaXLinea"), False)
            ' Turns the stored value into a plain True or False, with NULL read as False.
            Archivado = IIf(ExtraeCampo(MiDataRow("Archivado"), False) = True, True, False)
            Descuento = ExtraeCampo(MiDataRow("Descuento"), False)
            Descuento2 = ExtraeCampo(MiDataRow("Descuento2"), False)
            NTipoIva = ExtraeCampo(MiDataRow("TipoIva"))
            ' "<NINGUNO>" is shown when the IVA or retention code has no matching row in its
            ' table.
            NombreTipoIva = ExtraeCampo(MiDataRow("NombreIVA"), "<NINGUNO>")
            NTipoRetencion = ExtraeCampo(MiDataRow("TipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(MiDataRow("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(MiDataRow("Importe"), 0)
            ImporteDivisa = ExtraeCampo(MiDataRow("ImporteDivisa"), 0)
            DescuentoProntoPago = ExtraeCampo(MiDataRow("DtoPPago"), 0)
            BaseImponible = ExtraeCampo(MiDataRow("BaseImponible"), 0)
            BaseImponibleDivisa = ExtraeCampo(MiDataRow("BaseImponibleDivisa"), 0)
            ImporteIva = ExtraeCampo(MiDataRow("ImporteIVA"), 0)
            Total = ExtraeCampo(MiDataRow("Total"), 0)
            TotalDivisa = ExtraeCampo(MiDataRow("TotalDivisa"), 0)
            NFormaPago = ExtraeCampo(MiDataRow("CPago"))
            NombreFormaPago = ExtraeCampo(MiDataRow("FormaPago"))
            ' FPago holds the numeric value of TiposFormasPago as text; a NULL or "0" gives
            ' Contado.
            TipoFormaPago = TextoNumerico(ExtraeCampo(MiDataRow("FPago"), "0"))
            ImporteRetencion = ExtraeCampo(MiDataRow("ImporteRetencion"), 0)
            ImporteRecargo = ExtraeCampo(MiDataRow("ImporteRecargo"), 0)
            NOperario = ExtraeCampo(MiDataRow("NOperario"))
            NombreOperario = ExtraeCampo(MiDataRow("Operario"))
            NTransportista = ExtraeCampo(MiDataRow("NTransportista"))
            NombreTransportista = ExtraeCampo(MiDataRow("Transportista"))
            DireccionEnvio = ExtraeCampo(MiDataRow("DireccionEnvio"))
            DireccionEntrega = ExtraeCampo(MiDataRow("DireccionEntrega"))
            NRepresentante = ExtraeCampo(MiDataRow("NRepresentante"))
            NombreRepresentante = ExtraeCampo(MiDataRow("Representante"))
            DescuentoDefectoCliente = ExtraeCampo(MiDataRow("DtoCli"), 0)
            Descuento2DefectoCliente = ExtraeCampo(MiDataRow("DtoCli2"), 0)
            SubcuentaCliente = ExtraeCampo(MiDataRow("SubcuentaCliente"))
            EmailCliente = ExtraeCampo(MiDataRow("EMailCliente"))
            FaxCliente = ExtraeCampo(MiDataRow("FaxCliente"))
            TelefonoCliente = ExtraeCampo(MiDataRow("TelefonoCliente"))
            NIFCliente = ExtraeCampo(MiDataRow("NIfCliente"))
            NombreComercialCliente = ExtraeCampo(MiDataRow("NombreComercialCliente"))
            CPostal = ExtraeCampo(MiDataRow("CPostal"))
            Poblacion = ExtraeCampo(MiDataRow("Poblacion"))
            Provincia = ExtraeCampo(MiDataRow("Provincia"))

            Pais = ExtraeCampo(MiDataRow("Pais"))
            ObservacionesEnvio = ExtraeCampo(MiDataRow("ObservacionesEnvio"))
            ' Quotes saved without a calculation mode fall back to adding the two discounts
            ' together.
            TipoCalculoDescuentoComercial = ExtraeCampo(MiDataRow("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos)
            NGrupoTarifa = ExtraeCampo(MiDataRow("NGrupoTarifas"), 0)
            NTarifa = ExtraeCampo(MiDataRow("NTarifa"), 0)
            NDivisa = ExtraeCampo(MiDataRow("NDivisa"), 0)
            ' Without a currency row, the euro sign, an empty currency name and a factor of 1 are
            ' used.
            SimboloDivisa = ExtraeCampo(MiDataRow("SimboloDivisa"), "€")
            Divisa = ExtraeCampo(MiDataRow("Divisa"), "")
            FactorConversionDivisa = ExtraeCampo(MiDataRow("FactorConversionDivisa"), 1)
            ImprimirObservaciones = ExtraeCampo(MiDataRow("ImprimirObservaciones"), True)
            CopiarObservacionesAlPedido = ExtraeCampo(MiDataRow("CopiarObservacionesAlPedido"), True)
            ' Builds the print block line by line. Example: no shipping address, name N, no trade
            ' name, delivery address D, postal code P, town T, no province and country C give four
            ' lines: "N", "D", "P - T", "C". A non-empty DireccionEnvio replaces both the name
            ' line and the trade name line.
            DatosImpresionCliente = (IIf(DireccionEnvio = "", NombreCliente & vbNewLine & IIf(NombreComercialCliente = "", "", NombreComercialCliente & vbNewLine), DireccionEnvio & vbNewLine) & IIf(DireccionEntrega = "", "", DireccionEntrega & vbNewLine) & IIf(CPostal = "", "", CPostal) & IIf(CPostal <> "" And Poblacion <> "", " - ", "") & IIf(Poblacion = "", "", Poblacion) & IIf(CPostal <> "" Or Poblacion <> "", vbNewLine, "") & IIf(Provincia = "", "", Provincia & vbNewLine) & Pais)
            ' Installments come back in Numero order with NULLs replaced: number 0, total 0 and
            ' the Contado class.
            ConsultaSQL("SELECT ISNULL(Numero,0) AS Numero,ISNULL(Fecha,'01/01/00') AS  Fecha,ISNULL(Total,0) as Total,ISNULL(Clase," & ClasesVencimientos.Contado & ") as NClase,ISNULL(TotalDivisa,0) as TotalDivisa, ISNULL(TotalDivisa,0) as TotalDivisa FROM VencimientosPresupuestos WHERE NPresupuesto='" & CodigoPresupuesto & "' ORDER BY Numero", dtVencimientosConsulta)
            For Each MiDataRow In dtVencimientosConsulta.Rows
                ' Each stored installment is added to the typed table, with its class name
                ' resolved by clsAlbaranSalida.
                dtVencimientos.AddVencimientosRow(MiDataRow("Numero"), MiDataRow("Fecha"), MiDataRow("Total"), clsAlbaranSalida.NombreClaseVencimiento(MiDataRow("NClase")), MiDataRow("NClase"), MiDataRow("TotalDivisa"), "")
            Next
            ' SUM over an empty table yields DBNull, which ExtraeCampo turns into 0.
            TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)
            TotalVencimientosDivisa = ExtraeCampo(dtVencimientos.Compute("SUM(TotalDivisa)", ""), 0)
            ' The stored IVA rows are read here, but CalcularImportes below rebuilds dtIva from
            ' the lines, so only the recomputed breakdown remains.
            ConsultaSQL("SELECT ISNULL(IvaPresupuesto.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(IvaPresupuesto.BaseImponible,0) AS BaseImponible,ISNULL(IvaPresupuesto.CuotaIva,0) as CuotaIva,ISNULL(IvaPresupuesto.CuotaRecargo,0) as CuotaRecargo,ISNULL(IvaPresupuesto.Total,0) as Total FROM IvaPresupuesto LEFT OUTER JOIN TiposIva ON IvaPresupuesto.TipoIva=TiposIva.NIva WHERE IvaPresupuesto.NPresupuesto='" & CodigoPresupuesto & "'", dtIva)
            ' Lines are read in NConcepto order with NULLs turned into 0 or empty text. This
            ' undoes Guardar writing zero amounts and an empty colour or size as NULL.
            ConsultaSQL("SELECT ISNULL(ArticulosPresupuestos.NConcepto,0) AS NConcepto,ISNULL(ArticulosPresupuestos.NArticulo,0) as NArticulo,ISNULL(ArticulosPresupuestos.Referencia,'') as Referencia,ISNULL(ArticulosPresupuestos.CodBarras,'') as CodBarras,ISNULL(ArticulosPresupuestos.CodBarras2,'') as CodBarras2,ISNULL(ArticulosPresupuestos.ReferenciaCliente,'') as ReferenciaCliente,ISNULL(ArticulosPresupuestos.CodBarrasCliente,'') as CodBarrasCliente,ISNULL(ArticulosPresupuestos.ReferenciaProveedor,'') as ReferenciaProveedor,ISNULL(ArticulosPresupuestos.CodBarrasProveedor,'') as CodBarrasProveedor,ISNULL(ArticulosPresupuestos.Concepto,'') as Concepto,ISNULL(ArticulosPresupuestos.Color,'') as Color,ISNULL(ArticulosPresupuestos.Talla,'') as Talla,ISNULL(ArticulosPresupuestos.Cantidad,0) as Cantidad,ISNULL(ArticulosPresupuestos.NMedida,'') as NMedida,ISNULL(ArticulosPresupuestos.CantidadMedida,1) as CantidadMedida,ISNULL(ArticulosPresupuestos.Precio,0) as Precio,ISNULL(ArticulosPresupuestos.Dto,0) as Dto,ISNULL(ArticulosPresupuestos.Dto2,0) as Dto2,ISNULL(ArticulosPresupuestos.Importe,0) as Importe,ISNULL(ArticulosPresupuestos.ImporteConDto1,0) as ImporteConDto1,ISNULL(ArticulosPresupuestos.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(ArticulosPresupuestos.PorcComision,0) as PorcentajeComision,ISNULL(ArticulosPresupuestos.ValorComision,0) as ValorComision,ISNULL(ArticulosPresupuestos.PrecioDivisa,0) as PrecioDivisa, ISNULL(ArticulosPresupuestos.ImporteDivisa,0) as ImporteDivisa, ISNULL(ArticulosPresupuestos.ImporteConDto1Divisa,0) as ImporteConDto1Divisa,ISNULL(ArticulosPresupuestos.PrecioTarifa,0) as PrecioTarifa,ISNULL(ArticulosPresupuestos.PrecioOfertaTarifa,0) as PrecioOfertaTarifa,ISNULL(ArticulosPresupuestos.OfertaActivaTarifa,'0') as OfertaActivaTarifa FROM ArticulosPresupuestos  LEFT OUTER JOIN TiposIva ON ArticulosPresupuestos.TipoIva=TiposIva.NIva WHERE NPresupuesto='" & CodigoPresupuesto & "' ORDER BY NConcepto", dtDetallePresupuesto)
            ' Recomputes every line, every total and the IVA table from the loaded lines,
            ' overwriting the totals just read from the header row.
            CalcularImportes()

        End If
    End Sub

    ''' <summary>
    ''' Validates, recalculates and writes the whole quote. It returns False with MensajeError set
    ''' on a failed check or a failed statement, and True after the commit. Checks run in this
    ''' order: customer name, number collision, operator, payment method; the first one that fails
    ''' stops the save.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim dt As New DataTable
        Dim FechaResp As String
        If NombreCliente.Trim = "" Then
            MensajeError = "El nombre del cliente no ha sido especificado."
            Return False
        End If

        'Si ha cambiado el nº del presupuesto comprobamos que no exista.
        If NPresupuestoModificando <> NPresupuesto Then
            dt = New DataTable
            ' Only runs when the number was changed, which includes a new quote, since its
            ' NPresupuestoModificando is empty.
            ConsultaSQL("SELECT * FROM Presupuestos WHERE NPresupuesto='" & SqlStr(NPresupuesto) & "'", dt)
            If dt.Rows.Count > 0 Then
                ' On a collision the quote takes the next free code for its serie and quote date,
                ' without telling the caller. Read NPresupuesto after saving to see the final
                ' number.
                NPresupuesto = AsignarCodigo(SeriePresupuesto, FechaPresupuesto)
            End If

        End If
        dt = New DataTable()
        ' The operator must exist in the main database. The saved operator is the logged-in one
        ' (NOperarioActual), replacing whatever was loaded.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", dt)
        If dt.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        If Valorado Then
            ' A priced quote on a payment method needs the method code, because
            ' GenerarVencimientos looks up the days and the class by it.
            If TipoFormaPago = TiposFormasPago.FormaPago And NFormaPago = "" Then
                MensajeError = "Debe introducir la forma de pago del presupuesto"
                Return False
            End If
        End If

        ' Empty text is written as SQL NULL; otherwise the date is formatted by SqlFecha and
        ' quoted.
        If FechaRespuesta = "" Then
            FechaResp = "NULL"

        Else
            FechaResp = "'" & SqlFecha(CDate(FechaRespuesta), False) & "'"
        End If

        ' Totals are recomputed before writing, so the stored header matches the stored lines.
        ' This also has to happen before the installment check that compares Total against
        ' TotalVencimientos.
        CalcularImportes()

        'Recombinamos los vencimientos de nuevo si han cambiado los importes cargados
        If Total <> TotalVencimientos Then GenerarVencimientos()

        ' From here on, all statements run in one transaction. Each EjecutaSQLTransaccion returns
        ' an empty string on success or the error text, and every later step runs only while that
        ' text is empty.
        Conexion.Open()
        Dim Sql As String = ""

        Dim Tran As SqlTransaction
        IniciaTransaccion(Conexion, Tran)
        ' Delete, then insert: the four tables are cleared under the old key, so a changed number
        ' moves the quote. For a new quote that key is empty.
        Sql = EjecutaSQLTransaccion("DELETE FROM Presupuestos WHERE NPresupuesto='" & NPresupuestoModificando & "'", Tran)

        If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM ArticulosPresupuestos WHERE NPresupuesto='" & NPresupuestoModificando & "'", Tran)
        If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM VencimientosPresupuestos WHERE NPresupuesto='" & NPresupuestoModificando & "'", Tran)
        If Sql = "" Then Sql = EjecutaSQLTransaccion("DELETE FROM IvaPresupuesto WHERE NPresupuesto='" & NPresupuestoModificando & "'", Tran)
        ' Header insert. NULL is written for an empty IVA or retention code, and for the payment
        ' code when the type is Contado. Amounts go through Str, which always writes a period as
        ' the decimal separator.
        If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO Presupuestos(NPresupuesto,NCliente,Cliente,NombreComercialCliente,NIF,EMail,Fax,Telefono,NOperario,Fecha,FechaRespuesta,Estado,Observaciones,Valorado,IvaXLinea,NTransportista,DireccionEnvio,DireccionEntrega,CPostal,Poblacion,Provincia,Pais,Archivado,BaseImponible,BaseImponibleDivisa,TipoIva,ImporteIva,Total,TotalDivisa,CPago,FPago,Importe,ImporteDivisa,Descuento,Descuento2,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo,NRepresentante,TipoCalculoDescuentoComercial,ObservacionesEnvio,NGrupoTarifas,NTarifa,NDivisa,FactorConversionDivisa,ImprimirObservaciones,CopiarObservacionesAlPedido) VALUES (" & _
                "'" & SqlStr(NPresupuesto) & "','" & _
                SqlStr(NCliente) & "','" & _
                SqlStr(NombreCliente) & "','" & _
                SqlStr(NombreComercialCliente) & "','" & _
                SqlStr(NIFCliente) & "','" & _
                SqlStr(EmailCliente) & "','" & _
                SqlStr(FaxCliente) & "','" & _
                SqlStr(TelefonoCliente) & "'," & _
                NOperario & ",'" & _
                SqlFecha(FechaPresupuesto, False) & "'," & _
                FechaResp & " ,'" & _
                SqlStr(Estado) & "','" & _
                SqlStr(Observaciones) & "','" & _
                IIf(Valorado, "1", "0") & _
                "','" & IIf(IvaXLinea, "1", "0") & _
                "','" & SqlStr(NTransportista) & _
                "','" & SqlStr(DireccionEnvio) & _
                "','" & SqlStr(DireccionEntrega) & _
                "','" & SqlStr(CPostal) & _
                "','" & SqlStr(Poblacion) & _
                "','" & SqlStr(Provincia) & _
                "','" & SqlStr(Pais) & "','" & IIf(Archivado, "True", "False") & "','" & _
                Str(BaseImponible) & "','" & _
                Str(BaseImponibleDivisa) & "'," & _
                IIf(NTipoIva = "", "null", "'" & SqlStr(NTipoIva) & "'") & ",'" & _
                Str(ImporteIva) & "','" & _
                Str(Total) & "','" & _
                Str(TotalDivisa) & "'," & _
                IIf(TipoFormaPago = TiposFormasPago.FormaPago, "'" & SqlStr(NFormaPago) & "'", "null") & ",'" & _
                CStr(TipoFormaPago) & "','" & _
                Str(Importe) & "','" & _
                Str(ImporteDivisa) & "','" & _
                IIf(Descuento, "1", "0") & "','" & _
                IIf(Descuento2, "1", "0") & "','" & _
                Str(DescuentoProntoPago) & "'," & _
                IIf(NTipoRetencion = "", "null", "'" & SqlStr(NTipoRetencion) & "'") & ",'" & _
                Str(ImporteRetencion) & "','" & _
                Str(ImporteRecargo) & "','" & _
                SqlStr(NRepresentante) & "','" & _
                TipoCalculoDescuentoComercial & "','" & _
                SqlStr(ObservacionesEnvio) & "','" & _
                NGrupoTarifa & "','" & _
                NTarifa & "','" & _
                NDivisa & "','" & _
                Str(FactorConversionDivisa) & "','" & _
                SqlBooleano(ImprimirObservaciones) & "','" & _
                SqlBooleano(CopiarObservacionesAlPedido) & _
                "')", Tran)
        ' One row per installment, stopping at the first failure.
        For Each RowVen As dsAplicacion.VencimientosRow In dtVencimientos.Rows
            If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO VencimientosPresupuestos (NPresupuesto,Numero,Fecha,Clase,Total,TotalDivisa) VALUES ('" & SqlStr(NPresupuesto) & "','" & RowVen.Numero & "','" & SqlFecha(RowVen.Fecha, True) & "','" & CStr(RowVen.NClase) & "','" & Str(RowVen.Total) & "','" & Str(RowVen.TotalDivisa) & "')", Tran)
            If Sql <> "" Then Exit For
        Next

        ' One row per line. Zero quantities, prices, discounts, amounts and commissions, and an
        ' empty colour or size, become NULL; the loading constructor reads them back as 0 or empty
        ' text.
        For Each RowDetalle As dsAplicacion.DetallePresupuestoRow In dtDetallePresupuesto.Rows
            If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO ArticulosPresupuestos (NPresupuesto,NConcepto,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,Precio,PrecioDivisa,Dto,Dto2,TipoIva,Importe,ImporteDivisa,ImporteConDto1,ImporteConDto1Divisa,PorcComision,ValorComision,PrecioTarifa,PrecioOfertaTarifa,OfertaActivaTarifa) VALUES (" & _
                "'" & _
                SqlStr(NPresupuesto) & "','" & _
                CStr(RowDetalle.NConcepto) & "','" & _
                SqlStr(RowDetalle.Referencia) & "','" & _
                SqlStr(RowDetalle.CodBarras) & "','" & _
                SqlStr(RowDetalle.CodBarras2) & "','" & _
                SqlStr(RowDetalle.ReferenciaCliente) & "','" & _
                SqlStr(RowDetalle.CodBarrasCliente) & "','" & _
                SqlStr(RowDetalle.ReferenciaProveedor) & "','" & _
                SqlStr(RowDetalle.CodBarrasProveedor) & "','" & _
                CStr(RowDetalle.NArticulo) & "','" & _
                SqlStr(RowDetalle.Concepto) & "'," & _
                IIf(RowDetalle.Color = "", "null", "'" & SqlStr(RowDetalle.Color) & "'") & "," & _
                IIf(RowDetalle.Talla = "", "null", "'" & SqlStr(RowDetalle.Talla) & "'") & "," & _
                IIf(RowDetalle.Cantidad = 0, "null", "'" & Str(RowDetalle.Cantidad) & "'") & ",'" & _
                SqlStr(RowDetalle.NMedida) & "','" & _
                Str(RowDetalle.CantidadMedida) & "'," & _
                IIf(RowDetalle.Precio = 0, "null", "'" & Str(RowDetalle.Precio) & "'") & "," & _
                IIf(RowDetalle.PrecioDivisa = 0, "null", "'" & Str(RowDetalle.PrecioDivisa) & "'") & "," & _
                IIf(RowDetalle.Dto = 0, "null", "'" & Str(RowDetalle.Dto) & "'") & "," & _
                IIf(RowDetalle.Dto2 = 0, "null", "'" & Str(RowDetalle.Dto2) & "'") & ",'" & _
                SqlStr(RowDetalle.NTipoIva) & "'," & _
                IIf(RowDetalle.Importe = 0, "null", "'" & Str(RowDetalle.Importe) & "'") & "," & _
                "" & _
                IIf(RowDetalle.ImporteDivisa = 0, "null", "'" & Str(RowDetalle.ImporteDivisa) & "'") & "," & _
                "" & _
                IIf(RowDetalle.ImporteConDto1 = 0, "null", "'" & Str(RowDetalle.ImporteConDto1) & "'") & "," & _
                "" & _
                IIf(RowDetalle.ImporteConDto1Divisa = 0, "null", "'" & Str(RowDetalle.ImporteConDto1Divisa) & "'") & "," & _
                "" & _
                IIf(RowDetalle.PorcentajeComision = 0, "null", "'" & Str(RowDetalle.PorcentajeComision) & "'") & "," & _
                IIf(RowDetalle.ValorComision = 0, "null", "'" & Str(RowDetalle.ValorComision) & "'") & "," & _
                Str(RowDetalle.PrecioTarifa) & "," & _
                Str(RowDetalle.PrecioOfertaTarifa) & ",'" & _
                SqlBooleano(RowDetalle.OfertaActivaTarifa) & "')", Tran)

            ' Stops inserting lines once a statement has failed; the error text in Sql is kept for
            ' the message.
            If Sql <> "" Then Exit For
        Next


        ' IVA rows come from the dtIva just rebuilt by CalcularImportes. After a failure the loop
        ' keeps iterating but runs no statement.
        For Each RowIva As dsAplicacion.IvaRow In dtIva.Rows
            If Sql = "" Then Sql = EjecutaSQLTransaccion("INSERT INTO IvaPresupuesto (NPresupuesto,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & SqlStr(NPresupuesto) & "','" & SqlStr(RowIva.NTipoIva) & "','" & Str(RowIva.BaseImponible) & "','" & Str(RowIva.CuotaIva) & "','" & Str(RowIva.CuotaRecargo) & "','" & Str(RowIva.Total) & "')", Tran)

        Next

        ' Commits only when every statement succeeded. On failure the connection is closed without
        ' a commit and the error text is returned in MensajeError.
        If Sql = "" Then
            Tran.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando el presupuesto. No se ha realizado ningún cambio en la base de datos" & vbNewLine & "Detalle del error: " & Sql
            Return False
        End If

        If Sql = "" Then
            ' From now on the quote counts as stored under its current number, so the next Guardar
            ' replaces these rows.
            NPresupuestoModificando = NPresupuesto
            Return True
        Else
        End If

    End Function
    ''' <summary>
    ''' Recomputes each line's amounts and then its commission, which depends on the freshly
    ''' computed Importe. It finishes with the header totals and the IVA table, which depend on
    ''' both. Call it after any change to lines, discounts, currency or the prompt payment discount.
    ''' </summary>
    Public Sub CalcularImportes()

        For Each RowDetalle As dsAplicacion.DetallePresupuestoRow In dtDetallePresupuesto.Rows
            ' A currency number of zero or below counts as company currency, so the document price
            ' is derived from Precio; otherwise Precio is derived from PrecioDivisa.
            CalcularImporteFila(RowDetalle, Valorado, Descuento, Descuento2, TipoCalculoDescuentoComercial, IIf(NDivisa <= 0, True, False), FactorConversionDivisa)
            CalcularValorComisionFila(RowDetalle, DescuentoProntoPago)
        Next
        CalcularTotales()

    End Sub


    ''' <summary>
    ''' Shared so that a single edited line can be recomputed with the quote's settings. Amounts are
    ''' computed twice, once from Precio and once from PrecioDivisa, with the same discount rules.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetallePresupuestoRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial, ByVal DivisaEmpresa As Boolean, ByVal FactorConversionDivisa As Decimal)
        ' A discount switched off on the quote counts as zero here without altering the line's
        ' stored percentage.
        Dim Dto As Decimal = IIf(Descuento, Row.Dto, 0)
        Dim Dto2 As Decimal = IIf(Descuento2, Row.Dto2, 0)
        'Cuando la divisa de la empresa es diferente a la del documento se rellenará un campo con los importes en divisa de la empresa, misma cantidad y talla y color que el de la divisa especificada en el documento
        If DivisaEmpresa Then
            ' Company-currency quote: the document price follows the company price, rounded to the
            ' sales decimals.
            Row.PrecioDivisa = Math.Round(Row.Precio * FactorConversionDivisa, Aplicacion.Decimales.NumDigitosVenta)
        ElseIf FactorConversionDivisa <> 0 Then
            ' Foreign-currency quote: the company price is derived back, so PrecioDivisa 12 with
            ' factor 1.2 gives Precio 10. A zero factor leaves Precio at 0 instead of dividing by
            ' zero.
            Row.Precio = Math.Round(Row.PrecioDivisa / FactorConversionDivisa, Aplicacion.Decimales.NumDigitosVenta)
        Else
            Row.Precio = 0
        End If


        ' A zero quantity or price gives zero amounts on that side, which Guardar then stores as
        ' NULL.
        If Row.Cantidad = 0 Or Row.Precio = 0 Then
            Row.Importe = 0
            Row.ImporteConDto1 = 0
        Else
            ' Amount after the first discount only: price 10 × quantity 3 with Dto 10 gives 30 − 3
            ' = 27.
            Row.ImporteConDto1 = Row.Precio * Row.Cantidad - Row.Precio * Row.Cantidad * Dto / 100
            ' Cascade mode applies Dto2 to the already discounted amount: 27 − 27 × 5/100 = 25.65.
            ' The other branch adds both percentages on the gross amount: 30 − 30 × 15/100 =
            ' 25.50. Neither result is rounded here.
            If TipoCalculoDescuento = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then

                Row.Importe = Row.ImporteConDto1 - (Row.ImporteConDto1 * Dto2) / 100
            Else
                Row.Importe = Row.Precio * Row.Cantidad - (Row.Precio * Row.Cantidad * (Dto + Dto2)) / 100
            End If
        End If

        ' Same two formulas on the quote-currency price, so Importe and ImporteDivisa differ only
        ' through the conversion of the price.
        If Row.Cantidad = 0 Or Row.PrecioDivisa = 0 Then
            Row.ImporteDivisa = 0
            Row.ImporteConDto1Divisa = 0
        Else
            Row.ImporteConDto1Divisa = Row.PrecioDivisa * Row.Cantidad - Row.PrecioDivisa * Row.Cantidad * Dto / 100
            If TipoCalculoDescuento = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then

                Row.ImporteDivisa = Row.ImporteConDto1Divisa - (Row.ImporteConDto1Divisa * Dto2) / 100
            Else
                Row.ImporteDivisa = Row.PrecioDivisa * Row.Cantidad - (Row.PrecioDivisa * Row.Cantidad * (Dto + Dto2)) / 100
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commission value: the line amount less the prompt payment discount, times the commission
    ''' percentage, rounded half away from zero. Example: Importe 25.50, prompt discount 2 and
    ''' commission 5 give 25.50 × 0.98 × 0.05 = 1.2495, stored as 1.25.
    ''' </summary>
    Public Shared Sub CalcularValorComisionFila(ByRef Row As dsAplicacion.DetallePresupuestoRow, ByVal DescuentoProntoPago As Decimal)
        Row.ValorComision = Math.Round((Row.Importe * (1 - (DescuentoProntoPago / 100))) * (Row.PorcentajeComision / 100), 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Inverse of CalcularValorComisionFila, for when the value is edited: 1.25 / 24.99 × 100 =
    ''' 5.002, stored as 5.00. A zero amount or a 100% prompt discount would make the divisor zero,
    ''' so the percentage is set to 0 instead.
    ''' </summary>
    Public Shared Sub CalcularPorcentajeComisionFila(ByRef Row As dsAplicacion.DetallePresupuestoRow, ByVal DescuentoProntoPago As Decimal)
        If Row.Importe <> 0 And DescuentoProntoPago <> 100 Then
            Row.PorcentajeComision = Math.Round((Row.ValorComision / (Row.Importe * (1 - (DescuentoProntoPago / 100)))) * 100, 2, MidpointRounding.AwayFromZero)
        Else
            Row.PorcentajeComision = 0
        End If
    End Sub

    ''' <summary>
    ''' Fetches the commission percentage for the line's customer, article, size, colour and active
    ''' discounts from clsDatosArticulo, then recomputes the commission value from it.
    ''' </summary>
    Public Shared Sub ActualizarComisionFila(ByRef Row As dsAplicacion.DetallePresupuestoRow, ByVal NCliente As String, ByVal Descuento As Boolean, ByVal Descuento2 As Boolean, ByVal DescuentoProntoPago As Decimal, ByVal TipoCalculoDescuento As clsDatosArticulo.TiposCalculoDescuentoComercial)
        Dim OfertaTarifa As Boolean = False
        ' The line counts as sold at the tariff offer only when the offer is active and the
        ' document price equals the offer price exactly.
        If Row.PrecioDivisa = Row.PrecioOfertaTarifa And Row.OfertaActivaTarifa Then OfertaTarifa = True
        Row.PorcentajeComision = clsDatosArticulo.ComisionCombinacionCliente(NCliente, CStr(Row.NArticulo), Row.Talla, Row.Color, IIf(Descuento, Row.Dto, 0), IIf(Descuento2, Row.Dto2, 0), TipoCalculoDescuento, OfertaTarifa, -1)
        CalcularValorComisionFila(Row, DescuentoProntoPago)
    End Sub

    ''' <summary>
    ''' Rebuilds Importe, the IVA table and every header total from the current line amounts. It is
    ''' only reached through CalcularImportes, so the line amounts are fresh when it runs.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim Fila As dsAplicacion.IvaRow
        Dim Vfila As DataView
        'Recorremos las lineas del albarán para obtener los datos de Iva del mismo
        Importe = 0
        ImporteDivisa = 0
        ' A new table on every call, so rows from the database or from a previous run never
        ' accumulate.
        dtIva = New dsAplicacion.IvaDataTable
        ' The view over dtIva is filtered by IVA code to find an existing group for each line.
        Vfila = New DataView(dtIva)
        For Each FilaConcepto As dsAplicacion.DetallePresupuestoRow In dtDetallePresupuesto.Rows
            ' Every line adds to the gross sums; lines with a zero amount add nothing.
            Importe += FilaConcepto.Importe
            ImporteDivisa += FilaConcepto.ImporteDivisa

            ' Lines without an IVA code inherit the header code and name, and the change is
            ' written back into the line row itself.
            If FilaConcepto.NTipoIva = "" Then
                'En el caso de que no tenga tipo Iva asignado, pondremos el tipo Iva general seleccionado
                FilaConcepto.NTipoIva = NTipoIva
                FilaConcepto.NombreTipoIva = NombreTipoIva
            End If
            ' Zero-amount lines create no IVA group, so a code used only by such lines does not
            ' appear in the breakdown.
            If Not FilaConcepto.Importe = 0 Then


                'Buscamos si ya existe un registro de ese tipo Iva
                Vfila.RowFilter = "NTipoIva='" & FilaConcepto.NTipoIva & "'"
                ' Grouping by code: two lines of code G with amounts 100 and 50 leave one row with
                ' base 150.
                If Vfila.Count > 0 Then
                    'Ya existe, acumulamos el iva para este registro
                    Vfila(0)("BaseImponible") = ExtraeCampo(Vfila(0)("BaseImponible"), 0) + FilaConcepto.Importe
                Else
                    'No existe, creamos uno nuevo
                    dtIva.AddIvaRow(FilaConcepto.NTipoIva, "", FilaConcepto.Importe, 0, 0, 0)
                End If
            End If
        Next
        'Una vez recorrido todas las líneas, en la tabla IVA estaran puestos los importes 
        Dim dtTipoIva As DataTable
        Dim Porc As Decimal
        Dim PorcRe As Decimal
        Dim TotalFra As Decimal
        Dim TotalFraDiv As Decimal
        dtTipoIva = New DataTable
        TotalFra = 0
        TotalFraDiv = 0
        For Each Fila In dtIva.Rows
            ' The prompt payment discount is taken off each group's base: base 150 with 2% becomes
            ' 147.00.
            Fila.BaseImponible = Math.Round(Fila.BaseImponible - (Fila.BaseImponible * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
            'Buscamos los valores para poder hallar sus importes
            ConsultaSQL("SELECT NIva,Nombre,Valor,valorRecargo FROM TiposIva WHERE NIva='" & Fila.NTipoIva & "'", dtTipoIva)
            ' With no row in dtTipoIva, the group keeps the zero quota, recargo and total it was
            ' created with and adds nothing to the header amounts.
            If dtTipoIva.Rows.Count > 0 Then
                Porc = ExtraeCampo(dtTipoIva.Rows(0)("Valor"), 0)
                'En el caso de que haya recargo buscamos los valores de porc de recargo
                PorcRe = ExtraeCampo(dtTipoIva.Rows(0)("ValorRecargo"), 0)
                Fila.NombreTipoIva = ExtraeCampo(dtTipoIva.Rows(0)("Nombre"), "")
                ' Example with a 10% rate and 1% recargo on base 147: quota 14.70, recargo 1.47,
                ' group total 163.17.
                Fila.CuotaIva = Math.Round(Fila.BaseImponible * (Porc / 100), 2, MidpointRounding.AwayFromZero)
                'Calculamos el Recargo
                Fila.CuotaRecargo = Math.Round(Fila.BaseImponible * (PorcRe / 100), 2, MidpointRounding.AwayFromZero)
                Fila.Total = Math.Round(Fila.BaseImponible + Fila.CuotaIva + Fila.CuotaRecargo, 2, MidpointRounding.AwayFromZero)
                'Acumulamos los totales del iva y el recargo
                TotalFra += Math.Round(Fila.BaseImponible * (Porc / 100), 2, MidpointRounding.AwayFromZero)
                ' TotalFra accumulates the IVA quotas and TotalFraDiv the recargo quotas, each
                ' rounded per group before summing.
                TotalFraDiv += Math.Round(Fila.BaseImponible * (PorcRe / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next
        'Calculamos los totales de Iva y recargo
        ImporteIva = IIf(NDivisa = 0, TotalFra, 0)
        ' IVA and recargo are charged only when NDivisa is exactly 0; any other currency gets zero
        ' for both.
        ImporteRecargo = IIf(NDivisa = 0, TotalFraDiv, 0)
        Importe = Math.Round(Importe, 2, MidpointRounding.AwayFromZero)
        ImporteIva = Math.Round(ImporteIva, 2, MidpointRounding.AwayFromZero)
        ' The same percentage applied to each IVA base, here taken on the gross total: 150 × 2% =
        ' 3.00.
        ImporteDescuentoProntoPago = Math.Round((Importe * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        ImporteDescuentoProntoPagoDivisa = Math.Round((ImporteDivisa * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)


        ' The header base is the gross amount less the prompt discount, rounded once on the total.
        ' It can therefore differ by a cent from the sum of the group bases, which are rounded one
        ' by one.
        BaseImponible = Math.Round(Importe - (Importe * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        BaseImponibleDivisa = Math.Round(ImporteDivisa - (ImporteDivisa * DescuentoProntoPago) / 100, 2, MidpointRounding.AwayFromZero)
        'Buscamos los valores del tipos de retención para poder hallar sus importes
        Dim Porcentaje As Decimal
        dtTipoIva = New DataTable
        ' The retention rate is looked up by name, not by NTipoRetencion; no match gives 0%.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & NombreTipoRetencion & "'", dtTipoIva)
        If dtTipoIva.Rows.Count > 0 Then
            Porcentaje = ExtraeCampo(dtTipoIva.Rows(0)("Valor"), 0)
        Else
            Porcentaje = 0
        End If
        ' As with IVA, retention applies only when NDivisa is exactly 0.
        Porcentaje = IIf(NDivisa = 0, Porcentaje, 0)
        ImporteRetencion = Math.Round((Porcentaje * BaseImponible) / 100, 2, MidpointRounding.AwayFromZero)
        ' Example: base 147, IVA 14.70, recargo 1.47 and 15% retention (22.05) give a Total of
        ' 141.12. TotalDivisa uses BaseImponibleDivisa with the same company-currency tax amounts,
        ' which are zero for any other currency.
        Total = Math.Round(BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)
        TotalDivisa = Math.Round(BaseImponibleDivisa + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)

    End Sub

    ''' <summary>
    ''' Replaces dtVencimientos with installments computed from Total, TotalDivisa, the quote date,
    ''' the payment method and the customer's payment days, then refreshes the installment totals.
    ''' Run it after CalcularImportes so that Total is current.
    ''' </summary>
    Public Sub GenerarVencimientos()
        Dim dtCliente As New DataTable
        Dim MiDataRow As DataRow
        Dim FechaPaso As Date = FechaPresupuesto
        Dim DiasPago1 As Integer
        Dim DiasPago2 As Integer
        Dim DiasPago3 As Integer
        Dim NombreClaseVencimiento As String
        Dim TipoDias As String
        Dim MesNoPago As Integer
        Dim Tipo As Integer
        Dim Clase As ClasesVencimientos

        'Buscamos los días de pago del cliente
        ConsultaSQL("SELECT * FROM Clientes WHERE NCliente='" & NCliente & "'", dtCliente)
        ' Reads up to three days of the month on which the customer pays, plus one month in which
        ' it does not pay. An unknown customer leaves all of them at 0, meaning no fixed days and
        ' no excluded month.
        If dtCliente.Rows.Count > 0 Then
            'Si ha encontrado el cliente, aplicamos sus valores
            DiasPago1 = ExtraeCampo(dtCliente.Rows(0)("DiaPago1"), 0)
            DiasPago2 = ExtraeCampo(dtCliente.Rows(0)("DiaPago2"), 0)
            DiasPago3 = ExtraeCampo(dtCliente.Rows(0)("DiaPago3"), 0)
            MesNoPago = ExtraeCampo(dtCliente.Rows(0)("mesNoPago"), 0)
        End If

        ' The previous installments are dropped before anything is generated, even when the
        ' payment method then turns out not to exist.
        dtVencimientos = New dsAplicacion.VencimientosDataTable
        dtCliente = New DataTable
        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & NFormaPago & "' ", dtCliente)
        ' With an unknown payment method and a non-Contado type, nothing is generated and the
        ' totals are not refreshed, which leaves an empty table.
        If dtCliente.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then
            If dtCliente.Rows.Count > 0 Then
                MiDataRow = dtCliente.Rows(0)
                ' Tipo selects the scheme: 0 for a single net date, 1 for fixed payment days, 2
                ' for a series of offsets. Dias holds the days as text, a comma list for a series.
                Tipo = ExtraeCampo(MiDataRow("Tipo"), 0)
                TipoDias = ExtraeCampo(MiDataRow("Dias"), "")
                Clase = ExtraeCampo(MiDataRow("NClase"), ClasesVencimientos.Contado)
                NombreClaseVencimiento = clsAlbaranSalida.NombreClaseVencimiento(Clase)
            End If
            'Aunque se cambie el tipo de pago la forma de pago contado la sigue generando
            If TipoFormaPago = TiposFormasPago.Contado Then
                ' Contado wins over any payment method: one installment for the full totals on the
                ' quote date.
                dtVencimientos.AddVencimientosRow(1, FechaPaso, Total, clsAlbaranSalida.NombreClaseVencimiento(clsAlbaranSalida.ClasesVencimientos.Contado), ClasesVencimientos.Contado, TotalDivisa, "")
            Else
                Select Case Tipo
                    ' Net days: one installment on the quote date itself, without adding the Dias
                    ' value. It only moves a month forward when it falls in the excluded month.
                    Case 0 'TIPO DIAS NETOS
                        'Caso mensual
                        If FechaPaso.Month = MesNoPago Then FechaPaso = FechaPaso.AddMonths(1)
                        dtVencimientos.AddVencimientosRow(1, FechaPaso.Date, Total, NombreClaseVencimiento, Clase, TotalDivisa, "")
                    Case 1 'FECHAS FIJAS
                        Dim Fecha As Date
                        ' Without customer payment days, the due date is simply the quote date
                        ' plus Dias.
                        If DiasPago1 = 0 Then
                            'No se ha indicado Dia de pago por lo que se sumaran los dias indicados de la forma de pago
                            Fecha = FechaPaso.AddDays(CInt(TextoNumerico(TipoDias, "0")))
                            'Caso mensual

                            If Fecha.Month = MesNoPago Then Fecha = Fecha.AddMonths(1)
                            dtVencimientos.AddVencimientosRow(1, Fecha.Date, Total, NombreClaseVencimiento, Clase, TotalDivisa, "")
                        Else

                            'Se han indicado dias de pago por lo que se buscará la fecha de pago
                            'Primero sumamos los dias de la FormaPago
                            FechaPaso = FechaPaso.AddDays(CInt(TextoNumerico(TipoDias, "0")))
                            'Buscamos la que corresponda convirtiendonos en una espiral
                            If FechaPaso.Day <= CInt(TextoNumerico(DiasPago1, "0")) Then
                                'El día de la fecha obtenida es menor que la del 1º plazo
                                'Buscamos que el mes sea el que tenga el dia 1º plazo en el mes correspondiente
                                While DateTime.DaysInMonth(FechaPaso.Year, FechaPaso.Month) < DiasPago1
                                    ' Skips months too short for the payment day: day 31 in a
                                    ' 30-day month moves on to the next month.
                                    FechaPaso = FechaPaso.AddMonths(1)
                                End While
                                ' The due date is rebuilt from text as day/month/year with the
                                ' chosen payment day.
                                FechaPaso = CDate(DiasPago1 & "/" & FechaPaso.Month & "/" & FechaPaso.Year)
                            ElseIf FechaPaso.Day <= CInt(TextoNumerico(DiasPago2, "0")) Then

                                'El día de la fecha obtenida es menor que la del 2º plazo
                                'Buscamos que el mes sea el que tenga el dia 2º plazo en el mes correspondiente
                                While DateTime.DaysInMonth(FechaPaso.Year, FechaPaso.Month) < DiasPago2
                                    FechaPaso = FechaPaso.AddMonths(1)
                                End While
                                ' Example with payment days 10 and 25: a date on the 12th moves to
                                ' the 25th of the same month, and a date on the 8th moves to the
                                ' 10th.
                                FechaPaso = CDate(DiasPago2 & "/" & FechaPaso.Month & "/" & FechaPaso.Year)

                            ElseIf FechaPaso.Day <= CInt(TextoNumerico(DiasPago3, "0")) Then

                                'El día de la fecha obtenida es menor que la del 3º plazo
                                'Buscamos que el mes sea el que tenga el dia 3º plazo en el mes correspondiente
                                While DateTime.DaysInMonth(FechaPaso.Year, FechaPaso.Month) < DiasPago3
                                    FechaPaso = FechaPaso.AddMonths(1)
                                End While
                                ' A zero second or third payment day never matches, because a day
                                ' of the month is at least 1.
                                FechaPaso = CDate(DiasPago3 & "/" & FechaPaso.Month & "/" & FechaPaso.Year)
                            Else

                                'El día de la fecha obtenida es mayor que ningún plazo, por lo que pondremos el mes siguiente con el dia del 1º
                                FechaPaso = FechaPaso.AddMonths(1)
                                ' Past the last payment day, the date goes to the first payment
                                ' day of the next month: the 28th with days 10 and 25 goes to the
                                ' 10th of the following month.
                                While DateTime.DaysInMonth(FechaPaso.Year, FechaPaso.Month) < DiasPago1
                                    FechaPaso = FechaPaso.AddMonths(1)
                                End While
                                FechaPaso = CDate(DiasPago1 & "/" & FechaPaso.Month & "/" & FechaPaso.Year)
                            End If

                            'Caso mensual
                            If FechaPaso.Month = MesNoPago Then FechaPaso = FechaPaso.AddMonths(1)
                            ' The excluded-month check runs after the payment-day search. The
                            ' shift keeps the snapped day number wherever the next month has that
                            ' day.
                            dtVencimientos.AddVencimientosRow(1, FechaPaso.Date, Total, NombreClaseVencimiento, Clase, TotalDivisa, "")

                        End If

                    ' Series: a Dias value such as "30,60,90" gives one installment per offset
                    ' from the quote date. Without payment days the offsets are used as they are;
                    ' with them, each date is snapped to a payment day as in the fixed-date case.
                    Case 2 'SERIE DE VENCIMIENTOS
                        If DiasPago1 = 0 Then
                            'No se han indicado dias de pago, por lo que se sumarán los indicados por la serie a la fecha del documento
                            Dim Vnc As Integer = 1
                            ' Dias collects the digits of the current offset by joining text and
                            ' converting back to Integer: "0" & "3" becomes 3, then "3" & "0"
                            ' becomes 30.
                            Dim Dias As Integer = 0
                            Dim Nvenc As Integer = 0
                            Dim ImportePte As Decimal = 0
                            Dim ImportePteDiv As Decimal = 0
                            For c As Integer = 1 To Len(TipoDias)
                                ' The installment count is the number of commas plus one, so
                                ' "30,60,90" gives 3; an empty Dias text produces no installment
                                ' at all.
                                If Mid(TipoDias, c, 1) = "," Then Vnc += 1
                            Next
                            For c As Integer = 1 To Len(TipoDias)
                                ' An offset ends at a comma or at the last character; the last
                                ' character's digit is appended first because no comma follows it.
                                If Mid(TipoDias, c, 1) = "," Or Len(TipoDias) = c Then

                                    If Len(TipoDias) = c Then Dias = CStr(Dias) & CStr(CInt(Mid(TipoDias, c, 1)))
                                    Dim FechaT As Date = FechaPaso.AddDays(Dias)


                                    ' Only the last installment needs the remainder, computed as
                                    ' the totals less every installment already added.
                                    If Nvenc >= Vnc - 1 Then
                                        ImportePte = Total
                                        ImportePteDiv = TotalDivisa
                                        For Each Fila As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            ImportePte -= Fila.Total
                                            ImportePteDiv -= Fila.TotalDivisa
                                        Next
                                    End If

                                    'Si Nvenc<Vnc-1 generamos un vencimiento, sino el último por el resto del importe restando los vencimientos generados anteriormente a Total
                                    If Nvenc < Vnc - 1 Then
                                        'Caso mensual
                                        If FechaT.Month = MesNoPago Then FechaT = FechaT.AddMonths(1)
                                        ' Installments before the last get an equal share rounded
                                        ' to two decimals with the default midpoint rule (to
                                        ' even): a Total of 100 over 3 gives 33.33 and 33.33.
                                        dtVencimientos.AddVencimientosRow(Nvenc + 1, FechaT.Date, Math.Round(Total / Vnc, 2), NombreClaseVencimiento, Clase, Math.Round(TotalDivisa / Vnc, 2), "")
                                    Else
                                        'Caso mensual
                                        If FechaT.Month = MesNoPago Then FechaT = FechaT.AddMonths(1)
                                        ' The last installment takes what is left, 100 − 66.66 =
                                        ' 33.34, so the installments add up exactly to the totals.
                                        dtVencimientos.AddVencimientosRow(Nvenc + 1, FechaT.Date, ImportePte, NombreClaseVencimiento, Clase, ImportePteDiv, "")
                                    End If
                                    ' Resets the digit buffer for the next offset and advances the
                                    ' installment number.
                                    Dias = 0
                                    Nvenc += 1
                                Else
                                    Dias = CStr(Dias) & CStr(CInt(Mid(TipoDias, c, 1)))
                                End If
                            Next
                        Else
                            'Se han indicado las fechas de pago, por lo que se sumarán los indicados por la serie a la fecha del documento

                            Dim Vnc As Integer = 1
                            Dim Dias As Integer = 0
                            Dim Nvenc As Integer = 0
                            Dim ImportePte As Decimal = 0
                            Dim ImportePteDiv As Decimal = 0
                            For c As Integer = 1 To Len(TipoDias)
                                If Mid(TipoDias, c, 1) = "," Then Vnc += 1
                            Next
                            For c As Integer = 1 To Len(TipoDias)
                                If Mid(TipoDias, c, 1) = "," Or Len(TipoDias) = c Then
                                    If Len(TipoDias) = c Then Dias = CStr(Dias) & CStr(CInt(Mid(TipoDias, c, 1)))
                                    ' Same parsing as the branch above; each offset date is then
                                    ' moved to the next customer payment day.
                                    Dim FechaT As Date = FechaPaso.AddDays(Dias)
                                    'Buscamos la fecha de pago para el vencimiento
                                    If FechaT.Day <= DiasPago1 Then
                                        While DateTime.DaysInMonth(FechaT.Year, FechaT.Month) < DiasPago1
                                            FechaT = FechaT.AddMonths(1)
                                        End While
                                        FechaT = CDate(DiasPago1 & "/" & FechaT.Month & "/" & FechaT.Year)
                                    ElseIf FechaT.Day <= DiasPago2 Then
                                        While DateTime.DaysInMonth(FechaT.Year, FechaT.Month) < DiasPago2
                                            FechaT = FechaT.AddMonths(1)
                                        End While
                                        FechaT = CDate(DiasPago2 & "/" & FechaT.Month & "/" & FechaT.Year)
                                    ElseIf FechaT.Day <= DiasPago3 Then
                                        While DateTime.DaysInMonth(FechaT.Year, FechaT.Month) < DiasPago3
                                            FechaT = FechaT.AddMonths(1)
                                        End While
                                        FechaT = CDate(DiasPago3 & "/" & FechaT.Month & "/" & FechaT.Year)
                                    Else
                                        FechaT = FechaT.AddMonths(1)
                                        While DateTime.DaysInMonth(FechaT.Year, FechaT.Month) < DiasPago1
                                            FechaT = FechaT.AddMonths(1)
                                        End While
                                        FechaT = CDate(DiasPago1 & "/" & FechaT.Month & "/" & FechaT.Year)
                                    End If

                                    If Nvenc >= Vnc - 1 Then
                                        ImportePte = Total
                                        ImportePteDiv = TotalDivisa
                                        For Each Fila As dsAplicacion.VencimientosRow In dtVencimientos.Rows
                                            ImportePte -= Fila.Total
                                            ImportePteDiv -= Fila.TotalDivisa

                                        Next
                                    End If

                                    'Si Nvenc<Vnc-1 generamos un vencimiento, sino el último por el resto del importe restando los vencimientos generados anteriormente a Total
                                    If Nvenc < Vnc - 1 Then
                                        'Caso mensual
                                        If FechaT.Month = MesNoPago Then FechaT = FechaT.AddMonths(1)
                                        ' Equal shares as above, now on the snapped payment dates.
                                        dtVencimientos.AddVencimientosRow(Nvenc + 1, FechaT.Date, Math.Round(Total / Vnc, 2), NombreClaseVencimiento, Clase, Math.Round(TotalDivisa / Vnc, 2), "")
                                    Else
                                        'Caso mensual
                                        If FechaT.Month = MesNoPago Then FechaT = FechaT.AddMonths(1)
                                        dtVencimientos.AddVencimientosRow(Nvenc + 1, FechaT.Date, ImportePte, NombreClaseVencimiento, Clase, ImportePteDiv, "")
                                    End If
                                    Dias = 0
                                    Nvenc += 1
                                Else
                                    Dias = CStr(Dias) & CStr(CInt(Mid(TipoDias, c, 1)))
                                End If
                            Next
                        End If

                End Select

            End If
            ' Refreshed only when installments were generated, that is, when the payment method
            ' was found or the type is Contado.
            CalcularTotalVencimientos()
        End If


    End Sub



    ''' <summary>
    ''' Recomputes the two installment sums from dtVencimientos, rounded half away from zero. An
    ''' empty table gives zero instead of the DBNull that SUM would return.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            TotalVencimientos = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0), 2, MidpointRounding.AwayFromZero)
            TotalVencimientosDivisa = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(TotalDivisa)", ""), 0), 2, MidpointRounding.AwayFromZero)
        Else
            TotalVencimientos = 0
            TotalVencimientosDivisa = 0

        End If
    End Sub

    ''' <summary>
    ''' After a user edits one installment, fills in that installment's amount in the other currency
    ''' without touching the rest. With VisualizarDivisaEmpresa the edited value is Total and
    ''' TotalDivisa is derived; otherwise it is the reverse. The totals passed in are expected to
    ''' include the row's current values.
    ''' </summary>
    Public Shared Sub CalcularImporteFilaVencimiento(ByRef Fila As dsAplicacion.VencimientosRow, ByVal VisualizarDivisaEmpresa As Boolean, ByVal TotalVencimientos As Decimal, ByVal TotalVencimientosDivisa As Decimal, ByVal TotalPresupuesto As Decimal, ByVal TotalPresupuestoDivisa As Decimal)
        'Al Cambiar el importe de un vencimiento no recalculamos todos los vencimientos
        Dim PorcT, PorcD, ImpPorcT, ImpPorcD As Decimal
        'Si estamos visualizando las divisas de la empresa en lugar de las del presupuesto, se utilizará el total de la divisa de la empresa tanto para los vencimientos como para el total del presupuesto
        If VisualizarDivisaEmpresa Then
            If TotalVencimientos = TotalPresupuesto Then
                ' When the company-currency installments already match the quote total, this row
                ' takes what the other rows leave of the currency total, so the currency
                ' installments also add up.
                Fila.TotalDivisa = Math.Round(TotalPresupuestoDivisa - (TotalVencimientosDivisa - Fila.TotalDivisa), 2, MidpointRounding.AwayFromZero)
            ElseIf TotalVencimientos <> 0 And TotalPresupuesto <> 0 Then
                ' Otherwise the row gets its proportional share. Quote 200 (220 in currency),
                ' installments 150 and row 50 give 220 × 0.75 × (50/150) = 55.00, which is the
                ' row's fraction of the quote total.
                ImpPorcT = Fila.Total / TotalVencimientos
                PorcT = TotalVencimientos / TotalPresupuesto
                Fila.TotalDivisa = Math.Round((TotalPresupuestoDivisa * PorcT) * ImpPorcT, 2, MidpointRounding.AwayFromZero)
            Else

                ' Zero totals leave no ratio to apply, so the derived amount is set to 0.
                Fila.TotalDivisa = 0
            End If
        Else
            If TotalVencimientosDivisa = TotalPresupuestoDivisa Then
                ' Mirror of the case above: the company amount is derived from the edited currency
                ' amount.
                Fila.Total = Math.Round(TotalPresupuesto - (TotalVencimientos - Fila.Total), 2, MidpointRounding.AwayFromZero)
            ElseIf TotalVencimientosDivisa <> 0 And TotalPresupuestoDivisa <> 0 Then
                ImpPorcD = Fila.TotalDivisa / TotalVencimientosDivisa
                PorcD = TotalVencimientosDivisa / TotalPresupuestoDivisa
                Fila.Total = Math.Round((TotalPresupuesto * PorcD) * ImpPorcD, 2, MidpointRounding.AwayFromZero)
            Else

                Fila.Total = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets every field to a new-quote default and creates empty tables; both constructors call it
    ''' first.
    ''' </summary>
    Private Sub InicializarVariables()
        ' CargarTablaSeries always returns at least one row, so Rows(0) exists, and the first
        ' serie in order becomes the default.
        Dim dtSeries As DataTable = CargarTablaSeries()
        SeriePresupuesto = ExtraeCampo(dtSeries.Rows(0)("Serie"), "A")
        ' Nothing is reserved in the database: the number is only the next free one at this
        ' moment, and Guardar checks it again.
        NPresupuesto = AsignarCodigo(SeriePresupuesto, Now)
        ' An empty key means the quote is not yet stored, which makes Guardar run its collision
        ' check.
        NPresupuestoModificando = ""
        NCliente = ""
        NombreCliente = ""
        FechaPresupuesto = Now
        ' Assigning Now to the String field stores its text form, which Guardar later converts
        ' back with CDate.
        FechaRespuesta = Now
        Observaciones = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Valorado = False
        ' IvaXLineaVentasDef, the default currency and the default discount mode come from
        ' application-wide settings.
        IvaXLinea = IvaXLineaVentasDef
        NTarifa = 0
        NGrupoTarifa = 0
        NDivisa = Aplicacion.DatosEmpresa.NDivisa
        SimboloDivisa = Aplicacion.DatosEmpresa.SimboloDivisa
        Divisa = Aplicacion.DatosEmpresa.NombreDivisa
        FactorConversionDivisa = 1
        VisualizarDivisaEmpresa = False
        Descuento = False
        Estado = "PENDIENTE"
        Dim dt As DataTable = New DataTable()

        ' The default IVA and retention are the rows flagged Predefinido. Without one, the code
        ' and name stay empty, and Guardar then writes NULL.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", dt)
        If dt.Rows.Count > 0 Then
            NTipoIva = ExtraeCampo(dt.Rows(0)("NTipoIva"), "")
            NombreTipoIva = ExtraeCampo(dt.Rows(0)("NombreTipoIva"), "")
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If
        dt = New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", dt)
        If dt.Rows.Count > 0 Then
            NTipoRetencion = ExtraeCampo(dt.Rows(0)("NTipoRetencion"), "")
            NombreTipoRetencion = ExtraeCampo(dt.Rows(0)("NombreTipoRetencion"), "")
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If
        Importe = 0
        ImporteDivisa = 0
        DescuentoProntoPago = 0
        ImporteDescuentoProntoPago = 0
        ImporteDescuentoProntoPagoDivisa = 0
        BaseImponible = 0
        BaseImponibleDivisa = 0
        ImporteIva = 0
        Total = 0
        TotalDivisa = 0
        NFormaPago = ""
        NombreFormaPago = ""
        TipoFormaPago = TiposFormasPago.Contado
        ImporteRetencion = 0
        ImporteRecargo = 0
        TotalVencimientos = 0
        TotalVencimientosDivisa = 0
        Archivado = False
        NTransportista = ""
        NombreTransportista = ""
        DireccionEnvio = ""
        DireccionEntrega = ""
        NRepresentante = ""
        NombreRepresentante = ""
        DescuentoDefectoCliente = 0
        Descuento2DefectoCliente = 0
        SubcuentaCliente = ""
        EmailCliente = ""
        FaxCliente = ""
        TelefonoCliente = ""
        NIFCliente = ""
        NombreComercialCliente = ""
        CPostal = ""
        Poblacion = ""
        Provincia = ""
        Pais = ""
        DatosImpresionCliente = ""
        ObservacionesEnvio = ""

        TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial
        ImprimirObservaciones = True
        CopiarObservacionesAlPedido = True
        ' Fresh typed tables. The loading constructor fills these same instances before
        ' CalcularImportes replaces dtIva.
        dtDetallePresupuesto = New dsAplicacion.DetallePresupuestoDataTable
        dtVencimientos = New dsAplicacion.VencimientosDataTable
        dtIva = New dsAplicacion.IvaDataTable
    End Sub
    ''' <summary>
    ''' Next code for a serie and year: the serie, the two-digit year and a five-digit counter.
    ''' Example: a highest stored code of "Ayy00041" gives "Ayy00042"; with none stored the result
    ''' is "Ayy00001".
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim dt As New DataTable()
        ' MAX over no rows still returns one NULL row, so Rows(0) always exists.
        ConsultaSQL("SELECT MAX(NPresupuesto) as Maximo FROM Presupuestos WHERE NPresupuesto LIKE '" & Serie & Fecha.ToString("yy") & "%'", dt)
        If ExtraeCampo(dt.Rows(0)(0), "") = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' The counter is read as five characters starting at position 4, which lines up with a
            ' one-character serie. The LIKE prefix selects only codes of that serie and year.
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(CStr(ExtraeCampo(dt.Rows(0)(0), "")), 4, 5)) + 1, "00000")
        End If

    End Function


    ''' <summary>
    ''' Lists the series to offer, sorted; a database without series still yields one row with "A".
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim dt As New DataTable()
        Dim Filtro As String
        Dim dtr As DataRow
        ' When hidden series are to be shown, Filtro stays Nothing and adds nothing to the query
        ' text.
        If Not Aplicacion.MostrarSeriesOcultas Then Filtro = " AND isnull(SeriesPresupuestos.OcultarSerie,0)=0"
        ConsultaSQL("SELECT Serie FROM SeriesPresupuestos WHERE 1=1 " & Filtro & " ORDER BY Serie", dt)
        If dt.Rows.Count <= 0 Then
            dtr = dt.NewRow
            dtr("Serie") = "A"
            dt.Rows.Add(dtr)
        End If
        Return dt

    End Function

    ''' <summary>
    ''' True when a stored header has exactly this number.
    ''' </summary>
    Public Shared Function ExistePresupuesto(ByVal NPresupuesto As String) As Boolean
        Dim dt As New DataTable()
        ConsultaSQL("SELECT NPresupuesto FROM Presupuestos WHERE NPresupuesto='" & NPresupuesto & "'", dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Removes the header, lines, installments and IVA rows with four separate EjecutaSQL calls,
    ''' each run regardless of the others.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NPresupuesto As String)
        EjecutaSQL("DELETE FROM Presupuestos WHERE NPresupuesto='" & NPresupuesto & "'")
        EjecutaSQL("DELETE FROM ArticulosPresupuestos WHERE NPresupuesto='" & NPresupuesto & "'")
        EjecutaSQL("DELETE FROM VencimientosPresupuestos WHERE NPresupuesto='" & NPresupuesto & "'")
        EjecutaSQL("DELETE FROM IvaPresupuesto WHERE NPresupuesto='" & NPresupuesto & "'")
    End Sub

    ''' <summary>
    ''' Quote list for grids. Filtro is appended after "WHERE 1=1" exactly as given, so it must
    ''' start with " AND". ColorFila carries an ARGB value per row for the grid to paint.
    ''' </summary>
    Public Shared Function CargarTablaPresupuestos(ByVal Filtro As String, Optional ByVal TablaBasica As Boolean = False) As DataTable
        Dim dt As New DataTable
        Dim MiDataRow As DataRow

        ConsultaSQL("SELECT Presupuestos.Cliente,  " & BasePrincipal & "..Operarios.Nombre as Operario, Representantes.Nombre AS Representante, CAST(Presupuestos.BaseImponible AS DECIMAL(12, 2)) AS BaseImponible, CAST(Presupuestos.ImporteIVA + Presupuestos.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA, TiposIVA.Nombre AS TipoIVA, CAST(Presupuestos.Total AS DECIMAL(12, 2)) AS Total,NULL as ColorFila, Presupuestos.* FROM Presupuestos LEFT OUTER JOIN Clientes ON Presupuestos.NCliente=Clientes.NCliente LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON Presupuestos.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN Representantes ON Presupuestos.NRepresentante=Representantes.NRepresentante LEFT OUTER JOIN TiposIVA ON Presupuestos.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN SeriesPresupuestos ON Presupuestos.NPresupuesto = SeriesPresupuestos.Serie WHERE 1=1 " & Filtro & " ORDER BY Presupuestos.NPresupuesto", dt)
        For Each MiDataRow In dt.Rows
            ' Archived quotes take one colour whatever their state. The others are coloured by
            ' exact state text, and any other text leaves ColorFila NULL.
            If ExtraeCampo(MiDataRow("Archivado"), False) = True Then
                MiDataRow("ColorFila") = Color.FromArgb(148, 184, 250).ToArgb
            Else
                Select Case ExtraeCampo(MiDataRow("Estado"))
                    Case "RECHAZADO"
                        MiDataRow("ColorFila") = Color.FromArgb(247, 137, 134).ToArgb
                    Case "ACEPTADO"
                        MiDataRow("ColorFila") = Color.FromArgb(176, 255, 184).ToArgb
                    Case "PENDIENTE"
                        MiDataRow("ColorFila") = Color.FromArgb(252, 250, 148).ToArgb
                    Case "PASADO A PEDIDO"
                        MiDataRow("ColorFila") = Color.FromArgb(102, 197, 217).ToArgb

                End Select
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Prints or previews a stored quote. It loads the quote through the constructor, so amounts
    ''' are recomputed, and fills a DataSetImp with the header, lines, characteristics, IVA and
    ''' installments. It then chooses a report and sends it to the requested output.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NPresupuesto As String, ByVal español As Boolean, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing)
        Dim MiClase As New clsPresupuesto(NPresupuesto)
        Dim Rpt As Object
        Dim DsImp As New DataSetImp
        Dim DsPresupuesto As New DataSet
        Dim Talla, Color, TallaIngles, ColorIngles As String
        Dim NDisImp As New DataSet
        Dim dtRepresentante As New clsRepresentante(MiClase.NRepresentante)
        Dim FilaIva As dsAplicacion.IvaRow
        'Cargamos los datos de la empresa
        Dim Vence As dsAplicacion.VencimientosRow
        Dim Simbolo As String
        Dim Fila As dsAplicacion.DetallePresupuestoRow
        Simbolo = "€"
        CargarDatosEmpresa(DsImp, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ' Extra header data the class does not hold: the customer's default design, web, phone and
        ' account, plus the IVA, recargo and retention rates for the report.
        ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.NDiseño,Clientes.CodContable,Transportistas.Nombre As Transportista,CASE Presupuestos.FPago WHEN '1' THEN FormasPago.Descripcion ELSE 'Contado' END As FormaPago, Clientes.NCliente,Presupuestos.*,(Presupuestos.Total*isNull(Presupuestos.DtoPPago,0)/100) As TotalDto, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec, Representantes.Nombre AS Representante  FROM Presupuestos LEFT OUTER JOIN Representantes ON Presupuestos.NRepresentante = Representantes.NRepresentante LEFT OUTER JOIN Clientes ON Clientes.NCliente = Presupuestos.NCliente LEFT OUTER JOIN Transportistas ON Presupuestos.NTransportista = Transportistas.NTransportista LEFT OUTER JOIN FormasPago ON Presupuestos.CPago = FormasPago.CPago LEFT OUTER JOIN TiposRetencion ON Presupuestos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN TiposIVA ON TiposIVA.NIVA = Presupuestos.TipoIva WHERE Presupuestos.NPresupuesto='" & NPresupuesto & "'", DsPresupuesto)
        ' NDiseño "0" means use the customer's design. Any other non-empty code is looked up, and
        ' its Ingles flag overrides the español argument. An empty result leads to the built-in
        ' reports.
        If NDiseño = "0" Then
            NDiseño = ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("NDiseño"))
        ElseIf Not NDiseño = "" Then
            ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & NDiseño & "'", NDisImp)
            If NDisImp.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(NDisImp.Tables(0).Rows(0)("Ingles"), False) = True Then
                    español = False
                Else
                    español = True
                End If


            End If
        End If
        ' The amounts printed are the quote-currency ones (BaseImponibleDivisa, TotalDivisa,
        ' ImporteDivisa), while IVA, recargo and retention come from the company-currency fields.
        DsImp.Factura.AddFacturaRow(NPresupuesto, MiClase.NCliente, MiClase.DatosImpresionCliente, MiClase.NIFCliente, MiClase.DireccionEntrega, MiClase.CPostal, MiClase.Poblacion, MiClase.Provincia, MiClase.Pais, MiClase.FechaPresupuesto, MiClase.BaseImponibleDivisa, CDbl(ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("ValorI"), 0)), MiClase.ImporteIva, MiClase.TotalDivisa, CStr(MiClase.TipoFormaPago), MiClase.NFormaPago, IIf(MiClase.TipoFormaPago = clsPresupuesto.TiposFormasPago.FormaPago, MiClase.NombreFormaPago, "Contado"), "", "", "", "", IIf(MiClase.ImprimirObservaciones, MiClase.Observaciones, ""), MiClase.DescuentoProntoPago, MiClase.ImporteDescuentoProntoPagoDivisa, "", "", ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("ValorRetenc"), 0), MiClase.ImporteRetencion, CDbl(ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("ValorRec"), 0)), MiClase.ImporteRecargo.ToString("0.00"), ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("CodContable"), ""), IIf(español, "PRESUPUESTO", "BUDGET"), "", "", "", Simbolo, Now, dtRepresentante.Web, ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("Telefono"), ""), Now, "", "", "", "", "", "", MiClase.TelefonoCliente, MiClase.FaxCliente, ExtraeCampo(DsPresupuesto.Tables(0).Rows(0)("web"), ""))

        Dim Concepto As String
        Dim DsArticulosPresupuesto As New DataSet
        ConsultaSQL("SELECT ArticulosPresupuestos.Cantidad, ArticulosPresupuestos.NArticulo, ArticulosPresupuestos.Concepto, ArticulosPresupuestos.Dto, ArticulosPresupuestos.Dto2,ArticulosPresupuestos.Precio, ArticulosPresupuestos.Importe,  ArticulosPresupuestos.Referencia, ArticulosPresupuestos.Talla,ArticulosPresupuestos.Color,ArticulosPresupuestos.NMedida,Articulos.TCode,Articulos.NombreIngles  FROM ArticulosPresupuestos LEFT OUTER JOIN Articulos ON ArticulosPresupuestos.NArticulo = Articulos.NArticulo  WHERE NPresupuesto='" & NPresupuesto & "' ORDER BY NConcepto", DsArticulosPresupuesto)


        Dim i As Long
        i = 0

        Dim Fr As String
        Dim Cm As String
        Dim Ltr As String
        Dim M2 As String
        Dim M3 As String
        Dim Kg As String
        Dim Uds As String
        Dim Lbr As String
        Dim Pcas As String
        Dim Yd As String
        Dim Ft2 As String
        Dim Ft3 As String
        Dim Mt As String
        Dim Docenas As String
        Dim Plancha As String
        Dim Talige As String
        Dim Sellos As String
        Dim Pares As String
        Dim Gr As String
        Dim Carton As String
        Dim MiDataRow As DataRow
        Dim DsIngles As New DataSet
        Dim dtCamposDef As DataTable
        For Each Fila In MiClase.dtDetallePresupuesto
            ' "NINGUNA" and "NINGUNO" mark a line without size or colour and are printed blank.
            Talla = IIf(Fila.Talla = "NINGUNA", "", Fila.Talla)
            Color = IIf(Fila.Color = "NINGUNO", "", Fila.Color)

            If español Then
                DsImp.DetalleFactura.AddDetalleFacturaRow(i, Fila.Cantidad, CStr(0), Fila.Concepto, Fila.CodBarras, "", Color, Talla, IIf(Fila.PrecioDivisa = 0, "", Format(Fila.PrecioDivisa, Aplicacion.Decimales.DecimVenta)), Fila.Dto, Fila.Dto2, IIf(Fila.ImporteDivisa = 0, "", Format(Fila.ImporteDivisa, Aplicacion.Decimales.DecimVenta)), "", Fila.Referencia, MiClase.ImporteDivisa, "", Fila.NMedida, Fila.CodBarras, Fila.CodBarras2, Fila.ReferenciaCliente, Fila.CodBarrasCliente, Fila.ReferenciaCliente, Fila.ReferenciaProveedor, Fila.CodBarrasProveedor, Fila.Precio * Fila.Cantidad, CStr(Fila.NArticulo), "", 0, "")
            Else
                ' English printing looks up English names only for lines with a size or colour.
                ' Other lines keep the Spanish concept and print no size or colour.
                If Not Talla = "" Or Not Color = "" Then
                    ConsultaSQL("SELECT Articulos.NombreIngles, Colores.ColorIngles, Tallas.TallaIngles FROM Articulos LEFT OUTER JOIN  Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas LEFT OUTER JOIN  Colores ON Articulos.NGrupoColores = Colores.NGrupoColores WHERE (Articulos.NArticulo = '" & Fila.NArticulo.ToString & "') and ISNULL(Colores.Color,'')='" & SqlStr(Fila.Color) & "' and ISNULL(Tallas.Talla,'')='" & SqlStr(Fila.Talla) & "'", DsIngles)
                    If DsIngles.Tables(0).Rows.Count > 0 Then
                        Concepto = ExtraeCampo(DsIngles.Tables(0).Rows(0)("NombreIngles"), "")
                        TallaIngles = IIf(Fila.Talla = "NINGUNA", "", ExtraeCampo(DsIngles.Tables(0).Rows(0)("TallaIngles"), ""))
                        ColorIngles = IIf(Fila.Color = "NINGUNO", "", ExtraeCampo(DsIngles.Tables(0).Rows(0)("ColorIngles"), ""))
                    Else
                        Concepto = ""
                        TallaIngles = ""
                        ColorIngles = ""

                    End If

                Else
                    Concepto = ""
                    TallaIngles = ""
                    ColorIngles = ""
                End If

                ' An empty English name falls back to the line's own concept.
                DsImp.DetalleFactura.AddDetalleFacturaRow(i, Fila.Cantidad, CStr(0), IIf(Concepto = "", Fila.Concepto, Concepto), Fila.CodBarras, "", ColorIngles, TallaIngles, IIf(Fila.PrecioDivisa = 0, "", Format(Fila.PrecioDivisa, Aplicacion.Decimales.DecimVenta)), Format(Fila.Dto, Aplicacion.Decimales.DecimVenta), Format(Fila.Dto2, Aplicacion.Decimales.DecimVenta), IIf(Fila.ImporteDivisa = 0, "", Format(Fila.ImporteDivisa, Aplicacion.Decimales.DecimVenta)), "", Fila.Referencia, MiClase.ImporteDivisa, "", Fila.NMedida, Fila.CodBarras, Fila.CodBarras2, Fila.ReferenciaCliente, Fila.CodBarrasCliente, Fila.ReferenciaCliente, Fila.ReferenciaProveedor, Fila.CodBarrasProveedor, Fila.Precio * Fila.Cantidad, CStr(Fila.NArticulo), "", 0, "")
            End If

            dtCamposDef = New DataTable
            ' Article characteristics for this line's article, size and colour, ordered by
            ' NumImpresion.
            ConsultaSQL("Select * from CaracteristicasArticulosCompraVenta where nArticulo='" & Fila.NArticulo.ToString & "' and talla='" & SqlStr(Talla) & "' and color='" & SqlStr(Color) & "' order by NumImpresion", dtCamposDef)
            Fr = ""
            Cm = ""
            Ltr = ""
            M2 = ""
            M3 = ""
            Kg = ""
            Uds = ""
            Lbr = ""
            Pcas = ""
            Ft3 = ""
            Ft2 = ""
            Yd = ""
            Mt = ""
            Docenas = ""
            Talige = ""
            Plancha = ""
            Sellos = ""
            Pares = ""
            Gr = ""
            Carton = ""

            For Each MiDataRow In dtCamposDef.Rows
                ' NumImpresion values 1 to 20 each fill one named slot of the label row; other
                ' numbers are ignored, and missing ones stay empty.
                Select Case ExtraeCampo(MiDataRow("NumImpresion"), 0)
                    Case 1
                        Fr = ExtraeCampo(MiDataRow("Valor"))
                    Case 2
                        Cm = ExtraeCampo(MiDataRow("Valor"))
                    Case 3
                        Ltr = ExtraeCampo(MiDataRow("Valor"))
                    Case 4
                        M2 = ExtraeCampo(MiDataRow("Valor"))
                    Case 5
                        M3 = ExtraeCampo(MiDataRow("Valor"))
                    Case 6
                        Kg = ExtraeCampo(MiDataRow("Valor"))
                    Case 7
                        Uds = ExtraeCampo(MiDataRow("Valor"))
                    Case 8
                        Lbr = ExtraeCampo(MiDataRow("Valor"))
                    Case 9
                        Pcas = ExtraeCampo(MiDataRow("Valor"))
                    Case 10
                        Ft3 = ExtraeCampo(MiDataRow("Valor"))
                    Case 11
                        Yd = ExtraeCampo(MiDataRow("Valor"))
                    Case 12
                        Ft2 = ExtraeCampo(MiDataRow("Valor"))
                    Case 13
                        Mt = ExtraeCampo(MiDataRow("Valor"))
                    Case 14
                        Docenas = ExtraeCampo(MiDataRow("Valor"))
                    Case 15
                        Talige = ExtraeCampo(MiDataRow("Valor"))
                    Case 16
                        Plancha = ExtraeCampo(MiDataRow("Valor"))
                    Case 17
                        Sellos = ExtraeCampo(MiDataRow("Valor"))
                    Case 18
                        Pares = ExtraeCampo(MiDataRow("Valor"))
                    Case 19
                        Gr = ExtraeCampo(MiDataRow("Valor"))
                    Case 20
                        Carton = ExtraeCampo(MiDataRow("Valor"))
                End Select
            Next
            ' Free-text lines, whose article is 0, get no characteristics row.
            If Not Fila.NArticulo = 0 Then DsImp.FTArticulosEtiquetas.AddFTArticulosEtiquetasRow(Fr, Cm, Ltr, M2, M3, Kg, Uds, Lbr, Pcas, Ft3, Yd, Ft2, Mt, Docenas, Talige, Plancha, Sellos, Pares, Gr, Carton, CStr(Fila.NArticulo), Talla, Color)
            ' i numbers the detail rows from 0 in line order.
            i = i + 1
        Next

        For Each FilaIva In MiClase.dtIva
            DsImp.ResumenIVA.AddResumenIVARow(FilaIva.BaseImponible, FilaIva.NombreTipoIva, FilaIva.CuotaIva, FilaIva.CuotaRecargo, FilaIva.Total)
        Next
        For Each Vence In MiClase.dtVencimientos
            DsImp.Vencimientos.AddVencimientosRow(Vence.Numero, Vence.Fecha, Vence.Total, Vence.NombreClase)
        Next

        'Cargamos las propiedades del Diseño
        If Not NDiseño = "" Then
            ' Layout choice: priced with a discount switched on, priced without discounts, or
            ' unpriced. The layout comes from the chosen design, or from built-in reports whose
            ' variants depend on moduloSinTallaColor.
            If MiClase.Valorado Then
                If MiClase.Descuento Or MiClase.Descuento2 Then
                    Rpt = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.Presupuesto)
                Else
                    Rpt = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PresupuestoSinDto)
                End If
            Else
                Rpt = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PresupuestoSinValorar)
            End If
        Else
            If Not moduloSinTallaColor Then
                If MiClase.Valorado Then
                    If MiClase.Descuento Or MiClase.Descuento2 Then
                        Rpt = New Presupuesto
                    Else
                        Rpt = New PresupuestoSinDto
                    End If
                Else
                    Rpt = New PresupuestoSinValorar
                End If
            Else
                If MiClase.Valorado Then
                    If MiClase.Descuento Or MiClase.Descuento2 Then
                        Rpt = New PresupuestoSinTallaColor
                    Else
                        Rpt = New PresupuestoSinDtoSinTallaColor
                    End If
                Else
                    Rpt = New PresupuestoSinValorarSinTallaColor
                End If
            End If
        End If

        ' Output order: the preview dialog, then a printer chosen in a dialog, then the given
        ' printer settings, and otherwise one uncollated copy on the report's printer.
        If Not Rpt Is Nothing Then
            Rpt.SetDataSource(DsImp)
            If Previsualizar Then
                Dim dlg As New dlgImprimir
                dlg.Impresora.ReportSource = Rpt
                dlg.Impresora.Refresh()
                dlg.ShowDialog()
            ElseIf SolicitarImpresora Then
                Dim dlg As New PrintDialog
                dlg.PrinterSettings = New Printing.PrinterSettings
                ' A cancelled printer dialog prints nothing.
                If dlg.ShowDialog = DialogResult.OK Then
                    With Rpt.PrintOptions
                        .PrinterName = dlg.PrinterSettings.PrinterName
                    End With

                    Rpt.PrintToPrinter(dlg.PrinterSettings.Copies, dlg.PrinterSettings.Collate, dlg.PrinterSettings.FromPage, dlg.PrinterSettings.ToPage)
                End If
            Else
                If Not ParametrosImpresion Is Nothing Then
                    With Rpt.PrintOptions

                        .PrinterName = ParametrosImpresion.PrinterName
                    End With
                    Rpt.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                Else
                    Rpt.PrintToPrinter(1, False, 0, 0)
                End If
            End If

        Else
            ' Reached only when the design loader returned Nothing, since every built-in branch
            ' creates a report.
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Whether the user holds the "PERMITIR RIESGO" permission of the "PRESUPUESTOS" area, as
    ''' answered by ValidarPermiso.
    ''' </summary>
    Public Shared Function PermitirRiesgo() As Boolean
        Return ValidarPermiso("PRESUPUESTOS", "PERMITIR RIESGO", False)
    End Function

    ''' <summary>
    ''' Opens the quote form, empty for a new quote or loading NPresupuesto. It is shown either as a
    ''' modal dialog or through Principal.AbrirForm, with the title set to match.
    ''' </summary>
    Public Shared Sub AbrirFormDetallePresupuesto(Optional ByVal NPresupuesto As String = "", Optional ByVal Dialogo As Boolean = False)
        Dim Frm As New dlgPresupuesto
        Frm.NPresupuestoCargar = NPresupuesto
        If NPresupuesto = "" Then
            If Dialogo Then
                Frm.Text = "Nuevo Presupuesto"
                Frm.ShowDialog()

            Else
                Principal.AbrirForm(Frm, "Nuevo Presupuesto")
            End If

        Else
            If Dialogo Then
                Frm.Text = "Presupuesto " & NPresupuesto
                Frm.ShowDialog()
            Else
                Principal.AbrirForm(Frm, "Presupuesto " & NPresupuesto)
            End If

        End If
    End Sub
End Class
