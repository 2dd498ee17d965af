' Loads one outgoing delivery note by its number into this object. The Object overload turns its
' argument into text and hands it to the String overload. That overload resets the object's state,
' then reads the header row from Albaranes. The header query also picks up the customer's default
' discounts and ledger code, plus display names from the operator, carrier, withholding, payment
' method, sales rep, VAT type and return reason tables. Only when that row exists does it go on to
' fill the object's tables: due dates, VAT breakdown, lines, stock locations, packages, package
' contents, send history and taxes. It ends with CalcularImportes, and every query filters on the
' same quote-doubled number.
Partial Public Class clsAlbaranSalida

#Region "Funciones Iniciales"

    ''' <summary>Loads the delivery note whose number comes as a cell or field value (its text is the number).</summary>
    Public Sub New(ByVal CodigoAlbaran As Object)
        ' CStr takes the cell or field value as text, so a number and its string form reach the
        ' same loading code.
        Me.New(CStr(CodigoAlbaran))
    End Sub

    Public Sub New(ByVal CodigoAlbaran As String)
        ' InicializarVariables runs before any query, so when no row matches, the object keeps
        ' whatever state that call set and nothing below changes it.
        InicializarVariables()
        Dim dtAlbaran As New DataTable
        ' This local table has the same name as the object's own dtVencimientos field; the loop
        ' further down reads this one and writes the field through Me.
        Dim dtVencimientos As New DataTable
        Dim filaActual As DataRow
        ' Each apostrophe is doubled so that the number can sit inside the quoted SQL literal, for
        ' example A'7 becomes A''7, and the literal still ends where intended.
        Dim CodigoAlbaranSQL As String = Replace(CodigoAlbaran, "'", "''")

        'Rellenamos los datos de la cabecera
        ConsultaSQL("SELECT Clientes.Dto AS DtoCli,Clientes.Dto2 AS DtoCli2, " & _
                         BasePrincipal & "..Operarios.Nombre As Operario,Representantes.Nombre As Representante, Transportistas.Nombre AS Transportista, TiposIVA.Nombre AS NombreIVA," & _
                         "FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion, " & _
                            "MotivosDevolucion.Referencia as ReferenciaMotivoDevolucionDefecto,MotivosDevolucion.Nombre as NombreMotivoDevolucionDefecto," & _
                            "Clientes.CodContable as SubcuentaCliente," & _
                         "Albaranes.* " & _
                         "FROM Albaranes INNER JOIN Clientes ON Albaranes.NCliente = Clientes.NCliente " & _
                         "LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON Albaranes.NOperario= " & BasePrincipal & "..Operarios.NOperario" & _
                                                " LEFT OUTER JOIN Transportistas ON Albaranes.NTransportista=Transportistas.NTransportista" & _
                                        " LEFT OUTER JOIN  TiposRetencion ON Albaranes.TipoRetencion = TiposRetencion.NRetencion" & _
                                        " LEFT OUTER JOIN FormasPago ON Albaranes.CPago = FormasPago.CPago" & _
                                        " LEFT OUTER JOIN Representantes ON Albaranes.NRepresentante = Representantes.NRepresentante" & _
                                        " LEFT OUTER JOIN TiposIVA ON Albaranes.TipoIVA = TiposIVA.NIVA" & _
                                        " LEFT OUTER JOIN MotivosDevolucion ON Albaranes.NMotivoDevolucionDefecto = MotivosDevolucion.NMotivo" & _
                         " WHERE Albaranes.NAlbaran='" & CodigoAlbaranSQL & "'", dtAlbaran)

        ' An unknown number leaves zero rows, and the constructor then returns quietly without an
        ' error and without querying any child table.
        If dtAlbaran.Rows.Count > 0 Then
            filaActual = dtAlbaran.Rows(0)
            ' The series is the first character of the stored number, for example "B000245" gives
            ' "B"; Mid returns an empty string when the number is empty.
            Me.SerieAlbaran = Mid(ExtraeCampo(filaActual.Item("NAlbaran")), 1, 1)
            Me.NAlbaran = ExtraeCampo(filaActual.Item("NAlbaran"))
            ' The loaded number is kept in a second field as well as in NAlbaran, so both start
            ' with the same value.
            Me.NAlbaranModificando = ExtraeCampo(filaActual.Item("NAlbaran"))
            Me.NCliente = ExtraeCampo(filaActual.Item("NCliente"))
            ' The customer name comes from Albaranes.*, so it is the name saved on this note; the
            ' Clientes join only adds Dto, Dto2 and CodContable.
            Me.NombreCliente = ExtraeCampo(filaActual.Item("Cliente"))
            ' When ExtraeCampo gets a second argument here, it is the value used in place of an
            ' empty column; for the date that value is the current time.
            Me.Fecha = ExtraeCampo(filaActual.Item("Fecha"), Now)
            Me.Observaciones = ExtraeCampo(filaActual.Item("Observaciones"))
            Me.NFactura = ExtraeCampo(filaActual.Item("NFactura"))
            Me.Valorado = ExtraeCampo(filaActual.Item("Valorado"), True)
            Me.IvaXLinea = ExtraeCampo(filaActual.Item("IvaXLinea"), False)
            ' IIf turns whatever ExtraeCampo returns into a strict True or False; any value that
            ' does not equal True becomes False.
            Me.Archivado = IIf(ExtraeCampo(filaActual.Item("Archivado"), False) = True, True, False)
            Me.Descuento = ExtraeCampo(filaActual.Item("Descuento"), False)
            Me.Descuento2 = ExtraeCampo(filaActual.Item("Descuento2"), False)
            Me.NTipoIva = ExtraeCampo(filaActual.Item("TipoIva"))
            ' Because TiposIVA is joined with LEFT OUTER JOIN, a note with no matching VAT type
            ' gets a null name and shows "<NINGUNO>" instead.
            Me.NombreTipoIva = ExtraeCampo(filaActual.Item("NombreIVA"), "<NINGUNO>")
            Me.NTipoRetencion = ExtraeCampo(filaActual.Item("TipoRetencion"), "")
            Me.NombreTipoRetencion = ExtraeCampo(filaActual.Item("NombreRetencion"), "<NINGUNO>")
            Me.Importe = ExtraeCampo(filaActual.Item("Importe"), 0)
            Me.DescuentoProntoPago = ExtraeCampo(filaActual.Item("DtoPPago"), 0)
            Me.BaseImponible = ExtraeCampo(filaActual.Item("BaseImponible"), 0)
            Me.ImporteIva = ExtraeCampo(filaActual.Item("ImporteIVA"), 0)
            Me.Total = ExtraeCampo(filaActual.Item("Total"), 0)

            Me.NFormaPago = ExtraeCampo(filaActual.Item("CPago"))
            Me.NombreFormaPago = ExtraeCampo(filaActual.Item("FormaPago"))
            ' The FPago text goes through TextoNumerico with "0" both as the empty-column value
            ' and as TextoNumerico's second argument.
            Me.TipoFormaPago = TextoNumerico(ExtraeCampo(filaActual.Item("FPago"), "0"), "0")
            Me.ImporteRetencion = ExtraeCampo(filaActual.Item("ImporteRetencion"), 0)
            Me.ImporteRecargo = ExtraeCampo(filaActual.Item("ImporteRecargo"), 0)
            ' NOperario is the note's own column, while the name on the next line comes from the
            ' Operarios table in the BasePrincipal database, reached through the "..", and is null
            ' when that operator has no row there.
            Me.NOperario = ExtraeCampo(filaActual.Item("NOperario"))
            Me.NombreOperario = ExtraeCampo(filaActual.Item("Operario"))
            Me.Bultos = ExtraeCampo(filaActual.Item("Bultos"), 0)
            Me.NTransportista = ExtraeCampo(filaActual.Item("NTransportista"), "")
            Me.NombreTransportista = ExtraeCampo(filaActual.Item("Transportista"))
            Me.DireccionEntrega = ExtraeCampo(filaActual.Item("DireccionEntrega"))
            Me.NRepresentante = ExtraeCampo(filaActual.Item("NRepresentante"))
            Me.NombreRepresentante = ExtraeCampo(filaActual.Item("Representante"))
            ' These two discounts come from the Clientes table, not from the note: they are the
            ' customer's current defaults, kept apart from Descuento and Descuento2 above.
            Me.DescuentoDefectoCliente = ExtraeCampo(filaActual.Item("DtoCli"), 0)
            Me.Descuento2DefectoCliente = ExtraeCampo(filaActual.Item("DtoCli2"), 0)
            ' SubcuentaCliente is the alias given to Clientes.CodContable in the header query.
            Me.SubcuentaCliente = ExtraeCampo(filaActual.Item("SubcuentaCliente"))
            Me.Email = ExtraeCampo(filaActual.Item("EMail"))
            Me.Fax = ExtraeCampo(filaActual.Item("Fax"))
            Me.Telefono = ExtraeCampo(filaActual.Item("Telefono"))
            Me.NIF = ExtraeCampo(filaActual.Item("NIf"))
            Me.NombreComercialCliente = ExtraeCampo(filaActual.Item("NombreComercialCliente"))
            Me.DireccionEnvio = ExtraeCampo(filaActual.Item("DireccionEnvio"))
            Me.DireccionEntrega = ExtraeCampo(filaActual.Item("DireccionEntrega"))
            Me.CPostal = ExtraeCampo(filaActual.Item("CPostal"))
            Me.Poblacion = ExtraeCampo(filaActual.Item("Poblacion"))
            Me.Provincia = ExtraeCampo(filaActual.Item("Provincia"))
            Me.Pais = ExtraeCampo(filaActual.Item("Pais"))
            Me.NPreparacion = ExtraeCampo(filaActual.Item("NPreparacion"))
            Me.Devolucion = ExtraeCampo(filaActual.Item("Devolucion"), False)
            ' The return reason number defaults to 0, while its name and reference come from the
            ' LEFT OUTER JOIN and stay empty when no MotivosDevolucion row matches.
            Me.NMotivoDevolucionDefecto = ExtraeCampo(filaActual.Item("NMotivoDevolucionDefecto"), 0)
            Me.NombreMotivoDevolucionDefecto = ExtraeCampo(filaActual.Item("NombreMotivoDevolucionDefecto"))
            Me.ReferenciaMotivoDevolucionDefecto = ExtraeCampo(filaActual.Item("ReferenciaMotivoDevolucionDefecto"))
            Me.ObservacionesEnvio = ExtraeCampo(filaActual.Item("ObservacionesEnvio"))
            ' An empty calculation type falls back to SumaDescuentos from
            ' clsDatosArticulo.TiposCalculoDescuentoComercial.
            Me.TipoCalculoDescuentoComercial = ExtraeCampo(filaActual.Item("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos)
            ' GenerarCadenaDireccion is called only after the contact and address fields above
            ' have been filled from this row.
            Me.DatosImpresionCliente = GenerarCadenaDireccion()
            Me.ImprimirObservaciones = ExtraeCampo(filaActual.Item("ImprimirObservaciones"), True)
            Me.CopiarObservacionesALaFactura = ExtraeCampo(filaActual.Item("CopiarObservacionesALaFactura"), True)
            ' The bank account number and its parts (name, IBAN, entity, branch, check digits,
            ' account) are copied as stored on the note.
            Me.NCuentaBancaria = ExtraeCampo(filaActual.Item("NCuenta"), "")
            Me.NombreCuentaBancaria = ExtraeCampo(filaActual.Item("NombreCuenta"))
            Me.IBANCuentaBancaria = ExtraeCampo(filaActual.Item("IBANCuenta"))
            Me.EntidadCuentaBancaria = ExtraeCampo(filaActual.Item("EntidadCuenta"))
            Me.OficinaCuentaBancaria = ExtraeCampo(filaActual.Item("OficinaCuenta"))
            Me.DCCuentaBancaria = ExtraeCampo(filaActual.Item("DCCuenta"))
            Me.CuentaCuentaBancaria = ExtraeCampo(filaActual.Item("CuentaCuenta"))

            ' These settings record whether, and how, a copy goes to the customer and to the sales
            ' rep, with the customer's email and fax for sending.
            Me.EnviarCopiaCliente = ExtraeCampo(filaActual.Item("EnviarCopiaCliente"), False)
            Me.TipoEnvioCopiaCliente = ExtraeCampo(filaActual.Item("TipoEnvioCopiaCliente"), 0)
            Me.EmailEnvioCliente = ExtraeCampo(filaActual.Item("EmailEnvioCliente"))
            Me.FaxEnvioCliente = ExtraeCampo(filaActual.Item("FaxEnvioCliente"))
            Me.EnviarCopiaRepresentante = ExtraeCampo(filaActual.Item("EnviarCopiaRepresentante"), False)


            'Cargamos los datos de los vencimientos
            ConsultaSQL("SELECT ISNULL(Numero,0) AS Numero,ISNULL(Fecha,'01/01/00') AS  Fecha," & _
                            "ISNULL(Total,0) as Total,ISNULL(Clase," & _
                                3 & ") as NClase,ISNULL(TotalDivisa,0) as TotalDivisa " & _
                             "FROM VencimientosAlbaranes " & _
                             "WHERE NAlbaran='" & CodigoAlbaranSQL & "' " & _
                             "ORDER BY Numero", dtVencimientos)

            ' The due-date query already replaces nulls in SQL (Numero 0, Total 0, TotalDivisa 0,
            ' Clase 3), so the CInt, CDate and CDec conversions below do not meet DBNull.
            ' filaActual is reused here as the loop variable, since the header row is no longer
            ' needed.
            For Each filaActual In dtVencimientos.Rows
                ' Each row is copied into the object's own typed table. The class name comes from
                ' NombreClaseVencimiento for the same NClase that is also stored as a number, and
                ' the last column is left empty.
                Me.dtVencimientos.AddVencimientosRow(CInt(filaActual.Item("Numero")), CDate(filaActual.Item("Fecha")), CDec(filaActual.Item("Total")), NombreClaseVencimiento(filaActual.Item("NClase")), CInt(filaActual.Item("NClase")), CDec(filaActual("TotalDivisa")), "")
            Next
            ' Compute sums the Total column of the rows just added, for example 100.50 and 49.50
            ' give 150; with no due dates the sum is DBNull and ExtraeCampo yields 0.
            Me.TotalVencimientos = ExtraeCampo(Me.dtVencimientos.Compute("SUM(Total)", ""), 0)

            'Cargamos los datos de los diferentes tipos de Iva
            ConsultaSQL("SELECT ISNULL(IvaAlbaran.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva,ISNULL(IvaAlbaran.BaseImponible,0) AS BaseImponible,ISNULL(IvaAlbaran.CuotaIva,0) as CuotaIva,ISNULL(IvaAlbaran.CuotaRecargo,0) as CuotaRecargo,ISNULL(IvaAlbaran.Total,0) as Total " & _
                         "FROM IvaAlbaran LEFT OUTER JOIN TiposIva ON IvaAlbaran.TipoIva=TiposIva.NIva " & _
                         "WHERE IvaAlbaran.NAlbaran='" & CodigoAlbaranSQL & "'", dtIva)
            'Cargamos las lineas
            ConsultaSQL("SELECT ISNULL(DetalleAlbaran.NConcepto,0) as NConcepto,ISNULL(DetalleAlbaran.NArticulo,0) as NArticulo,ISNULL(DetalleAlbaran.Referencia,'') as Referencia,ISNULL(DetalleAlbaran.CodBarras,'') as CodBarras,ISNULL(DetalleAlbaran.CodBarras2,'') as CodBarras2,ISNULL(DetalleAlbaran.ReferenciaCliente,'') as ReferenciaCliente,ISNULL(DetalleAlbaran.CodBarrasCliente,'') as CodBarrasCliente,ISNULL(DetalleAlbaran.ReferenciaProveedor,'') as ReferenciaProveedor,ISNULL(DetalleAlbaran.CodBarrasProveedor,'') as CodBarrasProveedor,ISNULL(DetalleAlbaran.Concepto,'') as Concepto,ISNULL(DetalleAlbaran.Color,'') as Color,ISNULL(DetalleAlbaran.Talla,'') as Talla,ISNULL(DetalleAlbaran.Cantidad,0) as Cantidad,ISNULL(DetalleAlbaran.NMedida,'') as NMedida,ISNULL(DetalleAlbaran.CantidadMedida,1) as CantidadMedida,ISNULL(DetalleAlbaran.Precio,0) as Precio,ISNULL(DetalleAlbaran.Dto,0) as Dto,ISNULL(DetalleAlbaran.Dto2,0) as Dto2,ISNULL(DetalleAlbaran.Importe,0) as Importe,ISNULL(DetalleAlbaran.ImporteConDto1,0) as ImporteConDto1,ISNULL(DetalleAlbaran.TipoIva,'') as NTipoIva,ISNULL(TiposIva.Nombre,'') as NombreTipoIva," & _
                         "ISNULL(DetalleAlbaran.NPedido,'') as NPedido,ISNULL(DetalleAlbaran.PorcComision,0) as PorcentajeComision,ISNULL(DetalleAlbaran.ValorComision,0) as ValorComision," & _
                         " ISNULL(DetalleAlbaran.NMotivoDevolucion,0) as NMotivoDevolucion,ISNULL(MotivosDevolucion.Referencia,'') as ReferenciaMotivoDevolucion,ISNULL(MotivosDevolucion.Nombre,'') as NombreMotivoDevolucion," & _
                         "ISNULL(DetalleAlbaran.Coste,0) as Coste, ISNULL(DetalleAlbaran.PrecioTarifa,0) as PrecioTarifa,ISNULL(DetalleAlbaran.PrecioOfertaTarifa,0) as PrecioOfertaTarifa,ISNULL(DetalleAlbaran.OfertaActivaTarifa,'0') as OfertaActivaTarifa," & _
                         "ISNULL(DetalleAlbaran.NLote,'') as NLote " & _
                         "FROM DetalleAlbaran LEFT OUTER JOIN TiposIva ON DetalleAlbaran.TipoIva=TiposIva.NIva" & _
                                " LEFT OUTER JOIN MotivosDevolucion ON DetalleAlbaran.NMotivoDevolucion=MotivosDevolucion.NMotivo" & _
                            " WHERE NAlbaran='" & CodigoAlbaranSQL & "' ORDER BY NConcepto", dtDetalleAlbaran)
            'Cargamos las ubicaciones
            ConsultaSQL("SELECT ISNULL(DetalleAlbaranUbicaciones.NConcepto,0) as NConcepto,ISNULL(DetalleAlbaranUbicaciones.Indice,0) as Indice,ISNULL(DetalleAlbaranUbicaciones.NAlmacen,'') as NAlmacen,ISNULL(Almacenes.Nombre,'') as NombreAlmacen,ISNULL(DetalleAlbaranUbicaciones.NPasillo,1) as NPasillo,ISNULL(DetalleAlbaranUbicaciones.Hilera,1) as Hilera,ISNULL(DetalleAlbaranUbicaciones.Altura,0) as Altura,ISNULL(DetalleAlbaranUbicaciones.Cantidad,0) as Cantidad, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo " & _
                         "FROM DetalleAlbaranUbicaciones LEFT OUTER JOIN Almacenes ON DetalleAlbaranUbicaciones.NAlmacen = Almacenes.NAlmacen" & _
                         " LEFT OUTER JOIN Alturas ON DetalleAlbaranUbicaciones.NAlmacen=Alturas.NAlmacen AND DetalleAlbaranUbicaciones.NPasillo=Alturas.NPasillo AND DetalleAlbaranUbicaciones.Hilera=Alturas.Hilera AND DetalleAlbaranUbicaciones.Altura=Alturas.Altura " & _
                         "WHERE DetalleAlbaranUbicaciones.NAlbaran='" & CodigoAlbaranSQL & "' ORDER BY DetalleAlbaranUbicaciones.NConcepto,DetalleAlbaranUbicaciones.Indice", dtDetalleUbicaciones)

            'Cargamos los bultos
            ConsultaSQL("SELECT ISNULL(DetalleAlbaranBultos.NBulto,0) as NBulto,ISNULL(DetalleAlbaranBultos.NTipoBulto,0) as NTipoBulto,ISNULL(TiposBultosSalidas.Referencia,'') AS ReferenciaTipoBulto,ISNULL(TiposBultosSalidas.Nombre,'') AS NombreTipoBulto,ISNULL(TiposBultosSalidas.Ancho,0) as Ancho,ISNULL(TiposBultosSalidas.Alto,0) as Alto,ISNULL(TiposBultosSalidas.Profundo,0) as Profundo, ISNULL(DetalleAlbaranBultos.Enviado,'0') as Enviado " & _
                         "FROM DetalleAlbaranBultos LEFT OUTER JOIN TiposBultosSalidas ON DetalleAlbaranBultos.NTipoBulto=TiposBultosSalidas.NTipoBulto " & _
                         "WHERE DetalleAlbaranBultos.NAlbaran='" & CodigoAlbaranSQL & "'", dtBultos)

            'Cargamos los artículos de los bultos
            ConsultaSQL("SELECT DetalleAlbaranArticulosBultos.NBulto, DetalleAlbaranArticulosBultos.NArticulo, Articulos.Referencia, Articulos.Nombre AS NombreArticulo, " & _
                        " DetalleAlbaranArticulosBultos.Talla, DetalleAlbaranArticulosBultos.Color, DetalleAlbaranArticulosBultos.Cantidad, DetalleAlbaranArticulosBultos.NMedida, DetalleAlbaranArticulosBultos.CantidadMedida " & _
                        "FROM DetalleAlbaranArticulosBultos LEFT OUTER JOIN Articulos ON DetalleAlbaranArticulosBultos.NArticulo = Articulos.NArticulo " & _
                        "WHERE DetalleAlbaranArticulosBultos.NAlbaran='" & CodigoAlbaranSQL & "' ORDER BY DetalleAlbaranArticulosBultos.NBulto", dtDetalleArticulosBultos)

            'Cargamos los datos del Historial de envios 
            ConsultaSQL("Select NAlbaran,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante " & _
                        " from HistorialEnvioAlbaranes where NAlbaran='" & CodigoAlbaranSQL & "'", dtHistorialEnvios)

            'Cargamos las tasas del albarán
            ConsultaSQL("Select NArticulo,TasasAlbaran.NTasa,Tasas.Nombre,TasasAlbaran.Precio,TasasAlbaran.NConcepto as NLinea" & _
                        " from TasasAlbaran INNER JOIN Tasas ON Tasas.NTasa=TasasAlbaran.NTasa " & _
                        " WHere NAlbaran='" & CodigoAlbaranSQL & "' ", dtTasas)

            ' CalcularImportes runs last, after the lines, VAT breakdown and taxes have all been
            ' loaded into the object's tables.
            Me.CalcularImportes()
        End If

    End Sub

#End Region


End Class
