' Sets up a blank delivery note, numbers it by series and year, mails a PDF confirmation of it,
' lists notes, and deletes a note together with its dependent rows. InicializarVariables takes the
' new note's series from CargarTablaSeries and its number from AsignarCodigo, reading both from
' the database when it runs. EnviarCopias gathers the client and representative addresses, exports
' the note through ExportarAlbaran and then sends it, reporting progress through a shared status
' string in Module1. Eliminar reverses stock with DevolverStockAlbaran before deleting rows,
' because that method reads the detail and location rows that the later deletes remove.
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun
Imports System.IO

Partial Public Class clsAlbaranSalida

    ''' <summary>
    ''' Resets the header fields and creates fresh, empty typed tables for lines, due dates, VAT,
    ''' locations, packages and fees, giving the state of a new note for the current operator.
    ''' </summary>
    Private Sub InicializarVariables()

        ' CargarTablaSeries always returns at least one row, adding an in-memory "A" when no
        ' series qualifies, so Rows(0) below exists.
        Dim dtSeries As DataTable = clsAlbaranSalida.CargarTablaSeries

        Me.SerieAlbaran = ModuloComun.ExtraeCampo(dtSeries.Rows(0)("Serie"), "A")
        ' The number is computed from the highest stored number for this series and the current
        ' year.
        Me.NAlbaran = clsAlbaranSalida.AsignarCodigo(Me.SerieAlbaran, Now)
        Me.NAlbaranModificando = ""
        Me.NCliente = ""
        Me.NombreCliente = ""
        Me.Fecha = Now
        Me.Observaciones = ""
        Me.NFactura = ""
        Me.NOperario = NOperarioActual
        Me.NombreOperario = OperarioActual
        Me.Valorado = False
        Me.IvaXLinea = IvaXLineaVentasDef
        Me.Descuento = False

        Dim dtIvaDefecto As New DataTable
        ' The default is the VAT type flagged Predefinido. If several types are flagged, the first
        ' row returned is used, and if none is flagged both fields stay empty.
        ConsultaSQL("SELECT NIVA as NTipoIva,Nombre as NombreTipoIva FROM TiposIva WHERE Predefinido='1'", dtIvaDefecto)
        If dtIvaDefecto.Rows.Count > 0 Then
            Me.NTipoIva = ModuloComun.ExtraeCampo(dtIvaDefecto.Rows(0)("NTipoIva"))
            Me.NombreTipoIva = ModuloComun.ExtraeCampo(dtIvaDefecto.Rows(0)("NombreTipoIva"))
        Else
            Me.NTipoIva = ""
            Me.NombreTipoIva = ""
        End If


        Dim dtRetencionDefecto As New DataTable
        ' Withholding types follow the same rule as the VAT default.
        ConsultaSQL("SELECT NRetencion as NTipoRetencion,Nombre as NombreTipoRetencion FROM TiposRetencion WHERE Predefinido='1'", dtRetencionDefecto)
        If dtRetencionDefecto.Rows.Count > 0 Then
            Me.NTipoRetencion = ModuloComun.ExtraeCampo(dtRetencionDefecto.Rows(0)("NTipoRetencion"))
            Me.NombreTipoRetencion = ModuloComun.ExtraeCampo(dtRetencionDefecto.Rows(0)("NombreTipoRetencion"))
        Else
            Me.NTipoRetencion = ""
            Me.NombreTipoRetencion = ""
        End If

        Me.Importe = 0
        Me.DescuentoProntoPago = 0
        Me.ImporteDescuentoProntoPago = 0
        Me.BaseImponible = 0
        Me.ImporteIva = 0
        Me.Total = 0

        Me.NFormaPago = ""
        Me.NombreFormaPago = ""
        Me.TipoFormaPago = TiposFormasPago.Contado

        Me.ImporteRetencion = 0
        Me.ImporteRecargo = 0

        Me.TotalVencimientos = 0
        Me.Archivado = False

        Me.Bultos = 0

        Me.NTransportista = ""
        Me.NombreTransportista = ""

        Me.NRepresentante = ""
        Me.NombreRepresentante = ""

        Me.DescuentoDefectoCliente = 0
        Me.Descuento2DefectoCliente = 0

        Me.NPreparacion = ""

        Me.Devolucion = False
        Me.NMotivoDevolucionDefecto = 0
        Me.ReferenciaMotivoDevolucionDefecto = ""
        Me.NombreMotivoDevolucionDefecto = ""

        Me.SubcuentaCliente = ""
        Me.Email = ""
        Me.Fax = ""
        Me.Telefono = ""
        Me.NIF = ""

        Me.NombreComercialCliente = ""
        Me.DireccionEnvio = ""
        Me.DireccionEntrega = ""

        Me.CPostal = ""
        Me.Poblacion = ""
        Me.Provincia = ""
        Me.Pais = ""

        Me.DatosImpresionCliente = ""

        Me.ObservacionesEnvio = ""
        Me.ImprimirObservaciones = True
        Me.CopiarObservacionesALaFactura = True

        Me.NCuentaBancaria = ""
        Me.NombreCuentaBancaria = ""
        Me.IBANCuentaBancaria = ""
        Me.EntidadCuentaBancaria = ""
        Me.OficinaCuentaBancaria = ""
        Me.DCCuentaBancaria = ""
        Me.CuentaCuentaBancaria = ""

        ' The discount calculation method is taken from the application setting when the note is
        ' created.
        Me.TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial

        Me.dtHistorialEnvios = New dsAplicacion.HistorialEnvioDataTable

        Me.dtDetalleAlbaran = New dsAplicacion.DetalleAlbaranSalidaDataTable
        Me.dtVencimientos = New dsAplicacion.VencimientosDataTable
        Me.dtIva = New dsAplicacion.IvaDataTable

        Me.dtDetalleUbicaciones = New dsAplicacion.DetalleUbicacionesDataTable

        Me.dtBultos = New dsAplicacion.DetalleBultosAlbaranDataTable
        Me.dtDetalleArticulosBultos = New dsAplicacion.DetalleArticulosBultosAlbaranDataTable

        Me.dtTasas = New dsAplicacion.TasasDocumentosDataTable

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then builds the address list. The client address is added when
    ''' EnviarCopiaCliente and PorEmail are both set, and the representative address when
    ''' EnviarCopiaRepresentante is set. A missing address on either side stops with a message
    ''' before anything is exported.
    ''' </summary>
    Public Sub EnviarCopias()

        Dim Enviado As Boolean
        Select Case MsgBox("Desea enviar una confirmacion del albarán?", vbApplicationModal + vbYesNo)
            Case MsgBoxResult.Yes

                Dim Correos As ArrayList = New ArrayList
                Dim dtRepresentante As New DataTable
                If Me.EnviarCopiaCliente And Me.PorEmail Then
                    If Me.EmailEnvioCliente = "" Then
                        MsgBox("El cliente no tiene un mail definido. Definalo en la ficha del cliente.", vbInformation + vbApplicationModal)
                        Exit Sub
                    Else
                        Correos.Add(Me.EmailEnvioCliente)
                    End If
                End If
                If Me.EnviarCopiaRepresentante Then
                    ' A representative code with no matching row adds no address and shows no
                    ' message; the empty-Email check applies only when a row is found.
                    ConsultaSQL("Select Email from representantes where nrepresentante='" & Replace(Me.NRepresentante, "'", "''") & "'", dtRepresentante)
                    If dtRepresentante.Rows.Count > 0 Then
                        If ModuloComun.ExtraeCampo(dtRepresentante.Rows(0)("Email")) = "" Then
                            MsgBox("El representante no tiene un mail definido. Definalo en la ficha del cliente.", vbInformation + vbApplicationModal)
                            Exit Sub
                        Else
                            Correos.Add(ExtraeCampo(dtRepresentante.Rows(0)("Email")))
                        End If
                    End If
                End If

                ' If no addresses were collected, for example when only postal or fax copies are
                ' ticked, nothing is exported or sent.
                If Correos.Count > 0 Then

                    Dim ConsultaEnvio As String
                    ' The history insert is only built here and is handed to
                    ' EnvioCorreoConfirmacion with the mail. Its flags record which copies and
                    ' channels were chosen, and the date comes from the server rather than the
                    ' local clock.
                    ConsultaEnvio = "Insert into HistorialEnvioAlbaranes (NAlbaran,FechaEnvio,ACliente,ARepresentante,PorEmail,PorCorreo,PorFax) values ('" & Replace(Me.NAlbaran, "'", "''") & "','" & ObtenerFechaServidor() & "','" & SqlBooleano(Me.EnviarCopiaCliente) & "','" & SqlBooleano(Me.EnviarCopiaRepresentante) & "','" & SqlBooleano(Me.PorEmail) & "','" & SqlBooleano(Me.PorCorreo) & "','" & SqlBooleano(Me.PorFax) & "')"

                    ' Module1.ProgresoActualizacionEnvioCorreoAlbaran is a shared status text that
                    ' moves through the export and mail stages and is cleared when the Yes branch
                    ' finishes.
                    Module1.ProgresoActualizacionEnvioCorreoAlbaran = "EXPORTANDO PDF"
                    Dim ExportacionRealizada As Boolean
                    If Me.ExportarAlbaran Then
                        ExportacionRealizada = True
                    Else
                        ExportacionRealizada = False
                    End If

                    Module1.ProgresoActualizacionEnvioCorreoAlbaran = "ENVIANDO CORREO"
                    ' The attachment path is rebuilt from the temp folder and the note number. The
                    ' mail is attempted only when the export succeeded.
                    If ExportacionRealizada AndAlso EnvioCorreoConfirmacion(System.IO.Path.GetTempPath + "Albaran" + Me.NAlbaran + ".pdf", Correos, "Confirmacion albaran " & Me.NAlbaran, ConsultaEnvio) Then
                        Enviado = True
                    Else
                        Enviado = False
                    End If
                End If

                Module1.ProgresoActualizacionEnvioCorreoAlbaran = ""

            Case MsgBoxResult.No
                Enviado = False
        End Select

    End Sub

    ''' <summary>
    ''' Produces the document that EnviarCopias attaches, by calling Imprimir with PortableDocFormat
    ''' as the export type.
    ''' </summary>
    Private Function ExportarAlbaran() As Boolean

        Try
            ' The layout is chosen per client. Any exception during printing or export is shown to
            ' the user and reported as False.
            Dim RutaDiseño As String = clsDiseñosImpresion.CargarDiseñoCliente(Me.NCliente)
            Me.Imprimir(Me.NAlbaran, True, True, RutaDiseño, False, Nothing, 1, True, CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation + vbApplicationModal)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Numbers are built as series, then the two-digit year of Fecha, then a five-digit counter.
    ''' The highest stored number with that prefix is read, and the five characters starting at
    ''' position four are taken as the counter and incremented. For example, series "A" with a
    ''' stored maximum of "Ayy00017" gives "00017", 17 + 1 = 18, and the result "Ayy00018". With no
    ''' match the counter starts at 00001.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String

        Dim Dt As New DataTable
        ' Quotes in the series are doubled before it goes into the LIKE pattern, and the trailing
        ' % matches any counter.
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM Albaranes WHERE NAlbaran LIKE '" & Replace(Serie, "'", "''") & Fecha.ToString("yy") & "%'", Dt)
        If ExtraeCampo(Dt.Rows(0)(0)) = "" Then
            Return Serie & Fecha.ToString("yy") & "00001"
        Else
            ' The "00000" format pads the counter back to five digits; a counter above 99999 comes
            ' out with more digits.
            Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(Dt.Rows(0)(0)), 4, 5)) + 1, "00000")
        End If

    End Function

    ''' <summary>
    ''' Lists the selectable series in alphabetical order. Series with OcultarSerie set are left out
    ''' unless MostrarSeriesOcultas is on, and a null OcultarSerie counts as visible.
    ''' </summary>
    Public Shared Function CargarTablaSeries() As DataTable


        Dim dtSeries As New DataTable
        Dim Filtro As String
        ' When hidden series are shown, Filtro stays Nothing, which concatenates as an empty
        ' string, so the query gets no extra condition.
        If Not Aplicacion.MostrarSeriesOcultas Then
            Filtro = " AND isnull(SeriesAlbaranes.OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes WHERE 1=1 " & Filtro & " ORDER BY Serie", dtSeries)
        If dtSeries.Rows.Count <= 0 Then
            'Crear por defecto
            Dim Fila As DataRow = dtSeries.NewRow
            Fila("Serie") = "A"
            dtSeries.Rows.Add(Fila)

        End If

        Return dtSeries

    End Function

    ''' <summary>
    ''' Works like CargarTablaSeries but ignores the hidden flag, and keeps the same in-memory "A"
    ''' fallback.
    ''' </summary>
    Public Shared Function CargarTodasTablaSeries() As DataTable

        Dim dtSeries As New DataTable
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes ORDER BY Serie", dtSeries)
        If dtSeries.Rows.Count <= 0 Then
            'Crear por defecto
            Dim Fila As DataRow = dtSeries.NewRow
            Fila("Serie") = "A"
            dtSeries.Rows.Add(Fila)
        End If

        Return dtSeries

    End Function

    ''' <summary>
    ''' Matches the full number exactly after doubling quotes, and returns True when at least one
    ''' row exists.
    ''' </summary>
    Public Shared Function ExisteAlbaran(ByVal NAlbaran As String) As Boolean

        Dim Dt As New DataTable
        ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE NAlbaran='" & Replace(NAlbaran, "'", "''") & "'", Dt)
        If Dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Deletes a note and its dependants in a fixed order. It first captures the order numbers
    ''' referenced by the note's lines, then reverses stock and stock movements, then removes rows
    ''' table by table. Finally it recalculates the served quantities on the captured orders. Each
    ''' statement runs separately through EjecutaSQL.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NAlbaran As String)

        Dim NAlbaranSql As String = Replace(NAlbaran, "'", "''")

        Dim Dt As New DataTable
        ' This must be read before DetalleAlbaran is deleted, because afterwards nothing links
        ' this note to its orders.
        ConsultaSQL("SELECT DISTINCT NPedido FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaranSql & "'", Dt)

        ' This must come before the deletes, because DevolverStockAlbaran reads DetalleAlbaran and
        ' DetalleAlbaranUbicaciones.
        clsAlbaranSalida.DevolverStockAlbaran(NAlbaran)
        ' Movements are cleared under both the client-note and the imported-sales document types.
        clsDatosArticulo.EliminarMovimientosDocumento(NAlbaran, clsDatosArticulo.TiposDocumentos.AlbaranCliente)
        clsDatosArticulo.EliminarMovimientosDocumento(NAlbaran, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV)

        EjecutaSQL("DELETE FROM Albaranes WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaran WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM VencimientosAlbaranes WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM IvaAlbaran WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranUbicaciones WHERE NAlbaran='" & NAlbaranSql & "'")
        ' Package detail is reached through its shipments, so this must run while the note's
        ' Envios rows still exist.
        EjecutaSQL("DELETE FROM DetalleBultos From Envios LEFT OUTER JOIN DetalleBultos On DetalleBultos.NEnvio=Envios.NEnvio WHERE Envios.NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM Envios WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM Tickets WHERE Albaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM Packing WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranBultos WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM HistorialEnvioAlbaranes WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM DetalleAlbaranArticulosBultos WHERE NAlbaran='" & NAlbaranSql & "'")
        EjecutaSQL("DELETE FROM TasasAlbaran WHERE NAlbaran='" & NAlbaranSql & "'")

        ActualizarCantidadesServidasPedidos(Dt)

    End Sub

    ''' <summary>
    ''' Returns one row per note with totals rounded to two decimals, VAT plus surcharge shown as
    ''' ImporteIVA, and the line quantities summed. Filtro is appended raw after WHERE 1=1, so
    ''' callers pass conditions that start with AND and must escape their own values. Operarios is
    ''' read from the database named by BasePrincipal.
    ''' </summary>
    Public Shared Function CargarTablaAlbaranes(ByVal Filtro As String) As DataTable

        Dim Dt As DataTable = New DataTable
        ' Series are joined on the first character of NAlbaran, which lets Filtro refer to
        ' SeriesAlbaranes columns.
        ConsultaSQL("SELECT  " & BasePrincipal & "..Operarios.Nombre as Operario, Representantes.Nombre AS Representante, CAST(Albaranes.BaseImponible AS DECIMAL(12, 2)) AS BaseImponible, CAST(Albaranes.ImporteIVA + Albaranes.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA, TiposIVA.Nombre AS TipoIVA, CAST(Albaranes.Total AS DECIMAL(12, 2)) AS Total,NULL as ColorFila,Sum(DetalleAlbaran.Cantidad) As Cantidad, Albaranes.Cliente,Albaranes.NFactura,Albaranes.Fecha,Albaranes.NOperario,Albaranes.TipoIva,Albaranes.NAlbaran, Albaranes.NRepresentante FROM Albaranes LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON Albaranes.NOperario= " & BasePrincipal & "..Operarios.NOperario LEFT OUTER JOIN Representantes ON Albaranes.NRepresentante=Representantes.NRepresentante LEFT OUTER JOIN DetalleAlbaran ON DetalleAlbaran.NAlbaran=Albaranes.NAlbaran LEFT OUTER JOIN TiposIVA ON Albaranes.TipoIVA = TiposIVA.NIVA LEFT OUTER JOIN SeriesAlbaranes ON substring(Albaranes.NAlbaran,1,1) = SeriesAlbaranes.Serie WHERE 1=1 " & Filtro & " GROUP BY  " & BasePrincipal & "..Operarios.Nombre, Representantes.Nombre, Albaranes.NAlbaran,Albaranes.BaseImponible,Albaranes.ImporteIVA,Albaranes.ImporteRecargo, TiposIVA.Nombre,Albaranes.Total,Albaranes.Cliente,Albaranes.NFactura,Albaranes.Fecha,Albaranes.NOperario, Albaranes.TipoIva, Albaranes.NRepresentante   ORDER BY Albaranes.NAlbaran", Dt)

        Dim dr As DataRow
        For Each dr In Dt.Rows
            ' ColorFila holds an ARGB integer for the grid: pale green when the note carries an
            ' invoice number, and light pink while it is not yet invoiced.
            If ExtraeCampo(dr("NFactura")) <> "" Then
                dr("ColorFila") = Color.PaleGreen.ToArgb
            Else
                dr("ColorFila") = Color.LightPink.ToArgb
            End If
        Next
        Return Dt

    End Function

    ''' <summary>
    ''' Replays the stock of a note's lines per location through clsDatosArticulo.OperacionStock.
    ''' The default Sumar puts goods back, and a caller can pass another operation to take them out
    ''' again. An empty number does nothing.
    ''' </summary>
    Public Shared Function DevolverStockAlbaran(ByVal NAlb As String, Optional ByVal Operacion As clsDatosArticulo.OperacionesStock = clsDatosArticulo.OperacionesStock.Sumar) As Boolean

        If NAlb <> "" Then

            Dim dtDetalle As New DataTable
            ' Rows are grouped per line and location, so each location gets one movement carrying
            ' its summed quantity. Lines without DetalleAlbaranUbicaciones rows drop out of the
            ' inner join and move no stock.
            ConsultaSQL("Select Albaranes.Fecha,DetalleAlbaran.NConcepto,DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.NLote,DetalleAlbaran.Talla,DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida, " _
                                        & " DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura,SUM(DetalleAlbaranUbicaciones.Cantidad) AS Cantidad " _
                                        & " From DetalleAlbaran INNER JOIN " _
                                        & " DetalleAlbaranUbicaciones ON DetalleAlbaran.NAlbaran = DetalleAlbaranUbicaciones.NAlbaran AND DetalleAlbaran.NConcepto = DetalleAlbaranUbicaciones.NConcepto " _
                                        & " left outer join albaranes on albaranes.nalbaran=DetalleAlbaran.nalbaran " _
                                        & " WHERE DetalleAlbaran.NAlbaran='" & Replace(NAlb, "'", "''") & "' GROUP BY Fecha,DetalleAlbaran.NConcepto,DetalleAlbaran.NArticulo,DetalleAlbaran.Color,DetalleAlbaran.NLote,DetalleAlbaran.Talla,DetalleAlbaran.NMedida,DetalleAlbaran.CantidadMedida" _
                                        & ",DetalleAlbaranUbicaciones.NAlmacen,DetalleAlbaranUbicaciones.NPasillo,DetalleAlbaranUbicaciones.Hilera,DetalleAlbaranUbicaciones.Altura", dtDetalle)

            For Each dr As DataRow In dtDetalle.Rows

                ' Stock added back (taken out again with Restar) is the located quantity times
                ' CantidadMedida, which defaults to 1. For example, 3 units with CantidadMedida 2.5
                ' add 7.5. If the note header is missing, the server date is used as the movement date.
                clsDatosArticulo.OperacionStock(ExtraeCampo(dr("NArticulo")), ExtraeCampo(dr("Talla")), ExtraeCampo(dr("Color")), ExtraeCampo(dr("NAlmacen")), ExtraeCampo(dr("NPasillo")), _
                                ExtraeCampo(dr("Hilera")), ExtraeCampo(dr("Altura")), CDec(ExtraeCampo(dr("Cantidad"), 0) * ExtraeCampo(dr("CantidadMedida"), 1)), Operacion, clsDatosArticulo.TiposDocumentos.AlbaranCliente, NAlb, CInt(ExtraeCampo(dr("NConcepto"))), CDate(ExtraeCampo(dr("fecha"), ModuloComun.ObtenerFechaServidor)), CInt(NOperarioActual), True, Nothing, ExtraeCampo(dr("NLote")))

            Next


        End If

    End Function

End Class
