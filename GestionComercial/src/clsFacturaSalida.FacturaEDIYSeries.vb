' Builds an EDI invoice message for one outgoing invoice, assigns invoice numbers within a series
' and year, lists invoice series, and fills or clears the instance's Intrastat and
' delivery-address fields. GenerarFacturaEDI reads the invoice, the customer, the company and the
' EDI settings, then passes header, parties, lines, due dates, discount, tax summaries and totals
' to clsGeneraFactura and ends by telling it to write the message. Numbers handed to that builder
' are turned into strings, with any comma changed to a point. AsignarCodigo relies on
' MismaNumeracionAlbaranFactura, and on invoice numbers being laid out as series, two-digit year
' and a zero-padded counter.
Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Each step queries the database into the same DataTable dt and reads only Rows(0), or loops
    ''' over rows. The builder calls run in a fixed order: header, seller, buyer, lines, payment
    ''' terms, global discount, taxes and totals. GenerarINVOICEANCOMD96A comes last.
    ''' </summary>
    Public Shared Sub GenerarFacturaEDI(ByVal NFactura As String)
        Dim Factura As New clsFacturaSalida(NFactura, False)
        Dim dt As New DataTable()
        ' If the customer is not found, every customer variable stays Nothing and is still passed
        ' to the header and buyer calls below.
        ConsultaSQL("Select Clientes.*,Poblaciones.Nombre As Poblacion,Paises.Nombre As Pais,Provincias.Nombre As Provincia from Clientes " & _
                    " LEFT OUTER JOIN Poblaciones ON Poblaciones.Codigo=Clientes.CPostal and Poblaciones.NPais=Clientes.NPais " & _
                    " and Poblaciones.NProvincia=Clientes.NProvincia  " & _
                    " LEFT OUTER JOIN Provincias ON Provincias.Codigo=Clientes.NProvincia " & _
                    " and Provincias.NPais=Clientes.NPais  " & _
                    " LEFT OUTER JOIN Paises ON Paises.Codigo=Clientes.NPais " & _
                    " Where NCliente='" & SqlStr(Factura.NCliente) & "'", dt)
        Dim gfactura As clsGeneraFactura
        Dim lrDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow
        Dim lrIVA As dsAplicacion.IvaRow
        Dim lrVto As dsAplicacion.VencimientosRow
        Dim GLN_CompradorFactura As String
        Dim NombreCliente As String
        Dim DireccionCliente As String
        Dim CPostalCliente As String
        Dim PoblacionCliente As String
        Dim PaisCliente As String
        Dim ProvinciaCliente As String
        Dim TelefonoCliente As String
        Dim NIFCliente As String
        Dim NumPedidoComprador As String
        If dt.Rows.Count > 0 Then
            GLN_CompradorFactura = ExtraeCampo(dt.Rows(0)("GLN_EDI"))
            NombreCliente = ExtraeCampo(dt.Rows(0)("Nombre"))
            DireccionCliente = ExtraeCampo(dt.Rows(0)("Direccion"))
            PaisCliente = ExtraeCampo(dt.Rows(0)("Pais"))
            PoblacionCliente = ExtraeCampo(dt.Rows(0)("Poblacion"))
            NIFCliente = ExtraeCampo(dt.Rows(0)("NIF"))
            ProvinciaCliente = ExtraeCampo(dt.Rows(0)("Provincia"))
            TelefonoCliente = ExtraeCampo(dt.Rows(0)("Telefono"))
            CPostalCliente = ExtraeCampo(dt.Rows(0)("CPostal"))
        End If
        Dim NombreEmpresaDatos As String
        Dim DireccionEmpresa As String
        Dim CPostalEmpresa As String
        Dim PoblacionEmpresa As String
        Dim PaisEmpresa As String
        Dim ProvinciaEmpresa As String
        Dim TelefonoEmpresa As String
        Dim CifEmpresa As String
        Dim PieFacturaEmpresa As String
        ' Only the first DatosEmpresa row is used. Provinces are reached through the matched
        ' Poblaciones row, not through a province column on DatosEmpresa.
        ConsultaSQL("Select DatosEmpresa.*,Poblaciones.Nombre As Poblacion,Paises.Nombre As Pais,Provincias.Nombre As Provincia " & _
            " from DatosEmpresa " & _
            " LEFT OUTER JOIN Poblaciones ON Poblaciones.CPostal=DatosEmpresa.CPostal and Poblaciones.NPais=DatosEmpresa.NPais  " & _
            " LEFT OUTER JOIN Provincias ON Provincias.Codigo=Poblaciones.NProvincia " & _
            " and Provincias.NPais=DatosEmpresa.NPais  " & _
            " LEFT OUTER JOIN Paises ON Paises.Codigo=DatosEmpresa.NPais ", dt)
        If dt.Rows.Count > 0 Then
            PieFacturaEmpresa = ExtraeCampo(dt.Rows(0)("PieFactura"))
            NombreEmpresaDatos = ExtraeCampo(dt.Rows(0)("Nombre"))
            CifEmpresa = ExtraeCampo(dt.Rows(0)("Cif"))
            TelefonoEmpresa = ExtraeCampo(dt.Rows(0)("Telefono"))
            DireccionEmpresa = ExtraeCampo(dt.Rows(0)("Direccion"))
            PaisEmpresa = ExtraeCampo(dt.Rows(0)("Pais"))
            PoblacionEmpresa = ExtraeCampo(dt.Rows(0)("Poblacion"))
            ProvinciaEmpresa = ExtraeCampo(dt.Rows(0)("Provincia"))
            CPostalEmpresa = ExtraeCampo(dt.Rows(0)("CPostal"))
        End If
        Dim GLN_Vendedor As String
        Dim RutaEDI As String
        ' GLN_Vendedor is the sender identifier used in both the header and the seller party.
        ' RutaEDI is the output folder given to the final call. Both stay Nothing if
        ' ConfiguracionEDI is empty.
        ConsultaSQL("Select * from ConfiguracionEDI", dt)
        If dt.Rows.Count > 0 Then
            GLN_Vendedor = ExtraeCampo(dt.Rows(0)("GLN"))
            RutaEDI = ExtraeCampo(dt.Rows(0)("RutaFacturasSalida"))
        End If

        Dim NumPedidosFactura As Object
        gfactura = New clsGeneraFactura
        NumPedidosFactura = Factura.ObtieneNumerosPedidosFactura(Factura.NFactura, True)
        ' The invoice number and the invoice date, formatted as yyyyMMdd and passed twice, fill
        ' the header. The remaining header fields are left empty.
        gfactura.DefinirCabeceraDocumento(GLN_Vendedor, _
                                      GLN_CompradorFactura, _
                                      "380", _
                               Factura.NFactura, _
                               "", _
                               Format(Factura.Fecha, "yyyyMMdd"), _
                               Format(Factura.Fecha, "yyyyMMdd"), _
                                "", _
                                "", _
                                "", _
                                "", _
                                "", _
                                "")
        'SELLER (Vendedor)
        gfactura.AnadirParteInvolucrada("SU", _
                                   GLN_Vendedor, _
                                   NombreEmpresa, _
                                   "", _
                                   DireccionEmpresa, _
                                   PoblacionEmpresa, _
                                   CPostalEmpresa, _
                                   CifEmpresa, _
                                   "", _
                                   "", _
                                   TelefonoEmpresa)
        'BUYER (Comprador)
        gfactura.AnadirParteInvolucrada("BY", _
                                   GLN_CompradorFactura, _
                                   NombreCliente, _
                                   "", _
                                   DireccionCliente, _
                                   PoblacionCliente, _
                                   CPostalCliente, _
                                   NIFCliente, _
                                   "", _
                                   "", _
                                   TelefonoCliente)
        ' NumPedidoComprador is declared outside the loop, so once a line holds the customer-order
        ' marker, its number is attached to that line and to every later line until another marker
        ' line replaces it. Lines before the first marker get Nothing.
        For Each lrDetalleFactura In Factura.dtDetalleFactura.Rows
            ' The marker "Nº PED. CLI.:" is 13 characters long. For Concepto "Nº PED. CLI.: 4512"
            ' (length 18), LastIndexOf gives 0, so Substring(13, 18 - 13 - 0) returns " 4512",
            ' which Trim turns into "4512". The marker check runs before the zero-amount filter,
            ' so a text-only line with zero amount can still set the order number.
            If lrDetalleFactura.Concepto.Contains("Nº PED. CLI.:") Then
                If lrDetalleFactura.Concepto.Length > 13 Then
                    NumPedidoComprador = lrDetalleFactura.Concepto.Substring( _
                            lrDetalleFactura.Concepto.LastIndexOf("Nº PED. CLI.:") + 13, _
                            lrDetalleFactura.Concepto.Length - 13 - lrDetalleFactura.Concepto.LastIndexOf("Nº PED. CLI.:")).Trim
                Else
                    NumPedidoComprador = ""
                End If
            End If
            ' Lines with a zero amount are not sent as invoice lines.
            If lrDetalleFactura.Importe <> 0 Then
                Dim ImporteIvaLinea As Double = 0
                Dim NIVA As Object = 0
                ' The VAT rate is looked up for each line. If the tax type is missing, NIVA and
                ' ImporteIvaLinea stay 0 and the line is still sent.
                ConsultaSQL("Select * from TiposIva Where NIva='" & SqlStr(lrDetalleFactura.NTipoIva) & "'", dt)
                If dt.Rows.Count > 0 Then
                    NIVA = ExtraeCampo(dt.Rows(0)("valor"), 0)
                    ' Example: Importe 150 and valor 21 give 3150 / 100 = 31.5, formatted with the
                    ' sales decimal setting.
                    ImporteIvaLinea = Format((lrDetalleFactura.Importe * NIVA) / 100, Aplicacion.Decimales.DecimVenta)
                End If
                ' Replace changes any comma in the number text to a point. The taxable base for
                ' the line is the line Importe itself. Each discount is sent raw and with a point,
                ' followed by its amount Dto × Cantidad × Precio / 100. For example, Dto 10,
                ' Cantidad 4 and Precio 25 give 10.
                gfactura.AnadirLineaFactura(lrDetalleFactura.CodBarras, _
                                                   lrDetalleFactura.Referencia, _
                                                   lrDetalleFactura.ReferenciaCliente, _
                                                   lrDetalleFactura.Concepto, _
                                                    0, _
                                                   Replace(lrDetalleFactura.Cantidad, ",", "."), _
                                                   0, _
                                                   0, _
                                                   0, _
                                                   lrDetalleFactura.NMedida, _
                                                   Replace(lrDetalleFactura.Precio, ",", "."), _
                                                   0, _
                                                   Replace(lrDetalleFactura.Importe, ",", "."), _
                                                   NumPedidoComprador, _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   lrDetalleFactura.NombreTipoIva, _
                                                   Replace(NIVA, ",", "."), _
                                                   Replace(lrDetalleFactura.Importe, ",", "."), _
                                                   Replace(ImporteIvaLinea, ",", "."), _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   lrDetalleFactura.Dto, _
                                                   Replace(lrDetalleFactura.Dto, ",", "."), _
                                                   Replace((lrDetalleFactura.Dto * lrDetalleFactura.Cantidad * lrDetalleFactura.Precio) / 100, ",", "."), _
                                                   "", _
                                                   "", _
                                                   lrDetalleFactura.Dto2, _
                                                   Replace(lrDetalleFactura.Dto2, ",", "."), _
                                                   Replace((lrDetalleFactura.Dto2 * lrDetalleFactura.Cantidad * lrDetalleFactura.Precio) / 100, ",", "."), _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "", _
                                                   "")

            End If
        Next
        ' One payment term is added for each due-date row, with its date as yyyyMMdd and its
        ' total.
        For Each lrVto In Factura.dtVencimientos.Rows
            gfactura.AnadirPlazoDePago(Format(lrVto.Fecha, "yyyyMMdd"), Replace(lrVto.Total, ",", "."), "1", "", "")
        Next
        ' A single global discount is always added with the prompt-payment percentage and amount,
        ' even when both are zero.
        gfactura.AnadirDescuentoGlobales("A", "", "", Replace(Factura.DescuentoProntoPago, ",", "."), Replace(Factura.ImporteDescuentoProntoPago, ",", "."))
        ' One tax summary is added for each VAT row of the invoice. A row whose tax type is not in
        ' TiposIva is left out of the message.
        For Each lrIVA In Factura.dtIva.Rows
            ConsultaSQL("Select Valor from TiposIva Where NIva='" & SqlStr(lrIVA.NTipoIva) & "'", dt)
            If dt.Rows.Count > 0 Then
                gfactura.AnadirImpuestosGlobales("", Replace(ExtraeCampo(dt.Rows(0)("Valor"), 0), ",", "."), Replace(lrIVA.BaseImponible, ",", "."), Replace(lrIVA.CuotaIva, ",", "."))
            End If
        Next
        ' The lines' amount goes first (MOA 79), the invoice total seventh (MOA 139).
        gfactura.DefinirImportesTotales(Replace(Factura.Importe, ",", "."), Replace(Factura.BaseImponible, ",", "."), "0", "0", "0", Replace(Factura.ImporteIva, ",", "."), Replace(Factura.Total, ",", "."), "", "")
        ' Writes the message built above for NFactura into the EDI folder from ConfiguracionEDI.
        gfactura.GenerarINVOICEANCOMD96A(NFactura, RutaEDI)

    End Sub

    ''' <summary>
    ''' Copies the five address fields of the customer's chosen delivery address onto this invoice,
    ''' replacing whatever was there.
    ''' </summary>
    Public Sub CargarDireccionEnvioFactura(ByVal NCliente As String, ByVal NDireccion As String)
        Dim strDireccion As clsCliente.strDireccionEntrega
        strDireccion = clsCliente.CargarDireccionEntregaCliente(NCliente, NDireccion)
        Me.DireccionEntrega = strDireccion.Direccion
        Me.CPostal = strDireccion.CPostal
        Me.Poblacion = strDireccion.Poblacion
        Me.Provincia = strDireccion.Provincia
        Me.Pais = strDireccion.Pais
    End Sub

    ''' <summary>
    ''' For each of the five Intrastat catalogues, the default code is stored first, then an object
    ''' is built from that code so its Nombre can be stored as well. The statistical regime uses the
    ''' Expedicion type in both the default lookup and the constructor.
    ''' </summary>
    Public Function CargarDatosIntrastatPorDefecto()
        Me.NNaturalezaTransaccionIntrastat = clsNaturalezaTransaccionIntrastat.NNaturalezaTransaccionDefecto()
        Dim Naturaleza As clsNaturalezaTransaccionIntrastat
        Naturaleza = New clsNaturalezaTransaccionIntrastat(Me.NNaturalezaTransaccionIntrastat)
        Me.NombreNaturalezaTransaccionIntrastat = Naturaleza.Nombre

        Me.NModoTransporteIntrastat = clsModoTransporteIntrastat.NModoTransporteDefecto()
        Dim Modo As clsModoTransporteIntrastat
        Modo = New clsModoTransporteIntrastat(Me.NModoTransporteIntrastat)
        Me.NombreModoTransporteIntrastat = Modo.Nombre

        Me.NPuertoIntrastat = clsPuertoIntrastat.NPuertoDefecto()
        Dim Puerto As clsPuertoIntrastat
        Puerto = New clsPuertoIntrastat(Me.NPuertoIntrastat)
        Me.NombrePuertoIntrastat = Puerto.Nombre

        Me.NIncotermIntrastat = clsIncotermIntrastat.NIncotermDefecto()
        Dim Incoterm As clsIncotermIntrastat
        Incoterm = New clsIncotermIntrastat(Me.NIncotermIntrastat)
        Me.NombreIncotermIntrastat = Incoterm.Nombre

        Me.NRegimenEstadisticoIntrastat = clsRegimenEstadisticoIntrastat.NRegimenDefecto(clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion)
        Dim Regimen As clsRegimenEstadisticoIntrastat
        Regimen = New clsRegimenEstadisticoIntrastat(Me.NRegimenEstadisticoIntrastat, clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion)
        Me.NombreRegimenEstadisticoIntrastat = Regimen.Nombre

    End Function

    ''' <summary>
    ''' Resets all ten Intrastat code and name fields to empty strings, undoing
    ''' CargarDatosIntrastatPorDefecto.
    ''' </summary>
    Public Function BorrarDatosIntrastat()
        Me.NNaturalezaTransaccionIntrastat = ""
        Me.NombreNaturalezaTransaccionIntrastat = ""
        Me.NModoTransporteIntrastat = ""
        Me.NombreModoTransporteIntrastat = ""
        Me.NPuertoIntrastat = ""
        Me.NombrePuertoIntrastat = ""
        Me.NIncotermIntrastat = ""
        Me.NombreIncotermIntrastat = ""
        Me.NRegimenEstadisticoIntrastat = ""
        Me.NombreRegimenEstadisticoIntrastat = ""
    End Function


    ''' <summary>
    ''' The code is Serie + yy of Fecha + a counter left-padded with zeros to DigitosNFactura
    ''' digits. Mid(…, 4, …) reads the counter from the fourth character, which matches that layout
    ''' when Serie is one character long.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date, ByVal ComprobarHuecos As Boolean, ByVal NFacturaActual As String) As String
        Dim Codigo As String
        Dim Dt As New DataTable
        Dim Hueco As Boolean = False
        Dim MaxNFactura As String = "0000"
        Dim Fila As DataRow

        'Si la numeración ha de ser la misma, no se le asigna una nueva
        If MismaNumeracionAlbaranFactura(Serie) Then
            ' For a series flagged to keep the same numbering, the current number is returned
            ' unchanged and no queries or gap checks run.
            Return NFacturaActual
        Else
            If ComprobarHuecos Then
                ' Existing numbers for the series and year come back sorted as text. With zero
                ' padding this matches numeric order.
                ConsultaSQL("SELECT NFactura FROM Facturas " & _
                        "WHERE " & _
                        "NFactura LIKE '" & SqlStr(Serie) & _
                        Fecha.ToString("yy") & _
                        "%' ORDER BY NFactura", Dt)
                ' MaxNFactura starts as "0000", so Mid gives "0" and the first expected number is
                ' counter 1. Each row is compared with the next expected number, and the first
                ' mismatch marks a gap that MaxNFactura then holds. Example with series A, yy 24
                ' and 4 digits: rows A240001, A240002 and A240004 make the third comparison expect
                ' A240003, so Hueco is set and A240003 is kept.
                For Each Fila In Dt.Rows
                    MaxNFactura = Serie & Fecha.ToString("yy") & _
                        (CInt(Mid(MaxNFactura, 4, Aplicacion.DigitosNFactura)) + 1).ToString.PadLeft(Aplicacion.DigitosNFactura, "0")
                    If MaxNFactura <> ExtraeCampo(Fila("NFactura")) Then
                        Hueco = True
                        Exit For
                    End If
                Next
            End If
            Dt = New DataTable
            ' MAX always returns one row. It is empty only when no invoice matches the series and
            ' year.
            ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas " & _
                        "WHERE " & _
                        "NFactura LIKE '" & SqlStr(Serie) & _
                        Fecha.ToString("yy") & _
                        "%'", Dt)
            ' When no invoice exists for the series and year, numbering starts at 1. For example,
            ' A and 24 give A240001 with 4 digits.
            If ExtraeCampo(Dt.Rows(0).Item(0)) = "" Then
                Codigo = Serie & Fecha.ToString("yy") & "1".PadLeft(Aplicacion.DigitosNFactura, "0")
            Else
                ' The next number follows the highest existing one. For example, a maximum of
                ' A240007 gives A240008, whether or not a gap was found.
                Codigo = Serie & Fecha.ToString("yy") & (CDbl(Mid(ExtraeCampo(Dt.Rows(0).Item(0)), 4, Aplicacion.DigitosNFactura)) + 1).ToString.PadLeft(Aplicacion.DigitosNFactura, "0")
            End If
            If Hueco Then
                ' The user decides. Yes uses the first missing number, and No keeps the number
                ' after the maximum.
                If MsgBox("Existen huecos en la numeración para la serie " & Serie & " en el año " & Fecha.ToString("yyyy") & _
                       ". ¿Desea utilizar el primero de estos huecos?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Codigo = MaxNFactura
            End If
        End If
        Return Codigo
    End Function

    ''' <summary>
    ''' Filtro is appended straight after "WHERE 1=1", so it has to start with a connector such as
    ''' AND. Hidden series are excluded unless MostrarSeriesOcultas is set.
    ''' </summary>
    Public Shared Function CargarTablaSeries(Optional ByVal Filtro As String = "") As DataTable
        Dim Dt As New DataTable
        Dim Oculto As String
        If Aplicacion.MostrarSeriesOcultas = False Then
            Oculto = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT Serie FROM SeriesFacturas WHERE 1=1 " & Filtro & Oculto & " ORDER BY Serie", Dt)
        ' If nothing matches, a single row with an empty Serie is added, so the caller always gets
        ' at least one row.
        If Dt.Rows.Count <= 0 Then
            Dim Fila As DataRow
            Fila = Dt.NewRow
            Fila("Serie") = ""
            Dt.Rows.Add(Fila)
        End If
        Return Dt
    End Function

    ''' <summary>
    ''' Same as CargarTablaSeries, but with no filter and hidden series included. It also falls back
    ''' to one empty row.
    ''' </summary>
    Public Shared Function CargarTodasTablaSeries() As DataTable
        Dim Dt As New DataTable
        ConsultaSQL("SELECT Serie FROM SeriesFacturas ORDER BY Serie", Dt)
        If Dt.Rows.Count <= 0 Then
            Dim Fila As DataRow
            Fila = Dt.NewRow
            Fila("Serie") = ""
            Dt.Rows.Add(Fila)
        End If
        Return Dt
    End Function

    ''' <summary>
    ''' Returns True only when the series exists and both MismaNumeracion and OcultarSerie are set.
    ''' A missing series, or either flag unset or null, gives False.
    ''' </summary>
    Public Shared Function MismaNumeracionAlbaranFactura(ByVal Serie As String) As Boolean
        Dim Dt As New DataTable
        ConsultaSQL("Select * from SeriesFacturas Where Serie='" & SqlStr(Serie) & "'", Dt)
        If Dt.Rows.Count > 0 Then
            If ExtraeCampo(Dt.Rows(0)("MismaNumeracion"), False) = True And ExtraeCampo(Dt.Rows(0)("OcultarSerie"), False) = True Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks for an exact NFactura match in Facturas. Partial or prefix matches do not count.
    ''' </summary>
    Public Shared Function ExisteFactura(ByVal NFactura As String) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT NFactura FROM Facturas WHERE NFactura='" & SqlStr(NFactura) & "'", dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
