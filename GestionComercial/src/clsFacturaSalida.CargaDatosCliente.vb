' Loads a customer's data into a sales invoice from the Clientes table and its joined lookup
' tables, then re-prices any existing lines and rebuilds the due dates. CargarDatosCliente reads
' one customer row by its zero-padded code and copies each column through ExtraeCampo. It falls
' back to the predefined VAT and withholding types when the customer has none, and loads or clears
' Intrastat data by comparing the customer's country with the company's. It then applies the
' customer's default discounts to every detail row, recomputes amounts, commissions and totals,
' calls GenerarVencimientos and takes the first bank account. If NCliente is empty or no row
' matches, nothing on the invoice changes.
Imports System.Data.OleDb

Imports GestionComercial.ModuloComun
Imports GestionComercial.clsCliente
Imports GestionComercial.clsMovimiento
Imports GestionComercial.clsAsiento
Imports GestionComercial.clsVencimiento
Imports GestionComercial.ModuloFunciones

Partial Public Class clsFacturaSalida

#Region "Atributos"

#End Region


#Region "Carga datos cliente"
    ''' <summary>
    ''' Expects NCliente to be set beforehand; dtDetalleFactura may already hold lines, which are
    ''' re-priced below.
    ''' </summary>
    Public Sub CargarDatosCliente()
        Dim dtCliente As New DataTable()
        If NCliente <> "" Then
            ' The code is padded to six digits with leading zeros ("42" becomes "000042") and
            ' single quotes are doubled. The LEFT joins keep the customer even when its
            ' withholding, payment form, VAT type or representative row is missing, leaving those
            ' name columns null.
            ConsultaSQL("SELECT Clientes.NCliente as Codigo,Clientes.DtoProntoPago,Clientes.Dto,Clientes.Dto2, Clientes.Nombre, Clientes.NIva, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago , FormasPago.CPago,Clientes.FPago, Clientes.NRetencion, Clientes.ObservacionesFactura,Clientes.ImprimirObservacionesFactura, TiposRetencion.Nombre AS NombreRetencion, Representantes.Nombre As Representante, Clientes.NRepresentante, Clientes.NombreComercial, Clientes.NIF, Clientes.EMail, Clientes.Fax, Clientes.Telefono, Clientes.NPais " & _
                       " FROM Clientes LEFT OUTER JOIN TiposRetencion ON Clientes.NRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON Clientes.NIVA = TiposIVA.NIVA LEFT OUTER JOIN Representantes ON CLientes.NRepresentante=Representantes.Nrepresentante WHERE Clientes.NCliente = '" & NCliente.PadLeft(6, "0").Replace("'", "''") & "'", dtCliente, -1)
            If dtCliente.Rows.Count > 0 Then
                ' The padded form is written back only after a match, so the address, commission
                ' and bank-account calls below receive the same key that was queried.
                NCliente = NCliente.PadLeft(6, "0")
                ' The second ExtraeCampo argument matches each field's type ("" for text, 0 for
                ' discounts, False for flags, Contado for the payment type) and serves as the
                ' value used when the column is empty.
                NombreCliente = ExtraeCampo(dtCliente.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                NRepresentante = ExtraeCampo(dtCliente.Rows(0).Item("NRepresentante"), "", "dd/MM/yy")
                NombreRepresentante = ExtraeCampo(dtCliente.Rows(0).Item("Representante"), "", "dd/MM/yy")
                NTipoIva = ExtraeCampo(dtCliente.Rows(0).Item("NIVA"), "", "dd/MM/yy")
                NombreTipoIva = ExtraeCampo(dtCliente.Rows(0).Item("NombreIVA"), "", "dd/MM/yy")
                DescuentoProntoPago = ExtraeCampo(dtCliente.Rows(0).Item("DtoProntoPago"), 0, "dd/MM/yy")

                TipoFormaPago = ExtraeCampo(dtCliente.Rows(0).Item("FPago"), TiposFormasPago.Contado, "dd/MM/yy")
                NTipoRetencion = ExtraeCampo(dtCliente.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
                NombreTipoRetencion = ExtraeCampo(dtCliente.Rows(0).Item("NombreRetencion"), "", "dd/MM/yy")

                ' The CPago code and description are kept only for the FormaPago type. Otherwise
                ' they are cleared, so values from a previously loaded customer do not remain.
                If TipoFormaPago = TiposFormasPago.FormaPago Then
                    NFormaPago = ExtraeCampo(dtCliente.Rows(0).Item("CPago"), "", "dd/MM/yy")
                    NombreFormaPago = ExtraeCampo(dtCliente.Rows(0).Item("FormaPago"), "", "dd/MM/yy")
                Else
                    NFormaPago = ""
                    NombreFormaPago = ""
                End If

                ' Tests the joined name rather than the code, so a code with no matching TiposIVA
                ' row also falls back. Only the first row with Predefinido=1 is used.
                If NombreTipoIva = "" Then
                    Dim dtTiposIva As New DataTable
                    ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", dtTiposIva, -1)
                    If dtTiposIva.Rows.Count > 0 Then
                        NTipoIva = ExtraeCampo(dtTiposIva.Rows(0).Item("NIva"), "", "dd/MM/yy")
                        NombreTipoIva = ExtraeCampo(dtTiposIva.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If

                DescuentoDefectoCliente = ExtraeCampo(dtCliente.Rows(0).Item("Dto"), 0, "dd/MM/yy")
                Descuento2DefectoCliente = ExtraeCampo(dtCliente.Rows(0).Item("Dto2"), 0, "dd/MM/yy")

                NombreComercialCliente = ExtraeCampo(dtCliente.Rows(0).Item("NombreComercial"), "", "dd/MM/yy")
                NIF = ExtraeCampo(dtCliente.Rows(0).Item("NIF"), "", "dd/MM/yy")
                Email = ExtraeCampo(dtCliente.Rows(0).Item("Email"), "", "dd/MM/yy")
                Fax = ExtraeCampo(dtCliente.Rows(0).Item("Fax"), "", "dd/MM/yy")
                ' The sending email and fax start as copies of the customer's contact fields and
                ' are kept in separate properties.
                EmailEnvioCliente = ExtraeCampo(dtCliente.Rows(0).Item("Email"), "", "dd/MM/yy")
                FaxEnvioCliente = ExtraeCampo(dtCliente.Rows(0).Item("Fax"), "", "dd/MM/yy")
                Telefono = ExtraeCampo(dtCliente.Rows(0).Item("Telefono"), "", "dd/MM/yy")

                ' Cleared before CargarDireccionEnvioFactura runs for this customer.
                DireccionEnvio = ""

                NPaisCliente = ExtraeCampo(dtCliente.Rows(0).Item("NPais"), "", "dd/MM/yy")

                CargarDireccionEnvioFactura(NCliente, "-1")

                If ModuloIntrastat Then
                    Dim dtEmpresa As New DataTable
                    ConsultaSQL("SELECT NPais FROM DatosEmpresa", dtEmpresa, -1)
                    If dtEmpresa.Rows.Count > 0 Then
                        ' Intrastat defaults are loaded only when the customer has a country that
                        ' differs from the company's. The same country, a blank country, or a
                        ' missing DatosEmpresa row clears the data.
                        If NPaisCliente <> ExtraeCampo(dtEmpresa.Rows(0).Item("NPais"), "", "dd/MM/yy") And Not NPaisCliente = "" Then
                            CargarDatosIntrastatPorDefecto()
                        Else
                            BorrarDatosIntrastat()
                        End If
                    Else
                        BorrarDatosIntrastat()
                    End If
                End If

                Observaciones = ExtraeCampo(dtCliente.Rows(0).Item("ObservacionesFactura"), "", "dd/MM/yy")
                ImprimirObservaciones = ExtraeCampo(dtCliente.Rows(0).Item("ImprimirObservacionesFactura"), False, "dd/MM/yy")

                ' Each flag is set from whether its default is nonzero. For example, Dto 5 and
                ' Dto2 0 give Descuento True and Descuento2 False. These flags must be set before
                ' the line loop, which passes them on.
                If Not DescuentoDefectoCliente = 0 Then
                    Descuento = True
                Else
                    Descuento = False
                End If
                If Not Descuento2DefectoCliente = 0 Then
                    Descuento2 = True
                Else
                    Descuento2 = False
                End If
                ' Every existing line has both discounts overwritten with the customer defaults,
                ' then its amount and commission are recomputed. CalcularImportes runs once after
                ' the loop to refresh the totals.
                If dtDetalleFactura.Rows.Count > 0 Then
                    For Each drDetalle As dsAplicacion.DetalleFacturaSalidaRow In dtDetalleFactura.Rows
                        drDetalle.Dto2 = Descuento2DefectoCliente
                        drDetalle.Dto = DescuentoDefectoCliente
                        CalcularImporteFila(drDetalle, Descuento, Descuento2, TipoCalculoDescuentoComercial, Nothing)
                        ActualizarComisionFila(drDetalle, NCliente, Descuento, Descuento2, DescuentoProntoPago, TipoCalculoDescuentoComercial)
                    Next
                    CalcularImportes()
                End If

                ' Same fallback as for VAT: the first withholding type with Predefinido=1 is used
                ' when the joined name is empty.
                If NombreTipoRetencion = "" Then
                    Dim dtTiposRetencion As New DataTable
                    ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dtTiposRetencion, -1)
                    If dtTiposRetencion.Rows.Count > 0 Then
                        NTipoRetencion = ExtraeCampo(dtTiposRetencion.Rows(0).Item("NRetencion"), "", "dd/MM/yy")
                        NombreTipoRetencion = ExtraeCampo(dtTiposRetencion.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If

                ' Runs after the payment form and line totals have been updated for the new
                ' customer.
                GenerarVencimientos()

                Dim dtCuentas As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)
                ' Only the first account returned is taken. When the customer has none, all seven
                ' account fields are cleared, so no earlier customer's account stays on the
                ' invoice.
                If dtCuentas.Rows.Count > 0 Then
                    NCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("NCuenta"), "", "dd/MM/yy")
                    NombreCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    IBANCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("IBAN"), "", "dd/MM/yy")
                    EntidadCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("Entidad"), "", "dd/MM/yy")
                    OficinaCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("Oficina"), "", "dd/MM/yy")
                    DCCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("DC"), "", "dd/MM/yy")
                    CuentaCuentaBancaria = ExtraeCampo(dtCuentas.Rows(0).Item("Cuenta"), "", "dd/MM/yy")
                Else
                    NCuentaBancaria = ""
                    NombreCuentaBancaria = ""
                    IBANCuentaBancaria = ""
                    EntidadCuentaBancaria = ""
                    OficinaCuentaBancaria = ""
                    DCCuentaBancaria = ""
                    CuentaCuentaBancaria = ""
                End If
            End If
        End If
    End Sub
#End Region

End Class
