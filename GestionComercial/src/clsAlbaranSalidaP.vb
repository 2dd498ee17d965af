Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun
Imports GestionComercial.Module1
Imports System.Windows.Forms

''' <summary>
''' Holds one outgoing supplier delivery note: the header in public fields, plus typed tables for
''' its lines, VAT breakdown, due dates and per-line stock locations. Both constructors start from
''' the defaults set by InicializarVariables; the string constructor then loads the stored note and
''' calls CalcularImportes, which recomputes each line and then rebuilds the totals and VAT groups
''' from current rates. Guardar validates the note, recalculates it and regenerates due dates when
''' they no longer add up. It then puts back the stock taken by the stored version, rewrites every
''' row inside one transaction, and only after the commit takes stock out per location row and
''' refreshes the affected orders. NAlbaranModificando carries the number under which the note is
''' stored ("" when new), and every delete and stock reversal uses it, while inserts use NAlbaran.
''' The shared members do numbering, listing, deletion, stock reversal, location proposals and
''' name/number lookups for the same tables.
''' </summary>
Public Class clsAlbaranSalidaP
    ''' <summary>
    ''' Written to the FPago column as its numeric value (Contado 0, FormaPago 1). Contado makes
    ''' GenerarVencimientos produce one due date on the note date whatever the payment method, and
    ''' FormaPago makes Guardar demand a payment method code on valued notes.
    ''' </summary>
    Public Enum TiposFormasPago
        Contado
        FormaPago
    End Enum
    ''' <summary>
    ''' The numeric values 0 to 4 are stored in the Clase column of the due dates and embedded in
    ''' the CASE expression of the constructor query, so reordering members changes the meaning of
    ''' stored rows; NombreClaseVencimiento and NumeroClaseVencimiento translate both ways.
    ''' </summary>
    Public Enum ClasesVencimientos
        Talon
        Pagare
        Remesa
        Contado
        Transferencia
    End Enum
    ''' <summary>
    ''' Value of the Origen column of a detail line; it selects whether stock operations go to
    ''' clsMateriasPrimas (2) or clsDatosArticulo (1), and a null origin is treated as Articulo
    ''' throughout.
    ''' </summary>
    Public Enum TipoOrigen
        Articulo = 1
        MateriaPrima = 2
    End Enum
    Public Const OrigenDefecto As Integer = TipoOrigen.Articulo
    ''' <summary>
    ''' One proposed stock location for a detail line, produced by
    ''' ComprobarUbicacionesFilaDetalleAlbaran; Cantidad is in line units, CantidadMedida is the
    ''' units-per-measure factor (1 for raw materials), and Bloqueo is copied from the location's
    ''' BloqueoEntradas flag.
    ''' </summary>
    Public Structure strUbicacionStock
        Dim NArticulo As String
        Dim Talla As String
        Dim Color As String
        Dim NLote As String
        Dim NMedida As String
        Dim CantidadMedida As Decimal
        Dim NAlmacen As String
        Dim NomAlmacen As String
        Dim Pasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer
        Dim Cantidad As Decimal
        Dim Bloqueo As Boolean
    End Structure
    ''' <summary>
    ''' First character of the note number; AsignarCodigo prefixes new numbers with it.
    ''' </summary>
    Public SerieAlbaran As String
    ''' <summary>
    ''' Number the note is saved under, shaped as series + two-digit year + five-digit counter, e.g.
    ''' "A2400018"; Guardar may replace it with a fresh number if it collides with a stored note.
    ''' </summary>
    Public NAlbaran As String
    ''' <summary>
    ''' Number under which the note currently exists in the database, or "" for a note never saved;
    ''' Guardar deletes and reverses stock by this value and sets it to NAlbaran after a successful
    ''' save.
    ''' </summary>
    Public NAlbaranModificando As String
    Public NAlbaranProveedor As String
    ''' <summary>
    ''' One of PENDIENTE, SERVIDO PARC, SERVIDO or ARCHIVADO when loaded; ColorEstado is set
    ''' together with it by the constructor.
    ''' </summary>
    Public Estado As String
    Public ColorEstado As System.Drawing.Color
    Public NProveedor As String
    Public NombreProveedor As String
    Public NDivisa As String
    Public NombreDivisa As String
    Public CambioDivisa As Decimal
    Public Fecha As Date
    Public Observaciones As String
    Public NFactura As String
    Public NOperario As String
    ''' <summary>
    ''' When False, Guardar stores zero amounts and null payment fields, and line discounts are
    ''' ignored by CalcularImporteFila.
    ''' </summary>
    Public Valorado As Boolean
    Public IvaXLinea As Boolean
    ''' <summary>
    ''' Line discounts (Dto) only count when both this flag and Valorado are True.
    ''' </summary>
    Public Descuento As Boolean
    Public NTipoIva As String
    Public NombreTipoIva As String
    Public NTipoRetencion As String
    Public NombreTipoRetencion As String
    ''' <summary>
    ''' Sum of line amounts before the early-payment discount, rounded to cents by CalcularTotales.
    ''' </summary>
    Public Importe As Decimal
    ''' <summary>
    ''' Early-payment discount percentage, applied both to each VAT group's base and to the header
    ''' BaseImponible.
    ''' </summary>
    Public DescuentoProntoPago As Decimal
    Public ImporteDescuentoProntoPago As Decimal
    Public BaseImponible As Decimal
    Public ImporteIva As Decimal
    ''' <summary>
    ''' BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion; Guardar compares it with
    ''' TotalVencimientos to decide whether due dates must be regenerated.
    ''' </summary>
    Public Total As Decimal
    ''' <summary>
    ''' Split across instalments by GenerarVencimientos alongside Total, in the same proportions.
    ''' </summary>
    Public TotalDivisa As Decimal
    Public NFormaPago As String
    Public NombreFormaPago As String
    Public TipoFormaPago As TiposFormasPago
    Public ImporteRetencion As Decimal
    Public ImporteRecargo As Decimal
    Public Archivado As Boolean
    ''' <summary>
    ''' Detail lines, keyed by NConcepto, which also links each row of dtDetalleUbicaciones to its
    ''' line.
    ''' </summary>
    Public dtDetalleAlbaran As dsAplicacion.DetalleAlbaranEntradaDataTable
    ''' <summary>
    ''' Due dates; GenerarVencimientos replaces the whole table, so manual edits survive a save only
    ''' while their sum equals Total.
    ''' </summary>
    Public dtVencimientos As dsAplicacion.VencimientosDataTable
    ''' <summary>
    ''' Sum of dtVencimientos.Total, kept current by the constructor and CalcularTotalVencimientos.
    ''' </summary>
    Public TotalVencimientos As Decimal
    ''' <summary>
    ''' VAT breakdown per type; CalcularTotales discards and rebuilds it on every recalculation.
    ''' </summary>
    Public dtIva As dsAplicacion.IvaDataTable
    ''' <summary>
    ''' Stock locations per detail line, ordered by NConcepto and Indice; quantities are in line
    ''' units and are multiplied by the line's CantidadMedida when stock is moved.
    ''' </summary>
    Public dtDetalleUbicaciones As dsAplicacion.DetalleUbicacionesDataTable
    Public articulosOrden As dsAplicacion.DetalleEstadosArticulosAlbaranExternoDataTable

    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads a stored note; if no row matches CodigoAlbaran, the object keeps the defaults from
    ''' InicializarVariables, including a freshly assigned NAlbaran and an empty
    ''' NAlbaranModificando, so a later Guardar creates a new note.
    ''' </summary>
    Public Sub New(ByVal CodigoAlbaran As String)
        InicializarVariables()
        Dim Tabla As New DataTable
        Dim Fila As DataRow
        ' The supplier join is inner, so a note whose supplier row no longer exists loads as if it
        ' did not exist; retention, payment method and VAT joins are outer and their missing names
        ' fall back to the defaults below.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , AlbaranesSalidaP.* FROM AlbaranesSalidaP INNER JOIN Proveedores ON AlbaranesSalidaP.NProveedor = Proveedores.NProveedor  LEFT OUTER JOIN  TiposRetencion ON AlbaranesSalidaP.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON AlbaranesSalidaP.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON AlbaranesSalidaP.TipoIVA = TiposIVA.NIVA  WHERE AlbaranesSalidaP.NAlbaran='" & CodigoAlbaran & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Fila = Tabla.Rows(0)
            ' Takes only the first character as the series, matching the one-character series
            ' assumed when AsignarCodigo reads the counter.
            SerieAlbaran = Mid(ExtraeCampo(Fila("NAlbaran")), 1, 1)
            NAlbaran = ExtraeCampo(Fila("NAlbaran"))
            ' Marks the note as stored under this number, so Guardar deletes and reverses stock
            ' for it before rewriting.
            NAlbaranModificando = ExtraeCampo(Fila("NAlbaran"))
            NAlbaranProveedor = ExtraeCampo(Fila("AlbaranProveedor"))
            NProveedor = ExtraeCampo(Fila("NProveedor"))
            NombreProveedor = ExtraeCampo(Fila("Proveedor"))
            ' A null date becomes today's date with no time part.
            Fecha = ExtraeCampo(Fila("Fecha"), Now.Date)
            Observaciones = ExtraeCampo(Fila("Observaciones"))
            NFactura = ExtraeCampo(Fila("NFactura"))
            Valorado = ExtraeCampo(Fila("Valorado"), True)
            IvaXLinea = ExtraeCampo(Fila("IvaXLinea"), False)
            ' Normalises whatever ExtraeCampo returns into a strict Boolean.
            Archivado = IIf(ExtraeCampo(Fila("Archivado"), False) = True, True, False)
            Descuento = ExtraeCampo(Fila("Descuento"), False)
            NTipoIva = ExtraeCampo(Fila("TipoIva"))
            ' With no VAT type joined, the name becomes "<NINGUNO>"; CalcularTotales looks rates
            ' up by name, so lines inheriting this name get no VAT quota.
            NombreTipoIva = ExtraeCampo(Fila("NombreIVA"), "<NINGUNO>")
            NTipoRetencion = ExtraeCampo(Fila("TipoRetencion"))
            NombreTipoRetencion = ExtraeCampo(Fila("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(Fila("Importe"), 0)
            DescuentoProntoPago = ExtraeCampo(Fila("DtoPPago"), 0)
            BaseImponible = ExtraeCampo(Fila("BaseImponible"), 0)
            ImporteIva = ExtraeCampo(Fila("ImporteIVA"), 0)
            Total = ExtraeCampo(Fila("Total"), 0)
            NFormaPago = ExtraeCampo(Fila("CPago"))
            NombreFormaPago = ExtraeCampo(Fila("FormaPago"))
            ' FPago is converted through TextoNumerico into the enum, so 0 or a null column gives
            ' Contado and 1 gives FormaPago.
            TipoFormaPago = TextoNumerico(ExtraeCampo(Fila("FPago"), "0"))
            ImporteRetencion = ExtraeCampo(Fila("ImporteRetencion"), 0)
            ImporteRecargo = ExtraeCampo(Fila("ImporteRecargo"), 0)
            NOperario = ExtraeCampo(Fila("NOperario"))
            ' There is no Case Else: any other stored state leaves Estado at the PENDIENTE set by
            ' InicializarVariables and ColorEstado at its default Color value.
            Select Case ExtraeCampo(Fila("Estado"), "PENDIENTE")
                Case "PENDIENTE"
                    Estado = "PENDIENTE"
                    ColorEstado = System.Drawing.Color.FromArgb(247, 137, 134)
                Case "SERVIDO PARC"
                    Estado = "SERVIDO PARC"
                    ColorEstado = System.Drawing.Color.FromArgb(252, 250, 148)
                Case "SERVIDO"
                    Estado = "SERVIDO"
                    ColorEstado = System.Drawing.Color.FromArgb(176, 255, 184)
                Case "ARCHIVADO"
                    Estado = "ARCHIVADO"
                    ColorEstado = System.Drawing.Color.FromArgb(148, 184, 250)
            End Select
            ' The CASE translates the stored numeric class into display text using the enum
            ' values, while NClase keeps the number that Guardar writes back.
            ConsultaSQL("SELECT Numero,Fecha,Total,Clase as NClase,CASE Clase WHEN " & ClasesVencimientos.Talon & " THEN 'Talón' WHEN " & ClasesVencimientos.Pagare & " THEN 'Pagaré' WHEN " & ClasesVencimientos.Remesa & " THEN 'Remesa' WHEN " & ClasesVencimientos.Contado & " THEN 'Contado' WHEN " & ClasesVencimientos.Transferencia & " THEN 'Transferencia' END as Clase FROM VencimientosAlbaranesSalidaP WHERE NAlbaran='" & CodigoAlbaran & "' ORDER BY Numero", dtVencimientos)
            ' Compute returns DBNull for an empty table, which ExtraeCampo turns into 0.
            TotalVencimientos = ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0)
            ' The stored VAT breakdown is loaded, but the CalcularImportes call at the end
            ' rebuilds dtIva from the lines, so these rows are replaced.
            ConsultaSQL("SELECT IvaAlbaranSalidaP.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,IvaAlbaranSalidaP.BaseImponible,IvaAlbaranSalidaP.CuotaIva,IvaAlbaranSalidaP.CuotaRecargo,IvaAlbaranSalidaP.Total FROM IvaAlbaranSalidaP LEFT OUTER JOIN TiposIva ON IvaAlbaranSalidaP.TipoIva=TiposIva.NIva WHERE IvaAlbaranSalidaP.NAlbaran='" & CodigoAlbaran & "'", dtIva)
            ' ISNULL turns a null lot into an empty string so the lot column of the typed table is
            ' never null.
            ConsultaSQL("SELECT DetalleAlbaranSalidaP.NConcepto,DetalleAlbaranSalidaP.Origen,DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaP.Referencia,DetalleAlbaranSalidaP.CodBarras,DetalleAlbaranSalidaP.CodBarras2,DetalleAlbaranSalidaP.ReferenciaCliente,DetalleAlbaranSalidaP.CodBarrasCliente,DetalleAlbaranSalidaP.ReferenciaProveedor,DetalleAlbaranSalidaP.CodBarrasProveedor,DetalleAlbaranSalidaP.Concepto,DetalleAlbaranSalidaP.Color,DetalleAlbaranSalidaP.Talla,DetalleAlbaranSalidaP.Cantidad,DetalleAlbaranSalidaP.NMedida,DetalleAlbaranSalidaP.CantidadMedida,DetalleAlbaranSalidaP.Precio,DetalleAlbaranSalidaP.Dto,DetalleAlbaranSalidaP.Importe,DetalleAlbaranSalidaP.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetalleAlbaranSalidaP.NPedido,ISNULL(DetalleAlbaranSalidaP.NLote,'') as NLote FROM DetalleAlbaranSalidaP  LEFT OUTER JOIN TiposIva ON DetalleAlbaranSalidaP.TipoIva=TiposIva.NIva WHERE NAlbaran='" & CodigoAlbaran & "' ORDER BY NConcepto", dtDetalleAlbaran)
            ConsultaSQL("SELECT DetalleAlbaranSalidaPUbicaciones.*,Almacenes.Nombre as NombreAlmacen FROM DetalleAlbaranSalidaPUbicaciones LEFT OUTER JOIN Almacenes ON DetalleAlbaranSalidaPUbicaciones.NAlmacen = Almacenes.NAlmacen " & _
                        " WHERE DetalleAlbaranSalidaPUbicaciones.NAlbaran='" & CodigoAlbaran & "' ORDER BY DetalleAlbaranSalidaPUbicaciones.NConcepto,DetalleAlbaranSalidaPUbicaciones.Indice", dtDetalleUbicaciones)
            ' Recomputes line amounts and totals from current VAT and retention rates, overwriting
            ' the stored Importe, BaseImponible, ImporteIva and Total read above.
            CalcularImportes()
        End If
    End Sub

    ''' <summary>
    ''' Returns False with MensajeError filled on any validation or database failure; on True the
    ''' note, its lines, due dates, VAT rows and locations are stored under NAlbaran and stock has
    ''' been taken out per location row.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim TablaProveedor As New DataTable
        ' The supplier must exist; an empty NProveedor matches no row and stops the save.
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & NProveedor & "'", TablaProveedor)
        If TablaProveedor.Rows.Count <= 0 Then
            MensajeError = "Debe elegir un proveedor para este albarán"
            Return False
        End If
        ' Only a changed number is checked for collisions (for a new note NAlbaranModificando is
        ' "", so always); if taken, a new number is drawn for the note's series and year.
        If NAlbaranModificando <> NAlbaran Then
            TablaProveedor = New DataTable
            ConsultaSQL("SELECT * FROM AlbaranesSalidaP WHERE NAlbaran='" & SqlStr(NAlbaran) & "'", TablaProveedor)
            If TablaProveedor.Rows.Count > 0 Then
                NAlbaran = AsignarCodigo(SerieAlbaran, Fecha)
            End If
        End If
        TablaProveedor = New DataTable
        ' The operator is checked in the main database named by BasePrincipal, and the note is
        ' always stamped with the current operator, not the one loaded.
        ConsultaSQLPrincipal("Select * from  " & BasePrincipal & "..Operarios where NOperario='" & NOperarioActual & "'", TablaProveedor)
        If TablaProveedor.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If
        ' A payment method code is required only for valued notes whose payment type is FormaPago;
        ' Contado needs none.
        If Valorado Then
            If TipoFormaPago = clsAlbaranSalidaP.TiposFormasPago.FormaPago And NFormaPago = "" Then
                MensajeError = "Debe introducir la forma de pago del albarán"
                Return False
            End If
        End If
        ' Totals must be current before comparing with the due dates: e.g. a Total of 121.00
        ' against due dates summing 100.00 triggers regeneration, while equal sums keep the
        ' existing due dates.
        Call CalcularImportes()
        If Total <> TotalVencimientos Then
            Call GenerarVencimientos()
        End If
        ' Adds back (default Sumar) the stock the stored version took out, reading its stored
        ' lines and locations, so this must run before the deletes; for a new note the empty
        ' number makes it do nothing.
        ExtraerStockAlbaran(NAlbaranModificando)
        Conexion.Open()
        Dim MensajeTransaccion As String = ""
        Dim TransaccionAlbaran As SqlTransaction
        ' Everything from here until the commit runs in one transaction; each statement runs only
        ' while MensajeTransaccion is still empty, so the first error skips all later statements.
        Call IniciaTransaccion(Conexion, TransaccionAlbaran)
        ' Deleting by the old number and inserting by NAlbaran is what moves a renumbered note to
        ' its new number.
        MensajeTransaccion = EjecutaSQLTransaccion("DELETE FROM AlbaranesSalidaP WHERE NAlbaran='" & NAlbaranModificando & "'", TransaccionAlbaran)
        If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & NAlbaranModificando & "'", TransaccionAlbaran)
        If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("DELETE FROM VencimientosAlbaranesSalidaP WHERE NAlbaran='" & NAlbaranModificando & "'", TransaccionAlbaran)
        If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("DELETE FROM IvaAlbaranSalidaP WHERE NAlbaran='" & NAlbaranModificando & "'", TransaccionAlbaran)
        If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("DELETE FROM DetalleAlbaranSalidaPUbicaciones WHERE NAlbaran='" & NAlbaranModificando & "'", TransaccionAlbaran)
        ' Str always writes a period as decimal separator; BaseImponible is instead converted by
        ' default string conversion with "." removed and "," turned into ".", e.g. "1234,56"
        ' becomes "1234.56". Non-valued notes store zeros and null payment fields.
        If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("INSERT INTO AlbaranesSalidaP" & " (NAlbaran,AlbaranProveedor,NProveedor,NOperario,Fecha,Estado,Observaciones,Valorado,IvaXLinea, Archivado,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo) VALUES ('" & SqlStr(NAlbaran) & "','" & SqlStr(NAlbaranProveedor) & "','" & _
                                                    SqlStr(NProveedor) & "','" & _
                                                    NOperario & "','" & _
                                                    SqlFecha(Fecha, True) & "','" & _
                                                    SqlStr(Estado) & "','" & SqlStr(Observaciones) & "','" & _
                                                    IIf(Valorado, "1", "0") & "','" & _
                                                    IIf(IvaXLinea, "1", "0") & "','" & IIf(Archivado, "1", "0") & "','" & _
                                                    IIf(Valorado, Replace(Replace(BaseImponible, ".", ""), ",", "."), "0") & "'," & _
                                                    IIf(NTipoIva = "", "null", "'" & NTipoIva & "'") & ",'" & _
                                                    IIf(Valorado, Str(ImporteIva), "0") & "','" & _
                                                    IIf(Valorado, Str(Total), "0") & "'," & "" & _
                                                    IIf(Valorado, "'" & NFormaPago & "'", "null") & "," & _
                                                    IIf(Valorado, "'" & TipoFormaPago & "'", "null") & ",'" & _
                                                    IIf(Valorado, Str(Importe), "0") & "','" & _
                                                    IIf(Descuento, 1, 0) & "','" & _
                                                    IIf(Valorado, Str(DescuentoProntoPago), "0") & "'," & _
                                                    IIf(NTipoRetencion = "", "null", "'" & NTipoRetencion & "'") & ",'" & _
                                                    IIf(Valorado, Str(ImporteRetencion), "0") & "','" & _
                                                    IIf(Valorado, Str(ImporteRecargo), "0") & "')", TransaccionAlbaran)
        Dim Fila As dsAplicacion.DetalleAlbaranEntradaRow
        Dim Fila2 As dsAplicacion.IvaRow
        Dim FilaVencimiento As dsAplicacion.VencimientosRow
        ' Due dates are inserted under the new number, with NClase as the stored class.
        For Each FilaVencimiento In dtVencimientos.Rows
            If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("INSERT INTO VencimientosAlbaranesSalidaP (NAlbaran,Numero,Fecha,Clase,Total) VALUES ('" & _
                                                            NAlbaran & "','" & _
                                                            FilaVencimiento.Numero & "','" & _
                                                            SqlFecha(FilaVencimiento.Fecha, True) & "','" & _
                                                            FilaVencimiento.NClase & "','" & _
                                                            Str(FilaVencimiento.Total) & "')", TransaccionAlbaran)
            If Not MensajeTransaccion = "" Then Exit For
        Next
        ' Zero quantity, price, discount or amount are stored as null, as are empty colour and
        ' size; the other text fields pass through SqlStr.
        For Each Fila In dtDetalleAlbaran.Rows
            If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("INSERT INTO DetalleAlbaranSalidaP (NAlbaran,NConcepto,NPedido,Origen,Referencia,CodBarras,CodBarras2,ReferenciaCliente,CodBarrasCliente,ReferenciaProveedor,CodBarrasProveedor,NArticulo,Concepto,Color,Talla,Cantidad,NMedida,CantidadMedida,NLote,Precio,Dto,TipoIva,Importe,CompraVenta) VALUES ('" & _
                                                            NAlbaran & "','" & _
                                                            Fila.NConcepto & "','" & _
                                                            SqlStr(Fila.NPedido) & "','" & _
                                                            Fila.Origen & "','" & _
                                                            SqlStr(Fila.Referencia) & "','" & _
                                                            SqlStr(Fila.CodBarras) & "','" & _
                                                            SqlStr(Fila.CodBarras2) & "','" & _
                                                            SqlStr(Fila.ReferenciaCliente) & "','" & _
                                                            SqlStr(Fila.CodBarrasCliente) & "','" & _
                                                            SqlStr(Fila.ReferenciaProveedor) & "','" & _
                                                            SqlStr(Fila.CodBarrasProveedor) & "','" & _
                                                            SqlStr(Fila.NArticulo) & "','" & _
                                                            SqlStr(Fila.Concepto) & "'," & _
                                                            IIf(Fila.Color = "", "null", "'" & SqlStr(Fila.Color) & "'") & "," & _
                                                            IIf(Fila.Talla = "", "null", "'" & SqlStr(Fila.Talla) & "'") & "," & _
                                                            IIf(Fila.Cantidad = 0, "null", "'" & Str(Fila.Cantidad) & "'") & ",'" & _
                                                            SqlStr(Fila.NMedida) & "','" & _
                                                            Str(Fila.CantidadMedida) & "','" & _
                                                            SqlStr(Fila.NLote) & "'," & _
                                                            IIf(Fila.Precio = 0, "null", "'" & Str(Fila.Precio) & "'") & "," & _
                                                            IIf(Fila.Dto = 0, "null", "'" & Str(Fila.Dto) & "'") & ",'" & _
                                                            SqlStr(Fila.NTipoIva) & "'," & _
                                                            IIf(Fila.Importe = 0, "null", "'" & Str(Fila.Importe) & "'") & "," & _
                                                            "'" & IIf(Fila.CompraVenta, "1", "0") & "')", TransaccionAlbaran)
            If Not MensajeTransaccion = "" Then Exit For
        Next
        ' This loop has no Exit For, but the guard on MensajeTransaccion still stops further
        ' inserts after an error.
        For Each Fila2 In dtIva.Rows
            If MensajeTransaccion = "" Then MensajeTransaccion = EjecutaSQLTransaccion("INSERT INTO IvaAlbaranSalidaP (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) VALUES ('" & _
                            NAlbaran & "','" & _
                            Fila2.NTipoIva & "','" & _
                            Str(Fila2.BaseImponible) & "','" & _
                            Str(Fila2.CuotaIva) & "','" & _
                            Str(Fila2.CuotaRecargo) & "','" & _
                            Str(Fila2.Total) & "')", TransaccionAlbaran)
        Next
        ' Committing makes the deletes and inserts permanent; on the other branch, closing the
        ' connection without Commit leaves the stored note as it was before this call.
        If MensajeTransaccion = "" Then
            TransaccionAlbaran.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            ' The old note stays, so the stock returned above is taken out again.
            ExtraerStockAlbaran(NAlbaranModificando, clsDatosArticulo.OperacionesStock.Restar)
            MensajeError = "Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & MensajeTransaccion
            Return False
        End If
        ' Stock subtraction and location inserts run after the commit, outside the transaction,
        ' once per location row.
        Dim Fila3 As dsAplicacion.DetalleUbicacionesRow
        Dim VistaDetalleAlbaran As New DataView(dtDetalleAlbaran)
        Dim FilaVista As DataRowView
        For Each Fila3 In dtDetalleUbicaciones.Rows
            ' Finds the detail line of each location row; location rows whose concept has no line
            ' are neither applied to stock nor saved.
            VistaDetalleAlbaran.RowFilter = "NConcepto='" & Fila3.NConcepto & "'"
            If VistaDetalleAlbaran.Count > 0 Then
                FilaVista = VistaDetalleAlbaran.Item(0)
                If FilaVista.Item("Origen") = clsAlbaranSalidaP.TipoOrigen.MateriaPrima Then
                    ' Stock moves in stock units: location quantity times the line's
                    ' CantidadMedida, e.g. 3 boxes of 12 take 36 units; NOperario equals
                    ' NOperarioActual here after the operator check.
                    clsMateriasPrimas.OperacionStock(FilaVista.Item("NArticulo"), FilaVista.Item("Color"), Fila3.NAlmacen, Fila3.NPasillo, Fila3.Hilera, Fila3.Altura, Fila3.Cantidad * FilaVista.Item("CantidadMedida"), clsMateriasPrimas.OperacionesStock.Restar, clsMateriasPrimas.TiposDocumentos.AlbaranSalidaP, NAlbaran, Fila3.NConcepto, Fecha, NOperario, True, ExtraeCampo(FilaVista.Item("NLote")), Nothing)
                Else
                    clsDatosArticulo.OperacionStock(FilaVista.Item("NArticulo"), FilaVista.Item("Talla"), FilaVista.Item("Color"), Fila3.NAlmacen, Fila3.NPasillo, Fila3.Hilera, Fila3.Altura, Fila3.Cantidad * FilaVista.Item("CantidadMedida"), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AlbaranSalidaP, NAlbaran, Fila3.NConcepto, Fecha, NOperarioActual, True, Nothing, ExtraeCampo(FilaVista.Item("NLote")))
                End If
                EjecutaSQL("INSERT INTO DetalleAlbaranSalidaPUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & NAlbaran & "','" & Fila3.NConcepto & "','" & Fila3.Indice & "','" & Fila3.NAlmacen & "','" & Fila3.NPasillo & "','" & Fila3.Hilera & "','" & Fila3.Altura & "','" & Str(Fila3.Cantidad) & "')")
            End If
        Next
        ' On the failure branch the method has already returned, so this block runs after every
        ' committed save.
        If MensajeTransaccion = "" Then
            Dim TablaPedidosAfectados As New DataTable
            ' Collects the orders referenced by the lines just saved so their served quantities
            ' can be recalculated.
            ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & NAlbaran & "'", TablaPedidosAfectados)
            clsAlbaranEntrada.ActualizarCantidadesServidasPedidos(TablaPedidosAfectados)
            ' From now on the note counts as stored under NAlbaran, so a second save replaces it.
            NAlbaranModificando = NAlbaran
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Line amounts must be computed first because CalcularTotales sums Row.Importe.
    ''' </summary>
    Public Sub CalcularImportes()
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow

        For Each Row In dtDetalleAlbaran.Rows
            CalcularImporteFila(Row, Valorado, Descuento)
        Next
        Call CalcularTotales()
    End Sub

    ''' <summary>
    ''' Computes one line amount without rounding: Precio 10, Cantidad 3, Dto 10 gives 30 - 3 = 27
    ''' when Valorado and Descuento are both True, and 30 otherwise; a zero quantity or price gives
    ''' 0.
    ''' </summary>
    Public Shared Sub CalcularImporteFila(ByRef Row As dsAplicacion.DetalleAlbaranEntradaRow, ByVal Valorado As Boolean, ByVal Descuento As Boolean)
        Dim _Dto As Decimal = IIf(Valorado And Descuento, Row.Dto, 0)
        If Row.Cantidad = 0 Or Row.Precio = 0 Then
            Row.Importe = 0
        Else
            Row.Importe = Row.Precio * Row.Cantidad - (Row.Precio * Row.Cantidad * _Dto / 100)
        End If
    End Sub

    ''' <summary>
    ''' Groups line amounts by VAT type into a new dtIva, applies the early-payment discount per
    ''' group, looks the rates up by group name, and derives the header VAT, surcharge, base,
    ''' retention and total.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim Row As dsAplicacion.DetalleAlbaranEntradaRow

        Importe = 0
        ' The breakdown is rebuilt from scratch each time; the view is bound to this new table, so
        ' rows added below are visible through its filter.
        dtIva = New dsAplicacion.IvaDataTable
        Dim VistaIva As DataView
        VistaIva = New DataView(dtIva)
        For Each Row In dtDetalleAlbaran.Rows
            Importe += Row.Importe
            ' Lines with no VAT type inherit the header type, and this is written into the line
            ' rows themselves.
            If Row.NTipoIva = "" Then
                Row.NTipoIva = NTipoIva
                Row.NombreTipoIva = NombreTipoIva
            End If
            ' The test is on the running total, not the row: while the sum so far is zero no VAT
            ' group is touched, and once it is non-zero every later line, even one of amount 0,
            ' adds to or creates its group.
            If Importe <> 0 Then
                VistaIva.RowFilter = "NTipoIva='" & Row.NTipoIva & "'"
                If VistaIva.Count > 0 Then
                    VistaIva.Item(0)("BaseImponible") = ExtraeCampo(VistaIva.Item(0)("BaseImponible"), 0) + Row.Importe
                Else
                    dtIva.AddIvaRow(Row.NTipoIva, Row.NombreTipoIva, Row.Importe, 0, 0, 0)
                End If
            End If
        Next
        Dim Fila As dsAplicacion.IvaRow
        Dim Tabla As New DataTable
        Dim PorIva As Decimal
        Dim PorRecargo As Decimal
        Dim ImporteIvaTotal As Decimal = 0
        Dim ImporteRecargoTotal As Decimal = 0
        For Each Fila In dtIva.Rows
            ' Early-payment discount per group, rounded half away from zero: a base of 200.00 with
            ' DtoPPago 2 becomes 196.00.
            Fila.BaseImponible = Math.Round(Fila.BaseImponible - Fila.BaseImponible * DescuentoProntoPago / 100, 2, MidpointRounding.AwayFromZero)
            ' Rates are looked up by the group's name; a group whose name matches no TiposIva row
            ' keeps its base but gets no quotas and adds nothing to the header VAT.
            ConsultaSQL("SELECT NIva,Valor,valorRecargo FROM TiposIva WHERE Nombre='" & Fila.NombreTipoIva & "'", Tabla)
            If Tabla.Rows.Count > 0 Then
                PorIva = ExtraeCampo(Tabla.Rows(0)("Valor"), 0)
                PorRecargo = ExtraeCampo(Tabla.Rows(0)("ValorRecargo"), 0)
                Fila.NTipoIva = ExtraeCampo(Tabla.Rows(0)("NIva"))
                ' e.g. base 196.00 at 21% gives 41.16 VAT; with a 5.2% surcharge 196 x 0.052 =
                ' 10.192 rounds to 10.19, and the group total is 247.35.
                Fila.CuotaIva = Math.Round(Fila.BaseImponible * (PorIva / 100), 2, MidpointRounding.AwayFromZero)
                Fila.CuotaRecargo = Math.Round(Fila.BaseImponible * (PorRecargo / 100), 2, MidpointRounding.AwayFromZero)
                Fila.Total = Math.Round(Fila.BaseImponible + Fila.CuotaIva + Fila.CuotaRecargo, 2, MidpointRounding.AwayFromZero)

                ' The header VAT and surcharge are sums of the per-group rounded quotas.
                ImporteIvaTotal += Math.Round(Fila.BaseImponible * (PorIva / 100), 2, MidpointRounding.AwayFromZero)
                ImporteRecargoTotal += Math.Round(Fila.BaseImponible * (PorRecargo / 100), 2, MidpointRounding.AwayFromZero)
            End If
        Next
        ImporteIva = ImporteIvaTotal
        ImporteRecargo = ImporteRecargoTotal
        Importe = Math.Round(Importe, 2, MidpointRounding.AwayFromZero)
        ImporteDescuentoProntoPago = Math.Round(Importe * DescuentoProntoPago / 100, 2, MidpointRounding.AwayFromZero)
        ' The header base applies the discount once to the whole Importe, so it can differ by a
        ' cent from the sum of the per-group rounded bases.
        BaseImponible = Math.Round(Importe - Importe * DescuentoProntoPago / 100, 2, MidpointRounding.AwayFromZero)
        Tabla = New DataTable
        Dim Retencion As Decimal
        ' Retention is looked up by name; an unknown or empty name gives 0% retention.
        ConsultaSQL("SELECT Valor FROM TiposRetencion WHERE Nombre='" & NombreTipoRetencion & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Retencion = ExtraeCampo(Tabla.Rows(0)("Valor"), 0)
        Else
            Retencion = 0
        End If
        ' Retention is computed on BaseImponible and subtracted: base 1000.00, VAT 210.00 and 15%
        ' retention give 150.00 and a Total of 1060.00.
        ImporteRetencion = Math.Round(Retencion * BaseImponible / 100, 2, MidpointRounding.AwayFromZero)
        Total = Math.Round(BaseImponible + ImporteIva + ImporteRecargo - ImporteRetencion, 2, MidpointRounding.AwayFromZero)
    End Sub

    ''' <summary>
    ''' Rebuilds dtVencimientos from the supplier's payment days and excluded month and from the
    ''' payment method's Tipo, Dias and Clase. Without a supplier it exits before touching anything;
    ''' without a matching payment method on a FormaPago note, it exits after emptying the table and
    ''' without updating TotalVencimientos.
    ''' </summary>
    Public Sub GenerarVencimientos()
        Dim Clase As String
        Dim Dias As String
        Dim TipoFormaPagoAux As Integer
        Dim ClaseVencimiento As ClasesVencimientos
        Dim DiaPago1, DiaPago2, DiaPago3, mesNoPago As Integer
        Dim Tabla As New DataTable
        Dim FechaAsig As Date
        FechaAsig = Me.Fecha
        ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & NProveedor & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            ' A payment day of 0 means "not set"; mesNoPago is a month number in which no due date
            ' may fall, and 0 matches no month.
            DiaPago1 = ExtraeCampo(Tabla.Rows(0)("DiaPago1"), 0)
            DiaPago2 = ExtraeCampo(Tabla.Rows(0)("DiaPago2"), 0)
            DiaPago3 = ExtraeCampo(Tabla.Rows(0)("DiaPago3"), 0)
            mesNoPago = ExtraeCampo(Tabla.Rows(0)("mesNoPago"), 0)
        Else
            Exit Sub
        End If
        ' The table is replaced here, before the payment method is checked, so the early exit
        ' below leaves it empty.
        Me.dtVencimientos = New dsAplicacion.VencimientosDataTable
        Dim Fila As DataRow
        Tabla = New DataTable
        ConsultaSQL("SELECT Tipo, Dias,Clase as NClase FROM FormasPago WHERE CPago = '" & NFormaPago & "' ", Tabla)
        If Tabla.Rows.Count > 0 Or TipoFormaPago = TiposFormasPago.Contado Then

            ' If several rows came back, the values of the last one are used.
            For Each Fila In Tabla.Rows
                TipoFormaPagoAux = ExtraeCampo(Fila("Tipo"), 0)
                Dias = ExtraeCampo(Fila("Dias"))
                ClaseVencimiento = ExtraeCampo(Fila("NClase"), clsAlbaranSalidaP.ClasesVencimientos.Contado)
                Clase = NombreClaseVencimiento(ClaseVencimiento)
            Next
            ' Cash: one due date on the note date for the whole Total, with no payment-day or
            ' excluded-month adjustment.
            If TipoFormaPago = TiposFormasPago.Contado Then
                dtVencimientos.AddVencimientosRow(1, FechaAsig, Me.Total, NombreClaseVencimiento(ClasesVencimientos.Contado), ClasesVencimientos.Contado, Me.TotalDivisa, "")
            Else
                ' Tipo 0 gives one due date on the note date, Tipo 1 one due date after Dias days,
                ' and Tipo 2 one instalment per entry of a comma-separated Dias list; any other
                ' Tipo adds no row.
                Select Case TipoFormaPagoAux

                    Case 0
                        ' A date in the excluded month moves one month later with the same day,
                        ' clamped to the month's end by AddMonths.
                        If FechaAsig.Month = mesNoPago Then
                            FechaAsig = FechaAsig.AddMonths(1)
                        End If
                        dtVencimientos.AddVencimientosRow(1, FechaAsig.Date, Me.Total, Clase, ClaseVencimiento, Me.TotalDivisa, "")
                    Case 1
                        If DiaPago1 = 0 Then
                            ' Without payment days the due date is simply date + Dias, e.g. 10
                            ' March + 30 gives 9 April.
                            Dim Fec2 As Date = FechaAsig.AddDays(CInt(TextoNumerico(Dias)))
                            If Fec2.Month = mesNoPago Then
                                Fec2 = Fec2.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, Fec2.Date, Me.Total, Clase, ClaseVencimiento, Me.TotalDivisa, "")
                        Else
                            FechaAsig = FechaAsig.AddDays(CInt(TextoNumerico(Dias)))
                            ' Snaps to the first payment day not before the date's day: with days
                            ' 5 and 20 and DiaPago3 0, 12 April becomes 20 April, and 25 April
                            ' falls through to day 5 of the next month, 5 May.
                            If FechaAsig.Day <= TextoNumerico(DiaPago1) Then
                                ' Moves forward until the month is long enough for the payment
                                ' day: 10 April with payment day 31 becomes 10 May and then 31
                                ' May.
                                While System.DateTime.DaysInMonth(FechaAsig.Year, FechaAsig.Month) < DiaPago1
                                    FechaAsig = FechaAsig.AddMonths(1)
                                End While
                                ' The day/month/year string is converted to Date through the
                                ' current culture, so the date order it expects decides how it is
                                ' read.
                                FechaAsig = DiaPago1 & "/" & FechaAsig.Month & "/" & FechaAsig.Year
                            ElseIf FechaAsig.Day <= TextoNumerico(DiaPago2) Then
                                While System.DateTime.DaysInMonth(FechaAsig.Year, FechaAsig.Month) < DiaPago2
                                    FechaAsig = FechaAsig.AddMonths(1)
                                End While
                                FechaAsig = DiaPago2 & "/" & FechaAsig.Month & "/" & FechaAsig.Year
                            ElseIf FechaAsig.Day <= TextoNumerico(DiaPago3) Then
                                While System.DateTime.DaysInMonth(FechaAsig.Year, FechaAsig.Month) < DiaPago3
                                    FechaAsig = FechaAsig.AddMonths(1)
                                End While
                                FechaAsig = DiaPago3 & "/" & FechaAsig.Month & "/" & FechaAsig.Year
                            Else
                                FechaAsig = FechaAsig.AddMonths(1)
                                While System.DateTime.DaysInMonth(FechaAsig.Year, FechaAsig.Month) < DiaPago1
                                    FechaAsig = FechaAsig.AddMonths(1)
                                End While
                                FechaAsig = DiaPago1 & "/" & FechaAsig.Month & "/" & FechaAsig.Year
                            End If
                            ' The excluded-month check runs after snapping, so a snapped date can
                            ' still be pushed one month later.
                            If FechaAsig.Month = mesNoPago Then
                                FechaAsig = FechaAsig.AddMonths(1)
                            End If
                            dtVencimientos.AddVencimientosRow(1, FechaAsig.Date, Me.Total, Clase, ClaseVencimiento, Me.TotalDivisa, "")
                        End If
                    Case 2
                        If DiaPago1 = 0 Then
                            ' Instalment count is commas + 1: "30,60,90" gives three instalments,
                            ' due at the note date plus 30, 60 and 90 days.
                            Dim NumPlazos As Integer = 1
                            Dim DiasPlazo As Integer = 0
                            Dim Plazo As Integer = 0
                            Dim RestoTotal As Decimal = 0
                            Dim RestoTotalDivisa As Decimal = 0
                            Dim i As Integer
                            For i = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Then NumPlazos += 1
                            Next
                            ' Day counts are built digit by digit by appending each digit to the
                            ' current value, so Dias is expected to contain only digits and
                            ' commas; the last character also closes the final entry.
                            For i = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    If Len(Dias) = i Then DiasPlazo = CInt(DiasPlazo & CInt(Mid(Dias, i, 1)))
                                    Dim FechaPlazo As Date = FechaAsig.AddDays(DiasPlazo)
                                    ' The last instalment takes whatever the earlier ones left: a
                                    ' Total of 100.00 in three instalments gives 33.33, 33.33 and
                                    ' 33.34, so the sum always matches Total.
                                    If Plazo >= NumPlazos - 1 Then
                                        RestoTotal = Me.Total
                                        RestoTotalDivisa = Me.TotalDivisa
                                        Dim FilaVencimiento As dsAplicacion.VencimientosRow
                                        For Each FilaVencimiento In dtVencimientos.Rows
                                            RestoTotal -= FilaVencimiento.Total
                                            RestoTotalDivisa -= FilaVencimiento.TotalDivisa
                                        Next
                                    End If
                                    If Plazo < NumPlazos - 1 Then
                                        If FechaPlazo.Month = mesNoPago Then FechaPlazo = FechaPlazo.AddMonths(1)
                                        ' Math.Round without a mode rounds half to even here,
                                        ' unlike the half-away-from-zero rounding used for the
                                        ' totals.
                                        dtVencimientos.AddVencimientosRow(Plazo + 1, FechaPlazo.Date, Math.Round(Me.Total / NumPlazos, 2), Clase, ClaseVencimiento, Math.Round(Me.TotalDivisa / NumPlazos, 2), "")
                                    Else
                                        If FechaPlazo.Month = mesNoPago Then FechaPlazo = FechaPlazo.AddMonths(1)
                                        dtVencimientos.AddVencimientosRow(Plazo + 1, FechaPlazo.Date, RestoTotal, Clase, ClaseVencimiento, RestoTotalDivisa, "")
                                    End If
                                    DiasPlazo = 0
                                    Plazo += 1
                                Else
                                    DiasPlazo = CInt(DiasPlazo & CInt(Mid(Dias, i, 1)))
                                End If
                            Next
                        Else
                            ' Same instalment split as above, but each instalment date (note date
                            ' + its days) is snapped to the supplier's payment days before the
                            ' excluded-month check.
                            Dim NumPlazos As Integer = 1
                            Dim DiasPlazo As Integer = 0
                            Dim Plazo As Integer = 0
                            Dim RestoTotal As Decimal = 0
                            Dim RestoTotalDivisa As Decimal = 0
                            Dim i As Integer
                            For i = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Then NumPlazos += 1
                            Next
                            For i = 1 To Len(Dias)
                                If Mid(Dias, i, 1) = "," Or Len(Dias) = i Then
                                    If Len(Dias) = i Then DiasPlazo = CInt(DiasPlazo & CInt(Mid(Dias, i, 1)))
                                    Dim FechaPlazo As Date = FechaAsig.AddDays(DiasPlazo)
                                    ' The snapping rule is the same as in Tipo 1: first payment
                                    ' day not before the date's day, otherwise DiaPago1 of the
                                    ' next month.
                                    If FechaPlazo.Day <= DiaPago1 Then
                                        While System.DateTime.DaysInMonth(FechaPlazo.Year, FechaPlazo.Month) < DiaPago1
                                            FechaPlazo = FechaPlazo.AddMonths(1)
                                        End While
                                        FechaPlazo = DiaPago1 & "/" & FechaPlazo.Month & "/" & FechaPlazo.Year
                                    ElseIf FechaPlazo.Day <= DiaPago2 Then
                                        While System.DateTime.DaysInMonth(FechaPlazo.Year, FechaPlazo.Month) < DiaPago2
                                            FechaPlazo = FechaPlazo.AddMonths(1)
                                        End While
                                        FechaPlazo = DiaPago2 & "/" & FechaPlazo.Month & "/" & FechaPlazo.Year
                                    ElseIf FechaPlazo.Day <= DiaPago3 Then
                                        While System.DateTime.DaysInMonth(FechaPlazo.Year, FechaPlazo.Month) < DiaPago3
                                            FechaPlazo = FechaPlazo.AddMonths(1)
                                        End While
                                        FechaPlazo = DiaPago3 & "/" & FechaPlazo.Month & "/" & FechaPlazo.Year
                                    Else
                                        FechaPlazo = FechaPlazo.AddMonths(1)
                                        While System.DateTime.DaysInMonth(FechaPlazo.Year, FechaPlazo.Month) < DiaPago1
                                            FechaPlazo = FechaPlazo.AddMonths(1)
                                        End While
                                        FechaPlazo = DiaPago1 & "/" & FechaPlazo.Month & "/" & FechaPlazo.Year
                                    End If
                                    If Plazo >= NumPlazos - 1 Then
                                        RestoTotal = Me.Total
                                        RestoTotalDivisa = Me.TotalDivisa
                                        Dim FilaVencimiento As dsAplicacion.VencimientosRow
                                        For Each FilaVencimiento In dtVencimientos.Rows
                                            RestoTotal -= FilaVencimiento.Total
                                            RestoTotalDivisa -= FilaVencimiento.TotalDivisa
                                        Next
                                    End If
                                    If Plazo < NumPlazos - 1 Then
                                        If FechaPlazo.Month = mesNoPago Then FechaPlazo = FechaPlazo.AddMonths(1)
                                        dtVencimientos.AddVencimientosRow(Plazo + 1, FechaPlazo.Date, Math.Round(Me.Total / NumPlazos, 2), Clase, ClaseVencimiento, Math.Round(Me.TotalDivisa / NumPlazos, 2), "")
                                    Else
                                        If FechaPlazo.Month = mesNoPago Then FechaPlazo = FechaPlazo.AddMonths(1)
                                        dtVencimientos.AddVencimientosRow(Plazo + 1, FechaPlazo.Date, RestoTotal, Clase, ClaseVencimiento, RestoTotalDivisa, "")
                                    End If
                                    DiasPlazo = 0
                                    Plazo += 1
                                Else
                                    DiasPlazo = CInt(DiasPlazo & CInt(Mid(Dias, i, 1)))
                                End If
                            Next
                        End If
                End Select
            End If
            ' Keeps TotalVencimientos in line with the new rows so Guardar's comparison with Total
            ' holds after regeneration.
            CalcularTotalVencimientos()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Rounded sum of the due-date totals, 0 when there are none.
    ''' </summary>
    Public Sub CalcularTotalVencimientos()
        If dtVencimientos.Rows.Count > 0 Then
            TotalVencimientos = Math.Round(ExtraeCampo(dtVencimientos.Compute("SUM(Total)", ""), 0), 2, MidpointRounding.AwayFromZero)
        Else
            TotalVencimientos = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets every field and table to a new-note state; both constructors call it first, so a loaded
    ''' note starts from these values and overwrites them.
    ''' </summary>
    Private Sub InicializarVariables()
        Dim TablaSerie As DataTable = CargarTablaSeries()
        ' CargarTablaSeries always returns at least one row, so Rows(0) exists; the first series
        ' in order is used.
        SerieAlbaran = ExtraeCampo(TablaSerie.Rows(0)("Serie"), "A")
        ' The number is reserved from the current date, not from Fecha, and nothing is written;
        ' Guardar draws another number if it has been taken by the time of saving.
        NAlbaran = AsignarCodigo(SerieAlbaran, Now)
        NAlbaranModificando = ""
        NAlbaranProveedor = ""
        NProveedor = ""
        NombreProveedor = ""
        Dim Tabla As New DataTable
        Fecha = Now
        Estado = "PENDIENTE"
        Observaciones = ""
        NFactura = ""
        NOperario = NOperarioActual
        Valorado = False
        IvaXLinea = False
        Descuento = False
        Tabla = New DataTable
        ' The default VAT type is the one marked Predefinido; with none, both fields stay empty
        ' and lines without a type get no VAT group name.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", Tabla)
        If Tabla.Rows.Count > 0 Then
            NTipoIva = ExtraeCampo(Tabla.Rows(0)("NTipoIva"))
            NombreTipoIva = ExtraeCampo(Tabla.Rows(0)("NombreTipoIva"))
        Else
            NTipoIva = ""
            NombreTipoIva = ""
        End If
        Tabla = New DataTable
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", Tabla)
        If Tabla.Rows.Count > 0 Then
            NTipoRetencion = ExtraeCampo(Tabla.Rows(0)("NTipoRetencion"))
            NombreTipoRetencion = ExtraeCampo(Tabla.Rows(0)("NombreTipoRetencion"))
        Else
            NTipoRetencion = ""
            NombreTipoRetencion = ""
        End If
        NFormaPago = ""
        NombreFormaPago = ""
        ' A new note is cash by default, so GenerarVencimientos gives it one due date even with no
        ' payment method chosen.
        TipoFormaPago = TiposFormasPago.Contado
        Importe = 0
        DescuentoProntoPago = 0
        ImporteDescuentoProntoPago = 0
        BaseImponible = 0
        ImporteIva = 0
        Total = 0
        ImporteRetencion = 0
        ImporteRecargo = 0
        Archivado = False
        dtDetalleAlbaran = New dsAplicacion.DetalleAlbaranEntradaDataTable
        dtVencimientos = New dsAplicacion.VencimientosDataTable
        TotalVencimientos = 0
        dtIva = New dsAplicacion.IvaDataTable
        dtDetalleUbicaciones = New dsAplicacion.DetalleUbicacionesDataTable
    End Sub

    ''' <summary>
    ''' Next number for a series and year: with the highest stored "A2400017", positions 4 to 8 give
    ''' "00017", so the result is "A2400018"; with none stored the result is "A2400001". Past 99999
    ''' the counter prints six digits.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String
        Dim TablaAlbaran As New DataTable
        ' MAX compares strings, which orders the counters correctly because they are zero-padded
        ' to a fixed width.
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM AlbaranesSalidaP WHERE NAlbaran LIKE '" & Serie & Fecha.ToString("yy") & "%'", TablaAlbaran)
        If ExtraeCampo(TablaAlbaran.Rows(0)(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' The counter is read from positions 4 to 8, which matches a one-character series
            ' followed by the two-digit year.
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(TablaAlbaran.Rows(0)(0)), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Lists the configured series; with none configured it returns an in-memory table with series
    ''' "A", nothing is inserted.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesSalidaP ORDER BY Serie", Tabla)
        If Tabla.Rows.Count <= 0 Then
            Dim Fila As DataRow
            Fila = Tabla.NewRow
            Fila("Serie") = "A"
            Tabla.Rows.Add(Fila)
        End If
        Return Tabla
    End Function

    ''' <summary>
    ''' True when a stored note has exactly this number.
    ''' </summary>
    Public Shared Function ExisteAlbaran(ByVal NAlbaran As String) As Boolean
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT NAlbaran FROM AlbaranesSalidaP WHERE NAlbaran='" & NAlbaran & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a stored note outside any transaction: collects the referenced orders first, puts
    ''' back the stock, removes its stock movements and rows, then refreshes served quantities of
    ''' those orders.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NAlbaran As String)
        Dim TablaPedidosAfectados As New DataTable
        ' The orders must be read before the detail rows are deleted, since they are found through
        ' those rows.
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & NAlbaran & "'", TablaPedidosAfectados)
        ' Stock reversal reads the stored lines and locations, so it must precede the deletes.
        ExtraerStockAlbaran(NAlbaran)
        clsDatosArticulo.EliminarMovimientosDocumento(NAlbaran, clsDatosArticulo.TiposDocumentos.AlbaranSalidaP)
        EjecutaSQL("DELETE FROM AlbaranesSalidaP WHERE NAlbaran='" & NAlbaran & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranSalidaP WHERE NAlbaran='" & NAlbaran & "'")
        EjecutaSQL("DELETE FROM VencimientosAlbaranesSalidaP WHERE NAlbaran='" & NAlbaran & "'")
        EjecutaSQL("DELETE FROM IvaAlbaranSalidaP WHERE NAlbaran='" & NAlbaran & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranSalidaPUbicaciones WHERE NAlbaran='" & NAlbaran & "'")
        clsAlbaranEntrada.ActualizarCantidadesServidasPedidos(TablaPedidosAfectados)
    End Sub

    ''' <summary>
    ''' Lists notes for display; Filtro is appended after WHERE 1=1, so it must begin with " AND" or
    ''' be empty, and it may refer to any of the joined tables, including the series table.
    ''' </summary>
    Public Shared Function CargarTablaAlbaranes(ByVal Filtro As String) As DataTable
        Dim Tabla As New DataTable
        Dim Fila As DataRow
        ConsultaSQL("SELECT AlbaranesSalidaP.NAlbaran, AlbaranesSalidaP.AlbaranProveedor, AlbaranesSalidaP.Fecha, AlbaranesSalidaP.NFactura, Proveedores.Nombre as Proveedor, " & _
                    BasePrincipal & "..Operarios.Nombre as Operario,AlbaranesSalidaP.BaseImponible,AlbaranesSalidaP.ImporteIVA,AlbaranesSalidaP.Total,AlbaranesSalidaP.Observaciones,TiposIVA.Nombre AS TipoIVA,NULL as ColorFila,AlbaranesSalidaP.Archivado,AlbaranesSalidaP.Estado FROM AlbaranesSalidaP " & _
                    " LEFT OUTER JOIN Proveedores ON AlbaranesSalidaP.NProveedor=Proveedores.NProveedor " & _
                    " LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesSalidaP.NOperario= " & BasePrincipal & "..Operarios.NOperario " & _
                    " LEFT OUTER JOIN TiposIVA ON AlbaranesSalidaP.TipoIVA=TiposIVA.NIVA " & _
                    " LEFT OUTER JOIN SeriesAlbaranesSalidaP ON substring(AlbaranesSalidaP.NAlbaran,1,1)=SeriesAlbaranesSalidaP.Serie WHERE 1=1 " & _
                    Filtro & " ORDER BY AlbaranesSalidaP.NAlbaran", Tabla)
        ' Archivado overrides the stored state, and any state other than SERVIDO PARC or SERVIDO
        ' is shown as PENDIENTE, including an empty one.
        For Each Fila In Tabla.Rows
            If ExtraeCampo(Fila("Archivado"), False) = True Then
                ' ColorFila holds the colour as an ARGB integer.
                Fila("ColorFila") = Color.FromArgb(148, 184, 250).ToArgb
                Fila("Estado") = "ARCHIVADO"
            Else
                Select Case ExtraeCampo(Fila("Estado"), "")
                    Case "SERVIDO PARC"
                        Fila("ColorFila") = Color.FromArgb(252, 250, 148).ToArgb
                        Fila("Estado") = "SERVIDO PARC"
                    Case "SERVIDO"
                        Fila("ColorFila") = Color.FromArgb(176, 255, 184).ToArgb
                        Fila("Estado") = "SERVIDO"
                    Case Else
                        Fila("ColorFila") = Color.FromArgb(247, 137, 134).ToArgb
                        Fila("Estado") = "PENDIENTE"
                End Select
            End If
        Next
        Return Tabla
    End Function

    ''' <summary>
    ''' Applies Operacion (Sumar by default, which gives back the stock the note took) to every
    ''' stored line and location of the note; Restar takes it out again. An empty number does
    ''' nothing.
    ''' </summary>
    Public Shared Function ExtraerStockAlbaran(ByVal NAlb As String, Optional ByVal Operacion As clsDatosArticulo.OperacionesStock = clsDatosArticulo.OperacionesStock.Sumar) As Boolean
        If NAlb <> "" Then
            Dim Tabla As New DataTable
            ' The inner join means lines with no location rows do not move stock; quantities are
            ' summed per line and location, and the note date comes from the header row.
            ConsultaSQL("Select Fecha,DetalleAlbaranSalidaP.NConcepto,DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaP.Color,DetalleAlbaranSalidaP.Talla,DetalleAlbaranSalidaP.NMedida  " & _
                        ",DetalleAlbaranSalidaP.Origen,DetalleAlbaranSalidaP.CantidadMedida,ISNULL(DetalleAlbaranSalidaP.NLote,'') AS NLote,DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo, " & _
                        " DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura,SUM(DetalleAlbaranSalidaPUbicaciones.Cantidad) AS Cantidad From " & _
                        " DetalleAlbaranSalidaP INNER JOIN " & _
                        " DetalleAlbaranSalidaPUbicaciones ON DetalleAlbaranSalidaP.NAlbaran = DetalleAlbaranSalidaPUbicaciones.NAlbaran AND " & _
                        " DetalleAlbaranSalidaP.NConcepto = DetalleAlbaranSalidaPUbicaciones.NConcepto left outer join AlbaranesSalidaP on AlbaranesSalidaP.nalbaran=DetalleAlbaranSalidaP.nalbaran " & _
                        " WHERE DetalleAlbaranSalidaP.NAlbaran='" & NAlb & "' " & _
                        " GROUP BY Fecha,DetalleAlbaranSalidaP.NConcepto,DetalleAlbaranSalidaP.Origen,DetalleAlbaranSalidaP.NArticulo,DetalleAlbaranSalidaP.Color,DetalleAlbaranSalidaP.Talla,DetalleAlbaranSalidaP.NMedida,DetalleAlbaranSalidaP.CantidadMedida" & _
                        ",ISNULL(DetalleAlbaranSalidaP.NLote,'')," & _
                        "DetalleAlbaranSalidaPUbicaciones.NAlmacen,DetalleAlbaranSalidaPUbicaciones.NPasillo,DetalleAlbaranSalidaPUbicaciones.Hilera,DetalleAlbaranSalidaPUbicaciones.Altura", Tabla)
            Dim Fila As DataRow
            For Each Fila In Tabla.Rows
                ' A null origin counts as Articulo; an origin that is neither 1 nor 2 moves no
                ' stock.
                If ExtraeCampo(Fila("Origen"), clsAlbaranSalidaP.TipoOrigen.Articulo) = TipoOrigen.MateriaPrima Then
                    ' Stock quantity is location quantity times CantidadMedida, with a null factor
                    ' counting as 1; CType passes the numeric value of Operacion into the
                    ' raw-material enum.
                    clsMateriasPrimas.OperacionStock(ExtraeCampo(Fila("NArticulo")), ExtraeCampo(Fila("Color")), ExtraeCampo(Fila("NAlmacen")), ExtraeCampo(Fila("NPasillo")), ExtraeCampo(Fila("Hilera")), ExtraeCampo(Fila("Altura")), ExtraeCampo(Fila("Cantidad"), 0) * ExtraeCampo(Fila("CantidadMedida"), 1), CType(Operacion, clsMateriasPrimas.OperacionesStock), clsMateriasPrimas.TiposDocumentos.AlbaranSalidaP, NAlb, ExtraeCampo(Fila("NConcepto")), ExtraeCampo(Fila("Fecha")), NOperarioActual, True, ExtraeCampo(Fila("NLote")), Nothing)
                ElseIf ExtraeCampo(Fila("Origen"), clsAlbaranSalidaP.TipoOrigen.Articulo) = TipoOrigen.Articulo Then
                    Call clsDatosArticulo.OperacionStock(ExtraeCampo(Fila("NArticulo")), ExtraeCampo(Fila("Talla")), ExtraeCampo(Fila("Color")), ExtraeCampo(Fila("NAlmacen")), ExtraeCampo(Fila("NPasillo")), ExtraeCampo(Fila("Hilera")), ExtraeCampo(Fila("Altura")), ExtraeCampo(Fila("Cantidad"), 0) * ExtraeCampo(Fila("CantidadMedida"), 1), Operacion, clsDatosArticulo.TiposDocumentos.AlbaranSalidaP, NAlb, ExtraeCampo(Fila("NConcepto")), ExtraeCampo(Fila("Fecha")), NOperarioActual, True, Nothing, ExtraeCampo(Fila("NLote")))
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Makes the location array of a detail line cover the line quantity: if it already belongs to
    ''' the same item, quantities are redistributed in order; otherwise it is rebuilt from available
    ''' stock or from the first active location. It is set to Nothing when the item does not exist
    ''' or the quantity is 0.
    ''' </summary>
    Public Shared Sub ComprobarUbicacionesFilaDetalleAlbaran(ByRef Fila As dsAplicacion.DetalleAlbaranEntradaRow, ByRef Ubicaciones() As clsAlbaranSalidaP.strUbicacionStock)
        Dim NArticulo As String
        ' Cantidad is in line units and a null CantidadMedida counts as 1.
        Dim Cantidad As Decimal = ExtraeCampo(Fila.Cantidad, 0)
        Dim CantidadMedida As Decimal = ExtraeCampo(Fila.CantidadMedida, 1)

        Select Case ExtraeCampo(Fila.Origen, clsAlbaranSalidaP.TipoOrigen.Articulo)
            Case TipoOrigen.MateriaPrima
                NArticulo = Fila.NArticulo
                If clsMateriasPrimas.ExisteCombinacion(NArticulo, ExtraeCampo(Fila.Color)) And Cantidad <> 0 Then
                    Dim Modifica As Boolean = False
                    If Not Ubicaciones Is Nothing Then
                        If Ubicaciones.GetLength(0) > 0 Then
                            ' The array counts as belonging to this line only if its first element
                            ' has the same raw material and colour.
                            If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Color = ExtraeCampo(Fila.Color) Then
                                Dim CantidadExistente As Decimal = 0
                                Dim i As Integer
                                For i = 0 To Ubicaciones.GetLength(0) - 1
                                    CantidadExistente += Ubicaciones(i).Cantidad
                                Next
                                Modifica = False
                                ' Fills locations in order, capping each at what is still needed:
                                ' quantity 5 over [3, 4] gives [3, 2]; quantity 10 over [3, 4]
                                ' leaves 3 unplaced, which is added to the first, giving [6, 4].
                                If CantidadExistente <> Cantidad Then
                                    Dim DiferenciaCantidad As Decimal = Cantidad
                                    For i = 0 To Ubicaciones.GetLength(0) - 1
                                        If Ubicaciones(i).Cantidad >= DiferenciaCantidad Then
                                            Ubicaciones(i).Cantidad = DiferenciaCantidad
                                            DiferenciaCantidad = 0
                                        Else
                                            If DiferenciaCantidad = 0 Then
                                                Ubicaciones(i).Cantidad = 0
                                            Else
                                                DiferenciaCantidad = DiferenciaCantidad - Ubicaciones(i).Cantidad
                                            End If
                                        End If
                                    Next
                                    If DiferenciaCantidad <> 0 Then
                                        Ubicaciones(0).Cantidad = Ubicaciones(0).Cantidad + DiferenciaCantidad
                                    End If
                                End If
                            Else
                                Modifica = True
                            End If
                        Else
                            Modifica = True
                        End If
                    Else
                        Modifica = True
                    End If
                    If Modifica Then
                        Ubicaciones = Nothing
                        ' Raw-material proposals use the exit ordering of the stock configuration
                        ' and the line's colour and lot.
                        Dim TablaStock As DataTable = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, "", ExtraeCampo(Fila.Color), ExtraeCampo(Fila.NLote), "", clsMateriasPrimas.TiposOrdenUbicaciones.ConfigSalidasAlmacen, False, Nothing, True)
                        ' A zero measure factor also falls through to the default-location branch.
                        If TablaStock.Rows.Count > 0 And CantidadMedida <> 0 Then
                            Dim FilaStock As DataRow
                            ' One element per stock location; the whole quantity goes to the first
                            ' and the rest get 0, because Cantidad is cleared after the first
                            ' assignment.
                            For Each FilaStock In TablaStock.Rows
                                If Ubicaciones Is Nothing Then
                                    ReDim Ubicaciones(0)
                                Else
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                                End If
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = NArticulo
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = ExtraeCampo(Fila.Color)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NLote = ExtraeCampo(Fila.NLote)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = 1
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(FilaStock("NAlmacen"))
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(FilaStock("NomAlmacen"))
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(FilaStock("NPasillo"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(FilaStock("Hilera"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(FilaStock("Altura"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = Cantidad
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaStock("BloqueoEntradas"), False)
                                Cantidad = 0
                            Next
                        Else
                            ' In warehouse mode no default location is proposed and the array is
                            ' left empty.
                            If moduloAlmacen Then Ubicaciones = Nothing : Exit Sub
                            Dim TablaAlmacen As New DataTable
                            ' Takes the first active location, preferring warehouses flagged as
                            ' default (a null flag counts as default), then by warehouse, aisle,
                            ' row and height.
                            ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura, Alturas.BloqueoEntradas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", TablaAlmacen)
                            If TablaAlmacen.Rows.Count > 0 Then
                                ReDim Ubicaciones(0)
                                Ubicaciones(0).NArticulo = NArticulo
                                Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla)
                                Ubicaciones(0).Color = ExtraeCampo(Fila.Color)
                                Ubicaciones(0).NLote = ExtraeCampo(Fila.NLote)
                                Ubicaciones(0).NMedida = ""
                                Ubicaciones(0).CantidadMedida = 1
                                Ubicaciones(0).NAlmacen = ExtraeCampo(TablaAlmacen.Rows(0)("NAlmacen"))
                                Ubicaciones(0).NomAlmacen = ExtraeCampo(TablaAlmacen.Rows(0)("NomAlmacen"))
                                Ubicaciones(0).Pasillo = ExtraeCampo(TablaAlmacen.Rows(0)("NPasillo"), 1)
                                Ubicaciones(0).Hilera = ExtraeCampo(TablaAlmacen.Rows(0)("Hilera"), 1)
                                Ubicaciones(0).Altura = ExtraeCampo(TablaAlmacen.Rows(0)("Altura"), 1)
                                Ubicaciones(0).Cantidad = Cantidad
                                Ubicaciones(0).Bloqueo = ExtraeCampo(TablaAlmacen.Rows(0)("BloqueoEntradas"), False)
                            Else
                                Ubicaciones = Nothing
                            End If
                        End If
                    End If
                Else
                    ' Unknown material/colour combination or a zero quantity leaves no locations.
                    Ubicaciones = Nothing
                End If
            Case Else
                NArticulo = Fila.NArticulo
                ' For articles the check also covers size and measure, and the match test below
                ' compares those too.
                If clsDatosArticulo.ExisteMedida(NArticulo, ExtraeCampo(Fila.Talla), ExtraeCampo(Fila.Color), ExtraeCampo(Fila.NMedida)) And Cantidad <> 0 Then
                    Dim Modifica As Boolean = False
                    If Not Ubicaciones Is Nothing Then
                        If Ubicaciones.GetLength(0) > 0 Then
                            If Ubicaciones(0).NArticulo = NArticulo And Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla) And Ubicaciones(0).Color = ExtraeCampo(Fila.Color) And Ubicaciones(0).NMedida = ExtraeCampo(Fila.NMedida) Then
                                Dim CantidadExistente As Decimal = 0
                                Dim i As Integer
                                For i = 0 To Ubicaciones.GetLength(0) - 1
                                    CantidadExistente += Ubicaciones(i).Cantidad
                                Next
                                Modifica = False
                                If CantidadExistente <> Cantidad Then
                                    Dim DiferenciaCantidad As Decimal = Cantidad
                                    For i = 0 To Ubicaciones.GetLength(0) - 1
                                        If Ubicaciones(i).Cantidad >= DiferenciaCantidad Then
                                            Ubicaciones(i).Cantidad = DiferenciaCantidad
                                            DiferenciaCantidad = 0
                                        Else
                                            If DiferenciaCantidad = 0 Then
                                                Ubicaciones(i).Cantidad = 0
                                            Else
                                                DiferenciaCantidad = DiferenciaCantidad - Ubicaciones(i).Cantidad
                                            End If
                                        End If
                                    Next
                                    If DiferenciaCantidad <> 0 Then
                                        Ubicaciones(0).Cantidad = Ubicaciones(0).Cantidad + DiferenciaCantidad
                                    End If
                                End If
                            Else
                                Modifica = True
                            End If
                        Else
                            Modifica = True
                        End If
                    Else
                        Modifica = True
                    End If
                    If Modifica Then
                        Ubicaciones = Nothing
                        ' Article proposals use the entry ordering of the stock configuration.
                        Dim TablaStock As DataTable = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, ExtraeCampo(Fila.Talla), ExtraeCampo(Fila.Color), ExtraeCampo(Fila.NLote), "", clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, False, Nothing, False)
                        If TablaStock.Rows.Count > 0 And CantidadMedida <> 0 Then
                            Dim FilaStock As DataRow
                            ' Unlike the raw-material branch, Exit For keeps only the first
                            ' available location, which receives the whole quantity.
                            For Each FilaStock In TablaStock.Rows
                                If Ubicaciones Is Nothing Then
                                    ReDim Ubicaciones(0)
                                Else
                                    ReDim Preserve Ubicaciones(Ubicaciones.GetLength(0))
                                End If
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NArticulo = NArticulo
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Talla = ExtraeCampo(Fila.Talla)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Color = ExtraeCampo(Fila.Color)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NLote = ExtraeCampo(Fila.NLote)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NMedida = ExtraeCampo(Fila.NMedida)
                                ' The line's measure factor is copied so location quantities can
                                ' later be turned into stock units.
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).CantidadMedida = Fila.CantidadMedida
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NAlmacen = ExtraeCampo(FilaStock("NAlmacen"))
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).NomAlmacen = ExtraeCampo(FilaStock("NomAlmacen"))
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Pasillo = ExtraeCampo(FilaStock("NPasillo"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Hilera = ExtraeCampo(FilaStock("Hilera"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Altura = ExtraeCampo(FilaStock("Altura"), 1)
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Cantidad = Cantidad
                                Ubicaciones(Ubicaciones.GetLength(0) - 1).Bloqueo = ExtraeCampo(FilaStock("BloqueoEntradas"), False)
                                Cantidad = 0
                                Exit For
                            Next
                        Else
                            If moduloAlmacen Then Ubicaciones = Nothing : Exit Sub
                            Dim TablaAlmacen As New DataTable
                            ConsultaSQL("SELECT TOP 1 Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen WHERE Alturas.Activo='1' ORDER BY ISNULL(Almacenes.Defecto,'1') DESC,Alturas.NAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura", TablaAlmacen)
                            If TablaAlmacen.Rows.Count > 0 Then
                                ReDim Ubicaciones(0)
                                Ubicaciones(0).NArticulo = NArticulo
                                Ubicaciones(0).Talla = ExtraeCampo(Fila.Talla)
                                Ubicaciones(0).Color = ExtraeCampo(Fila.Color)
                                Ubicaciones(0).NLote = ExtraeCampo(Fila.NLote)
                                Ubicaciones(0).NMedida = ExtraeCampo(Fila.NMedida)
                                Ubicaciones(0).CantidadMedida = Fila.CantidadMedida
                                Ubicaciones(0).NAlmacen = ExtraeCampo(TablaAlmacen.Rows(0)("NAlmacen"))
                                Ubicaciones(0).NomAlmacen = ExtraeCampo(TablaAlmacen.Rows(0)("NomAlmacen"))
                                Ubicaciones(0).Pasillo = ExtraeCampo(TablaAlmacen.Rows(0)("NPasillo"), 1)
                                Ubicaciones(0).Hilera = ExtraeCampo(TablaAlmacen.Rows(0)("Hilera"), 1)
                                Ubicaciones(0).Altura = ExtraeCampo(TablaAlmacen.Rows(0)("Altura"), 1)
                                Ubicaciones(0).Cantidad = Cantidad
                                Ubicaciones(0).Bloqueo = ExtraeCampo(TablaAlmacen.Rows(0)("BloqueoEntradas"), False)
                            Else
                                Ubicaciones = Nothing
                            End If
                        End If
                    End If
                Else
                    Ubicaciones = Nothing
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The code is passed through TextoNumerico before comparing, so the stored key is matched in
    ''' that form.
    ''' </summary>
    Public Shared Function ExisteMateriaPrima(ByVal NMateriaPrima As String) As Boolean
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT NMateriaPrima FROM MateriasPrimas WHERE NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sums stock of a raw material across locations, each non-empty filter narrowing it; with no
    ''' rows SUM gives null, which becomes 0.
    ''' </summary>
    Public Shared Function StockMateriaPrima(ByVal NMateriaPrima As String, Optional ByVal NAlmacen As String = "", Optional ByVal Pasillo As String = "", Optional ByVal Hilera As String = "", Optional ByVal Altura As String = "") As Decimal
        Dim TablaStock As New DataTable
        ConsultaSQL("SELECT sum(StockUbicacionMP.Cantidad) as Stock FROM StockUbicacionMP LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen WHERE StockUbicacionMP.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'" & IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & NAlmacen & "'") & IIf(Pasillo = "", "", " and StockUbicacionMP.NPasillo='" & Pasillo & "'") & IIf(Hilera = "", "", " and StockUbicacionMP.Hilera='" & Hilera & "'") & IIf(Altura = "", "", " and StockUbicacionMP.Altura='" & Altura & "'"), TablaStock)
        If TablaStock.Rows.Count > 0 Then
            Return ExtraeCampo(TablaStock.Rows(0)("Stock"), 0)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Lists stock locations of a raw material in the order stock should be taken or placed. The
    ''' entry and exit orderings hide warehouses blocked for that direction unless asked not to and
    ''' put locations blocked for it last; any other ordering sorts by warehouse and quantity.
    ''' </summary>
    Public Shared Function CargarUbicacionesStockMateriaPrimaDisponible(ByVal NMateriaPrima As String, Optional ByVal NAlmacen As String = "", Optional ByVal TipoOrdenUbicaciones As clsDatosArticulo.TiposOrdenUbicaciones = clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, Optional ByVal MostrarAlmacenesBloqueadosConfigEntradaSalida As Boolean = False) As DataTable
        Dim TablaStock As New DataTable
        Dim SQL As String
        SQL = "SELECT StockUbicacionMP.NAlmacen,Almacenes.Nombre as NomAlmacen,StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura,StockUbicacionMP.Cantidad,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas FROM StockUbicacionMP LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen LEFT OUTER JOIN Alturas ON StockUbicacionMP.NAlmacen=Alturas.NAlmacen AND StockUbicacionMP.NPasillo=Alturas.NPasillo AND StockUbicacionMP.Hilera=Alturas.Hilera AND StockUbicacionMP.Altura=Alturas.Altura " & _
                    " WHERE StockUbicacionMP.NMateriaPrima='" & TextoNumerico(NMateriaPrima) & "'" & IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & NAlmacen & "'") & " "
        Dim ClausulaOrdenUbicaciones As String
        Select Case TipoOrdenUbicaciones
            Case clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen
                If MostrarAlmacenesBloqueadosConfigEntradaSalida = False Then
                    SQL &= " AND ISNULL(Almacenes.BloqueoEntradas,'0')='0' "
                End If
                Select Case ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraEntrada
                    Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                        ' Height priority falls back to the height itself when no explicit
                        ' priority is set.
                        ClausulaOrdenUbicaciones = "ORDER BY ISNULL(Alturas.BloqueoEntradas,'0'), ISNULL(Alturas.PrioridadEntradas,StockUbicacionMP.Altura), StockUbicacionMP.Cantidad " & _
                                                   IIf(ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & _
                                                   ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                    Case Else
                        ClausulaOrdenUbicaciones = "ORDER BY ISNULL(Alturas.BloqueoEntradas,'0'), StockUbicacionMP.Cantidad " & _
                                                   IIf(ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & _
                                                   ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                End Select
            Case clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen
                If MostrarAlmacenesBloqueadosConfigEntradaSalida = False Then
                    SQL &= " AND ISNULL(Almacenes.BloqueoSalidas,'0')='0' "
                End If
                Select Case ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadPrimeraSalida
                    Case clsAplicacion.TiposPrioridadPrimeraStock.AlturaUbicacion
                        ' In this branch quantities sort descending unless the second priority is
                        ' MenorCantidad, whereas the other branches sort descending only for
                        ' MayorCantidad.
                        ClausulaOrdenUbicaciones = "ORDER BY ISNULL(Alturas.BloqueoSalidas,'0'), ISNULL(Alturas.PrioridadSalidas,StockUbicacionMP.Altura), StockUbicacionMP.Cantidad " & _
                                                    IIf(ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad, "", "DESC") & _
                                                    ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                    Case Else
                        ClausulaOrdenUbicaciones = "ORDER BY ISNULL(Alturas.BloqueoSalidas,'0'), StockUbicacionMP.Cantidad " & _
                                                    IIf(ModuloComun.Aplicacion.ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "DESC", "") & _
                                                    ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
                End Select
            Case Else
                ' Quantity sorts ascending only for CantidadAscendente; the default
                ' CantidadDescendente and any other value sort descending.
                ClausulaOrdenUbicaciones = "ORDER BY StockUbicacionMP.NAlmacen,StockUbicacionMP.Cantidad " & _
                                           IIf(TipoOrdenUbicaciones = clsDatosArticulo.TiposOrdenUbicaciones.CantidadAscendente, "", "DESC") & _
                                           ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura"
        End Select
        SQL &= ClausulaOrdenUbicaciones
        ConsultaSQL(SQL, TablaStock)
        Return TablaStock
    End Function

    ''' <summary>
    ''' Display text for an origin; any value other than MateriaPrima, including unknown ones, shows
    ''' as an article.
    ''' </summary>
    Public Shared Function NombreOrigenArticulo(ByVal Origen As Integer)
        Select Case Origen
            Case TipoOrigen.MateriaPrima
                Return "Mat. Prima"
            Case Else
                Return "Artículo"
        End Select
    End Function

    ''' <summary>
    ''' Inverse of NombreOrigenArticulo; any text other than "Mat. Prima" maps to Articulo, so the
    ''' two round-trip.
    ''' </summary>
    Public Shared Function NumeroOrigenArticulo(ByVal NombreOrigen As String)
        Select Case NombreOrigen
            Case "Mat. Prima"
                Return TipoOrigen.MateriaPrima
            Case Else
                Return TipoOrigen.Articulo
        End Select
    End Function

    ''' <summary>
    ''' VAT type number for a name, or "" when no type has that exact name.
    ''' </summary>
    Public Shared Function NumeroTipoIva(ByVal NombreTipoIva As String) As String
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT NIVA FROM TiposIVA WHERE Nombre='" & NombreTipoIva & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0)("NIVA"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' VAT type name for a number, or "" when not found.
    ''' </summary>
    Public Shared Function NomTipoIva(ByVal NTipoIva As String) As String
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT Nombre FROM TiposIVA WHERE NIVA='" & NTipoIva & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0)("Nombre"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' The names must match exactly, accents included, the texts produced by NombreClaseVencimiento
    ''' and the constructor query; anything else maps to Contado.
    ''' </summary>
    Public Shared Function NumeroClaseVencimiento(ByVal NombreClase As String) As ClasesVencimientos
        Select Case NombreClase
            Case "Talón"
                Return clsAlbaranSalidaP.ClasesVencimientos.Talon
            Case "Pagaré"
                Return clsAlbaranSalidaP.ClasesVencimientos.Pagare
            Case "Remesa"
                Return clsAlbaranSalidaP.ClasesVencimientos.Remesa
            Case "Contado"
                Return clsAlbaranSalidaP.ClasesVencimientos.Contado
            Case "Transferencia"
                Return clsAlbaranSalidaP.ClasesVencimientos.Transferencia
            Case Else
                Return clsAlbaranSalidaP.ClasesVencimientos.Contado
        End Select
    End Function

    ''' <summary>
    ''' Any value outside the enum is shown as "Contado", matching the fallback of
    ''' NumeroClaseVencimiento.
    ''' </summary>
    Public Shared Function NombreClaseVencimiento(ByVal NClase As ClasesVencimientos) As String
        Select Case NClase
            Case clsAlbaranSalidaP.ClasesVencimientos.Talon
                Return "Talón"
            Case clsAlbaranSalidaP.ClasesVencimientos.Pagare
                Return "Pagaré"
            Case clsAlbaranSalidaP.ClasesVencimientos.Remesa
                Return "Remesa"
            Case clsAlbaranSalidaP.ClasesVencimientos.Contado
                Return "Contado"
            Case clsAlbaranSalidaP.ClasesVencimientos.Transferencia
                Return "Transferencia"
            Case Else
                Return "Contado"
        End Select
    End Function
End Class
