''' <summary>
''' Holds one customer's settings loaded from the Clientes table, plus shared helpers that query
''' related tables for credit risk, delivery addresses, bank accounts, advance payments and whether
''' the customer can be deleted. The constructor that takes a code first resets the defaults through
''' InicializarVariables and then overwrites the fields from the first matching row, so an unknown
''' code keeps those defaults. CalcularRiesgoCliente adds up pending invoice due dates, unserved
''' order lines and uninvoiced delivery notes, and compares the sum with the customer's maximum
''' risk. ExisteRiesgoCliente adds a prospective document amount to that result and loads the
''' customer to read Bloqueado. It then decides, possibly through message boxes, whether a new
''' document may be created. The remaining shared methods run one or a few queries or updates and
''' map the first row into a structure, a table or a Boolean.
''' </summary>
Public Class clsCliente

    Public NCliente,
            Nombre As String

    ''' <summary>
    ''' Filled from the NDiseño column, not from a column with the same name.
    ''' </summary>
    Public NDiseñoImpresion As Integer

    ''' <summary>
    ''' Filled from the NIVA column, which CambioIva rewrites for every customer at once.
    ''' </summary>
    Public NTipoIVA As String

    Public ObservacionesPresupuesto,
            ObservacionesPedido,
            ObservacionesAlbaran,
            ObservacionesFactura As String

    ''' <summary>
    ''' Both constructors differ here: the code-taking one sets these to True through
    ''' InicializarVariables before loading, while the parameterless one leaves them False.
    ''' </summary>
    Public ImprimirObservacionesPresupuesto,
            ImprimirObservacionesPedido,
            ImprimirObservacionesAlbaran,
            ImprimirObservacionesFactura As Boolean

    Public CopiarObservacionesAlPedido,
            CopiarObservacionesAlAlbaran,
            CopiarObservacionesALaFactura As Boolean

    Public AvisoObservacionesPedido As Boolean

    Public Bloqueado As Boolean

    Public EMail As String

    ''' <summary>
    ''' Each flag is read from its own column with False passed to ExtraeCampo, and nothing in this
    ''' class stops more than one of them from being set.
    ''' </summary>
    Public Semanal,
            Quincenal,
            Mensual As Boolean

    ''' <summary>
    ''' ExisteRiesgoCliente only adds the document amount for Pedido, Albaran and Factura.
    ''' Presupuesto and PreparacionPedido leave every total unchanged and leave the document text in
    ''' its messages empty.
    ''' </summary>
    Public Enum TiposDocumentosCliente As Integer
        Presupuesto
        Pedido
        PreparacionPedido
        Albaran
        Factura
    End Enum

    ''' <summary>
    ''' CargarCuentaBancariaCliente fills all four parts with empty strings when no account is
    ''' found, so callers never get Nothing from that path.
    ''' </summary>
    Public Structure strCuentaBancaria

        Public Entidad As String

        Public Oficina As String

        Public DC As String

        Public Cuenta As String

    End Structure

    ''' <summary>
    ''' Holds resolved town, province and country names rather than their codes, because both
    ''' queries in CargarDireccionEntregaCliente join the name tables.
    ''' </summary>
    Public Structure strDireccionEntrega

        Public Direccion As String

        Public CPostal As String

        Public Poblacion As String

        Public Provincia As String

        Public Pais As String

        Public ObservacionesEnvio As String

    End Structure

    ''' <summary>
    ''' Total is always Facturas + Pedidos + Albaranes. After the comparison with RiesgoMaximo, at
    ''' most one of TotalExcedido and TotalDisponible is above zero, and ExisteRiesgo is True only
    ''' when TotalExcedido is.
    ''' </summary>
    Public Structure DetalleRiesgoCli

        Public ExisteRiesgo As Boolean

        Public RiesgoMaximo As Decimal

        Public Pedidos As Decimal

        Public Albaranes As Decimal

        Public Facturas As Decimal

        Public Total As Decimal

        Public TotalExcedido As Decimal

        Public TotalDisponible As Decimal

        ''' <summary>
        ''' A count of returned due dates, not an amount, so it never enters Total. It only blocks
        ''' documents in ExisteRiesgoCliente.
        ''' </summary>
        Public VencimientosDevueltos As Integer

    End Structure

    Public Enum TipoFacturacionCliente As Integer
        Semanal
        Quincenal
        Mensual
    End Enum

    ''' <summary>
    ''' Leaves every field at its type default and does not call InicializarVariables, so the print
    ''' and copy flags start False here.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal CodCliente As String)

        Dim DatosCliente As New DataTable

        'Variables a blanco
        InicializarVariables()

        ' Selects every column but only the first row is read. With no row, the fields keep the
        ' InicializarVariables defaults, and the strings stay Nothing.
        ConsultaSQL("SELECT Clientes.* FROM Clientes WHERE NCliente='" & SqlStr(CodCliente) & "'", DatosCliente)

        If DatosCliente.Rows.Count > 0 Then

            NCliente = ExtraeCampo(DatosCliente.Rows(0).Item("NCliente"))

            Nombre = ExtraeCampo(DatosCliente.Rows(0).Item("Nombre"))

            ' Passes 0 as the second argument to ExtraeCampo, while the text fields above pass
            ' none.
            NDiseñoImpresion = ExtraeCampo(DatosCliente.Rows(0).Item("NDiseño"), 0)

            NTipoIVA = ExtraeCampo(DatosCliente.Rows(0).Item("NIVA"))

            ObservacionesPresupuesto = ExtraeCampo(DatosCliente.Rows(0).Item("ObservacionesPresupuesto"))

            ObservacionesPedido = ExtraeCampo(DatosCliente.Rows(0).Item("ObservacionesPedido"))

            ObservacionesAlbaran = ExtraeCampo(DatosCliente.Rows(0).Item("ObservacionesAlbaran"))

            ObservacionesFactura = ExtraeCampo(DatosCliente.Rows(0).Item("ObservacionesFactura"))

            ' The True passed to ExtraeCampo for the print and copy flags matches what
            ' InicializarVariables has just set.
            ImprimirObservacionesPresupuesto = ExtraeCampo(DatosCliente.Rows(0).Item("ImprimirObservacionesPresupuesto"), True)

            ImprimirObservacionesPedido = ExtraeCampo(DatosCliente.Rows(0).Item("ImprimirObservacionesPedido"), True)

            ImprimirObservacionesAlbaran = ExtraeCampo(DatosCliente.Rows(0).Item("ImprimirObservacionesAlbaran"), True)

            ImprimirObservacionesFactura = ExtraeCampo(DatosCliente.Rows(0).Item("ImprimirObservacionesFactura"), True)

            CopiarObservacionesAlPedido = ExtraeCampo(DatosCliente.Rows(0).Item("CopiarObservacionesAlPedido"), True)

            CopiarObservacionesAlAlbaran = ExtraeCampo(DatosCliente.Rows(0).Item("CopiarObservacionesAlAlbaran"), True)

            CopiarObservacionesALaFactura = ExtraeCampo(DatosCliente.Rows(0).Item("CopiarObservacionesALaFactura"), True)

            ' This flag and the ones below pass False, which also matches the InicializarVariables
            ' default for AvisoObservacionesPedido.
            AvisoObservacionesPedido = ExtraeCampo(DatosCliente.Rows(0).Item("AvisoObservacionesPedido"), False)

            Semanal = ExtraeCampo(DatosCliente.Rows(0).Item("Semanal"), False)

            Quincenal = ExtraeCampo(DatosCliente.Rows(0).Item("Quincenal"), False)

            Mensual = ExtraeCampo(DatosCliente.Rows(0).Item("Mensual"), False)

            Bloqueado = ExtraeCampo(DatosCliente.Rows(0).Item("Bloqueado"), False)

            EMail = ExtraeCampo(DatosCliente.Rows(0).Item("EMail"))

        End If

    End Sub

    'Método que inicializa las variables de la clase
    Public Sub InicializarVariables()

        ' Only resets the print, copy and warning flags. Name, observations, Bloqueado and the
        ' billing flags are left as they are, so calling it on a loaded object does not blank
        ' those fields.
        ImprimirObservacionesPresupuesto = True

        ImprimirObservacionesPedido = True

        ImprimirObservacionesAlbaran = True

        ImprimirObservacionesFactura = True

        CopiarObservacionesAlPedido = True

        CopiarObservacionesAlAlbaran = True

        CopiarObservacionesALaFactura = True

        AvisoObservacionesPedido = False

    End Sub

    'Metodo que comprobara que no tenga pedidos, albaranes o facturas
    Public Shared Function ComprobarPosibleEliminacionCliente(ByVal NCliente As String) As Boolean

        Dim Datos As New DataTable

        ' Starts False and becomes True only when Presupuestos, Facturas, Albaranes and Pedidos
        ' all return no rows for the code. It checks budgets too, and stops querying at the first
        ' table that has rows.
        ComprobarPosibleEliminacionCliente = False

        ConsultaSQL("SELECT * FROM Presupuestos WHERE NCliente='" & SqlStr(NCliente) & "'", Datos)

        If Datos.Rows.Count = 0 Then

            ConsultaSQL("SELECT * FROM Facturas WHERE NCliente='" & SqlStr(NCliente) & "'", Datos)

            If Datos.Rows.Count = 0 Then

                ConsultaSQL("SELECT * FROM Albaranes WHERE NCliente='" & SqlStr(NCliente) & "'", Datos)

                If Datos.Rows.Count = 0 Then

                    ConsultaSQL("SELECT * FROM Pedidos WHERE NCliente='" & SqlStr(NCliente) & "'", Datos)

                    If Datos.Rows.Count = 0 Then

                        ComprobarPosibleEliminacionCliente = True

                    End If

                End If

            End If

        End If

    End Function

    'Método que calcula el riesgo que tiene un cliente y el disponible
    Public Shared Function CalcularRiesgoCliente(ByVal NCliente As String, Optional ByVal Conex As SqlClient.SqlConnection = Nothing) As DetalleRiesgoCli

        Dim Riesgo As New DetalleRiesgoCli

        Dim Datos As New DataTable

        ' Every query in this method goes through the same connection, either the one passed in or
        ' the shared Conexion.
        If Conex Is Nothing Then Conex = Conexion

        ConsultaSQL("SELECT RiesgoMaximo FROM Clientes WHERE NCliente='" & SqlStr(NCliente) & "'", Datos, Conex)

        If Datos.Rows.Count > 0 Then
            ' When the customer row is missing, or the value is read as 0, any positive pending
            ' total below counts as exceeded risk.
            Riesgo.RiesgoMaximo = ExtraeCampo(Datos.Rows(0).Item("RiesgoMaximo"), 0)
        Else
            Riesgo.RiesgoMaximo = 0
        End If

        'Facturas
        Datos = New DataTable

        ' Sums due dates of the customer's invoices that are not collected, with Cobrado null or
        ' '0'. It also adds those of Clase '1' or '2' dated after today, even when marked
        ' collected. SUM over no rows still returns one row, holding NULL, which is then read
        ' through ExtraeCampo with 0.
        ConsultaSQL("SELECT SUM(VencimientosFacturas.Total) as Pendiente FROM VencimientosFacturas " &
                    "INNER JOIN Facturas ON VencimientosFacturas.NFactura=Facturas.NFactura " &
                    "WHERE  Facturas.NCliente='" & SqlStr(NCliente) & "' AND (isnull(VencimientosFacturas.Cobrado,'0')='0' OR ( (VencimientosFacturas.Clase='2' or VencimientosFacturas.Clase='1') AND VencimientosFacturas.Fecha > '" & Now.ToString("dd/MM/yyyy") & "'))",
                    Datos, Conex)

        If Datos.Rows.Count > 0 Then
            Riesgo.Facturas = ExtraeCampo(Datos.Rows(0).Item("Pendiente"), 0)
        Else
            Riesgo.Facturas = 0
        End If

        'Pedidos
        Datos = New DataTable

        ' Per line, Importe is reduced by the prompt-payment discount, raised by VAT plus
        ' surcharge and reduced by retention, divided by Cantidad, and multiplied by the unserved
        ' quantity. Example: Importe 100, Cantidad 10, CantidadServida 4, DtoPPago 2, VAT 21, no
        ' surcharge or retention gives 100 × 0.98 × 1.21 = 118.58, then 11.858 per unit, then × 6
        ' = 71.148.
        ConsultaSQL("SELECT SUM( " _
                        & "(   " _
                        & "(isnull(ArticulosPedidos.Importe,0) " _
                        & "* (1 - (ISNULL(Pedidos.DtoPPago,0) / 100)) " _
                        & " * (1 + ((ISNULL(TiposIva.Valor,0)+ ISNULL(TiposIva.ValorRecargo,0) ) / 100)) " _
                        & "* (1 - (ISNULL(TiposRetencion.Valor,0) / 100))     " _
                        & " ) / isnull(ArticulosPedidos.Cantidad,0) ) * ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0) ) " _
                    & ") as Pendiente FROM ArticulosPedidos " &
                    "INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " &
                    "LEFT OUTER JOIN TiposIva ON ArticulosPedidos.TipoIva=TiposIva.NIva " &
                    "LEFT OUTER JOIN TiposRetencion ON Pedidos.TipoRetencion=TiposRetencion.NRetencion " &
                    "WHERE Pedidos.NCliente='" & SqlStr(NCliente) & "' AND ( ( ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0)) > 0 AND isnull(ArticulosPedidos.Cantidad,0) >= 0 )" &
                    " OR ( ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0)) < 0 AND isnull(ArticulosPedidos.Cantidad,0) < 0 ) )" &
                    " AND isnull(ArticulosPedidos.Cantidad,0) <> 0 " &
                    " AND Pedidos.Estado<>'SERVIDO'" &
                    " AND ISNULL(Pedidos.Archivado,'0')='0'",
                    Datos, Conex)

        ' The WHERE above keeps lines whose pending quantity has the same sign as Cantidad, so
        ' negative return lines count as negative risk. It excludes Cantidad 0, which would
        ' otherwise divide by zero, and orders marked SERVIDO or archived.
        If Datos.Rows.Count > 0 Then
            Riesgo.Pedidos = ExtraeCampo(Datos.Rows(0).Item("Pendiente"), 0)
        Else
            Riesgo.Pedidos = 0
        End If

        'Albaranes
        Datos = New DataTable

        ' Adds the full Total of every non-archived delivery note whose NFactura is null or empty.
        ConsultaSQL("SELECT SUM(isnull(Albaranes.Total,0)) as Pendiente FROM Albaranes " &
                    "WHERE IsNull(Albaranes.NFactura,'')='' AND Albaranes.NCliente='" & SqlStr(NCliente) & "' AND ISNULL(Albaranes.Archivado,'0')='0'",
                    Datos, Conex)

        If Datos.Rows.Count > 0 Then
            Riesgo.Albaranes = ExtraeCampo(Datos.Rows(0).Item("Pendiente"), 0)
        Else
            Riesgo.Albaranes = 0
        End If

        'Devoluciones
        Datos = New DataTable

        ' Counts rows, so a due date returned twice adds 2. Only returns on non-archived invoices
        ' are counted.
        ConsultaSQL("SELECT COUNT(*) AS Devoluciones FROM DevolucionesVencimientos " &
                    "INNER JOIN Facturas ON DevolucionesVencimientos.NFactura = Facturas.NFactura " &
                    "WHERE NCliente='" & SqlStr(NCliente) & "' AND ISNULL(Facturas.Archivado,'0')='0'",
                    Datos, Conex)

        If Datos.Rows.Count > 0 Then
            Riesgo.VencimientosDevueltos = ExtraeCampo(Datos.Rows(0).Item("Devoluciones"), 0)
        Else
            Riesgo.VencimientosDevueltos = 0
        End If

        ' Example: RiesgoMaximo 1000, Facturas 600, Pedidos 300, Albaranes 200 gives Total 1100,
        ' TotalExcedido 100 and TotalDisponible -100, which the branch below turns into 0 with
        ' ExisteRiesgo True.
        Riesgo.Total = Riesgo.Facturas + Riesgo.Pedidos + Riesgo.Albaranes

        Riesgo.TotalExcedido = Riesgo.Total - Riesgo.RiesgoMaximo

        Riesgo.TotalDisponible = Riesgo.RiesgoMaximo - Riesgo.Total

        ' A total exactly equal to the maximum is not treated as risk. With Total 800 and maximum
        ' 1000, TotalExcedido becomes 0 and TotalDisponible 200.
        If Riesgo.TotalExcedido > 0 Then
            Riesgo.ExisteRiesgo = True
            Riesgo.TotalDisponible = 0
        Else
            Riesgo.TotalExcedido = 0
            Riesgo.ExisteRiesgo = False
        End If

        Return Riesgo

    End Function

    'Función que amplia la información del estado de riesgo del cliente y devuelve si se permite un determinado nuevo documento
    Public Shared Function ExisteRiesgoCliente(ByVal NCliente As String,
                                               ByVal PermitirRiesgo As Boolean,
                                               ByVal TipoDocumento As TiposDocumentosCliente,
                                               ByVal ImporteDocumento As Decimal,
                                               Optional ByVal Notificar As Boolean = True) As Boolean

        ' Always uses the shared connection, since no connection is passed.
        Dim Riesgo As DetalleRiesgoCli = CalcularRiesgoCliente(NCliente)
        Dim TipoDocumentoTexto As String = ""

        ' The full customer is loaded only to read Bloqueado in the branches below.
        Dim DatosCliente As New clsCliente(NCliente)

        ' Adds the new document's amount to its bucket before the totals are rebuilt. For other
        ' document types the amount is ignored and TipoDocumentoTexto stays empty.
        Select Case TipoDocumento

            Case TiposDocumentosCliente.Pedido
                Riesgo.Pedidos += ImporteDocumento
                TipoDocumentoTexto = "pedidos"

            Case TiposDocumentosCliente.Albaran
                Riesgo.Albaranes += ImporteDocumento
                TipoDocumentoTexto = "albaranes"

            Case TiposDocumentosCliente.Factura
                Riesgo.Facturas += ImporteDocumento
                TipoDocumentoTexto = "facturas"
        End Select

        ' Repeats the derivation in CalcularRiesgoCliente on the adjusted buckets, so both must be
        ' changed together. Example: a current Total of 800 against 1000, plus a new order of 300,
        ' gives 1100 and an excess of 100.
        Riesgo.Total = Riesgo.Facturas + Riesgo.Pedidos + Riesgo.Albaranes

        Riesgo.TotalExcedido = Riesgo.Total - Riesgo.RiesgoMaximo

        Riesgo.TotalDisponible = Riesgo.RiesgoMaximo - Riesgo.Total

        If Riesgo.TotalExcedido > 0 Then
            Riesgo.ExisteRiesgo = True
            Riesgo.TotalDisponible = 0
        Else
            Riesgo.TotalExcedido = 0
            Riesgo.ExisteRiesgo = False
        End If

        ' True means the document should not be created and False means go ahead. Exceeded risk is
        ' checked first, then Bloqueado, then returned due dates, and only the first condition
        ' that applies is reported.
        If Riesgo.ExisteRiesgo Then

            Dim Mensaje As String

            Mensaje = "El cliente ha excedido el riesgo máximo de " & Riesgo.RiesgoMaximo.ToString("#,##0.00") & " Euros en " & Riesgo.TotalExcedido.ToString("#,##0.00") & " con una deuda pendiente de " & Riesgo.Total.ToString("#,##0.00") & " Euros." & vbCrLf &
                      "Detalle de la deuda:" & vbCrLf &
                      vbTab & "Pedidos Pendientes: " & Riesgo.Pedidos.ToString("#,##0.00") & " Euros." & vbCrLf &
                      vbTab & "Albaranes por Facturar: " & Riesgo.Albaranes.ToString("#,##0.00") & " Euros." & vbCrLf &
                      vbTab & "Vencimientos por Cobrar: " & Riesgo.Facturas.ToString("#,##0.00") & " Euros."

            ' With PermitirRiesgo, the user may confirm: No returns True and Yes returns False.
            ' Without Notificar no question can be asked, so the call returns True even though
            ' risk was allowed.
            If PermitirRiesgo Then
                If Notificar Then
                    If MsgBox(Mensaje & vbNewLine & "¿Está seguro de continuar?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                ' When risk is not allowed the result is True whether or not the message is shown.
                If Notificar Then MsgBox(Mensaje & vbNewLine & "No puede crear " & TipoDocumentoTexto & " con este cliente.", MsgBoxStyle.Information)
                Return True
            End If

        Else
            ' Bloqueado is only consulted when risk is not exceeded, and it follows the same
            ' PermitirRiesgo and Notificar pattern as above.
            If DatosCliente.Bloqueado Then

                If PermitirRiesgo Then
                    If Notificar Then
                        If MsgBox("El cliente está bloqueado" & vbNewLine & "¿Está seguro de continuar?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If
                Else
                    If Notificar Then MsgBox("El cliente está bloqueado" & vbNewLine & "No puede crear " & TipoDocumentoTexto & " con este cliente.", MsgBoxStyle.Information)
                    Return True
                End If

            Else

                Dim MensajeDevoluciones As String

                ' Any returned due date at all triggers this check, whatever its amount, with the
                ' same confirmation pattern.
                If Riesgo.VencimientosDevueltos > 0 Then

                    MensajeDevoluciones = "El cliente tiene " & Riesgo.VencimientosDevueltos & " vencimientos devueltos"

                    If PermitirRiesgo Then
                        If Notificar Then
                            If MsgBox(MensajeDevoluciones & vbNewLine & "¿Está seguro de continuar?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return True
                        End If
                    Else
                        If Notificar Then MsgBox(MensajeDevoluciones & vbNewLine & "No puede crear " & TipoDocumentoTexto & " con este cliente.", MsgBoxStyle.Information)
                        Return True
                    End If

                Else
                    ' The only path that returns False without asking the user.
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' True when the customer has at least one EntregasACuenta row with cancelado = 0. The ORDER BY
    ''' does not affect the result.
    ''' </summary>
    Public Shared Function ExistenEntregas(ByVal nCliente As String) As Boolean

        Dim dt As New DataTable

        ConsultaSQL("Select * from EntregasACuenta where nCliente='" & SqlStr(nCliente) & "' and cancelado=0 order by fecha desc", dt)

        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Opens dlgRiesgoCliente modally with the given code, so the caller waits until the dialog is
    ''' closed.
    ''' </summary>
    Public Shared Sub MostrarRiesgoCliente(ByVal NCliente As String)

        Dim dlgDetalleRiesgo As New dlgRiesgoCliente

        dlgDetalleRiesgo.NCliente = NCliente

        dlgDetalleRiesgo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Replaces the old VAT code with the new one on every customer that has it, and returns
    ''' whatever EjecutaSQL returns for that update.
    ''' </summary>
    Public Shared Function CambioIva(ByVal IvaAnterior As String, ByVal NuevoIva As String) As Integer

        CambioIva = EjecutaSQL("UPDATE Clientes SET NIVA='" & SqlStr(NuevoIva) & "' WHERE NIVA='" & SqlStr(IvaAnterior) & "'")

    End Function

    ''' <summary>
    ''' A code that TextoNumerico and CInt turn into 0 or less reads the customer's main address,
    ''' with '' as Observaciones so both queries yield the same columns. A positive code reads
    ''' DireccionesEntregaCliente. The left joins give null names when a town, province or country
    ''' code has no match.
    ''' </summary>
    Public Shared Function CargarDireccionEntregaCliente(ByVal NCliente As String, Optional ByVal NDireccionEntrega As String = "0") As strDireccionEntrega

        Dim Datos As New DataTable

        If CInt(TextoNumerico(NDireccionEntrega)) <= 0 Then

            ConsultaSQL("SELECT Clientes.Direccion," &
                                "Clientes.CPostal, Poblaciones.Nombre AS Poblacion, Provincias.Nombre AS Provincia, Paises.Nombre AS Pais, " &
                                "'' AS Observaciones FROM Clientes " &
                                "LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion=Poblaciones.Codigo AND Clientes.NPais=Poblaciones.NPais AND Clientes.NProvincia=Poblaciones.NProvincia " &
                                "LEFT OUTER JOIN Provincias ON Clientes.NProvincia = Provincias.Codigo AND Clientes.NPais = Provincias.NPais " &
                                "LEFT OUTER JOIN Paises ON Clientes.NPais = Paises.Codigo" &
                                " WHERE Clientes.NCliente='" & SqlStr(NCliente) & "'", Datos)
        Else

            ' The address number is compared as two-digit text, so "3" is looked up as "03".
            ConsultaSQL("SELECT DireccionesEntregaCliente.Direccion, DireccionesEntregaCliente.CPostal, Poblaciones.Nombre AS Poblacion, Provincias.Nombre AS Provincia," &
                                " Paises.Nombre AS Pais, DireccionesEntregaCliente.Observaciones FROM DireccionesEntregaCliente " &
                                "LEFT OUTER JOIN Poblaciones ON DireccionesEntregaCliente.NPoblacion = Poblaciones.Codigo AND DireccionesEntregaCliente.NPais = Poblaciones.NPais AND DireccionesEntregaCliente.NProvincia = Poblaciones.NProvincia " &
                                "LEFT OUTER JOIN Provincias ON DireccionesEntregaCliente.NProvincia = Provincias.Codigo AND DireccionesEntregaCliente.NPais = Provincias.NPais " &
                                "LEFT OUTER JOIN Paises ON DireccionesEntregaCliente.NPais = Paises.Codigo " &
                                "WHERE DireccionesEntregaCliente.NCliente='" & SqlStr(NCliente) & "' AND DireccionesEntregaCliente.NDireccion='" & Format(CInt(TextoNumerico(NDireccionEntrega)), "00") & "'", Datos)
        End If

        If Datos.Rows.Count > 0 Then

            CargarDireccionEntregaCliente.Direccion = ExtraeCampo(Datos.Rows(0).Item("Direccion"))
            CargarDireccionEntregaCliente.CPostal = ExtraeCampo(Datos.Rows(0).Item("CPostal"))
            CargarDireccionEntregaCliente.Poblacion = ExtraeCampo(Datos.Rows(0).Item("Poblacion"))
            CargarDireccionEntregaCliente.Provincia = ExtraeCampo(Datos.Rows(0).Item("Provincia"))
            CargarDireccionEntregaCliente.Pais = ExtraeCampo(Datos.Rows(0).Item("Pais"))
            CargarDireccionEntregaCliente.ObservacionesEnvio = ExtraeCampo(Datos.Rows(0).Item("Observaciones"))

        Else

            ' Empty strings rather than Nothing, so ComprobarDireccionEnvioClienteExiste can
            ' compare the fields directly.
            CargarDireccionEntregaCliente.Direccion = ""
            CargarDireccionEntregaCliente.CPostal = ""
            CargarDireccionEntregaCliente.Poblacion = ""
            CargarDireccionEntregaCliente.Provincia = ""
            CargarDireccionEntregaCliente.Pais = ""
            CargarDireccionEntregaCliente.ObservacionesEnvio = ""

        End If

    End Function

    ''' <summary>
    ''' A code of 0 or less skips the query, so the table stays empty and all four parts come back
    ''' as empty strings.
    ''' </summary>
    Public Shared Function CargarCuentaBancariaCliente(ByVal NCliente As String, ByVal NCuenta As String) As strCuentaBancaria

        Dim Datos As New DataTable

        If CInt(TextoNumerico(NCuenta)) > 0 Then

            ConsultaSQL("SELECT * FROM CuentasBancarias WHERE NCliente='" & SqlStr(NCliente) & "' AND NCuenta='" & SqlStr(ExtraeCampo(NCuenta)) & "'", Datos)

        End If

        If Datos.Rows.Count > 0 Then

            CargarCuentaBancariaCliente.Entidad = ExtraeCampo(Datos.Rows(0).Item("Entidad"))
            CargarCuentaBancariaCliente.Oficina = ExtraeCampo(Datos.Rows(0).Item("Oficina"))
            CargarCuentaBancariaCliente.DC = ExtraeCampo(Datos.Rows(0).Item("DC"))
            CargarCuentaBancariaCliente.Cuenta = ExtraeCampo(Datos.Rows(0).Item("Cuenta"))

        Else
            CargarCuentaBancariaCliente.Entidad = ""
            CargarCuentaBancariaCliente.Oficina = ""
            CargarCuentaBancariaCliente.DC = ""
            CargarCuentaBancariaCliente.Cuenta = ""
        End If

    End Function

    ''' <summary>
    ''' Returns every account of the customer ordered by NCuenta, with an empty table when there are
    ''' none.
    ''' </summary>
    Public Shared Function CargarTablaCuentasBancariasCliente(ByVal NCliente As String) As DataTable

        Dim Datos As New DataTable

        ConsultaSQL("SELECT * FROM CuentasBancarias WHERE NCliente='" & SqlStr(NCliente) & "' ORDER BY NCuenta", Datos)

        Return Datos

    End Function

    Public Shared Function ComprobarDireccionEnvioClienteExiste(ByVal NCliente As String, ByVal NombreDireccion As String, ByVal Direccion As String, ByVal CPostal As String, ByVal Poblacion As String,
                                                     ByVal Provincia As String, ByVal Pais As String) As Boolean

        ' Called without an address number, so it reads the main address from Clientes.
        ' NombreDireccion plays no part in this first comparison.
        Dim Datos1 As clsCliente.strDireccionEntrega = CargarDireccionEntregaCliente(NCliente)

        ' A match on the main address returns True without querying the extra delivery addresses.
        If Datos1.Direccion = Direccion And Datos1.CPostal = CPostal And Datos1.Poblacion = Poblacion And Datos1.Provincia = Provincia And Datos1.Pais = Pais Then
            Return True
        End If

        Dim Datos2 As New DataTable

        ' Requires an exact match on the name and every address part. Because town, province and
        ' country names are filtered in the WHERE, addresses whose codes have no matching name row
        ' are never found.
        ConsultaSQL("SELECT DireccionesEntregaCliente.NDireccion FROM DireccionesEntregaCliente " &
                    "LEFT OUTER JOIN Poblaciones ON DireccionesEntregaCliente.NPoblacion = Poblaciones.Codigo AND DireccionesEntregaCliente.NPais = Poblaciones.NPais AND DireccionesEntregaCliente.NProvincia = Poblaciones.NProvincia " &
                    "LEFT OUTER JOIN Provincias ON DireccionesEntregaCliente.NProvincia = Provincias.Codigo AND DireccionesEntregaCliente.NPais = Provincias.NPais " &
                    "LEFT OUTER JOIN Paises ON DireccionesEntregaCliente.NPais = Paises.Codigo " &
                    "WHERE DireccionesEntregaCliente.NCliente='" & SqlStr(NCliente) & "'" &
                    " AND DireccionesEntregaCliente.Nombre='" & SqlStr(NombreDireccion) & "'" &
                    " AND DireccionesEntregaCliente.Direccion='" & SqlStr(Direccion) & "'" &
                    " AND DireccionesEntregaCliente.CPostal='" & SqlStr(CPostal) & "'" &
                    " AND Poblaciones.Nombre='" & SqlStr(Poblacion) & "'" &
                    " AND Provincias.Nombre='" & SqlStr(Provincia) & "'" &
                    " AND Paises.Nombre='" & SqlStr(Pais) & "'", Datos2)

        If Datos2.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Function AsignarTarifaGrupoCliente(ByVal NCliente As String, ByVal NTarifaGrupo As Integer) As Boolean

        Dim RETornoFuncion As Integer

        Dim Campo As String

        ' The column written depends on Aplicacion.FuncionamientoGruposTarifas: the tariff group
        ' when it is set, the single tariff otherwise.
        If Aplicacion.FuncionamientoGruposTarifas Then
            Campo = "NGrupoTarifa"
        Else
            Campo = "NTarifa"
        End If

        RETornoFuncion = EjecutaSQL("UPDATE Clientes SET " & Campo & "='" & NTarifaGrupo.ToString & "' WHERE NCliente='" & SqlStr(NCliente) & "'")

        ' Returns True only when EjecutaSQL returns a value above 0 for the update.
        If RETornoFuncion > 0 Then
            AsignarTarifaGrupoCliente = True
        Else
            AsignarTarifaGrupoCliente = False
        End If

    End Function

End Class
