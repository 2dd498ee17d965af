''' <summary>
''' Represents one shipment to a carrier, which groups packages taken from delivery notes, and it
''' also provides shared helpers to list, delete, print and label shipments. Constructing with a
''' code loads the header and package rows. CargarBultosPendientesEnvio adds this carrier's unsent
''' packages. ActualizarVistaDetalleAlbaranes rebuilds the per-delivery-note summary and ends by
''' calling TotalesEnvio, which derives Bultos and Volumen from the packages marked Enviar. The two
''' DataTables are the shared state: after any change to the package rows, the summary and totals
''' must be refreshed before calling Guardar, because Guardar rejects a shipment whose Bultos is
''' zero. Guardar replaces the stored shipment inside one transaction and keeps each package's
''' Enviado flag in step with it, while the label helpers either send a filled template to a label
''' printer or append a fixed-width line to a configured file.
''' </summary>
Public Class clsEnvio
    ''' <summary>
    ''' NEnvioModificando holds the code under which this shipment is currently stored, and it is
    ''' empty for a shipment not yet saved. Guardar compares it with NEnvio, deletes the stored rows
    ''' under it, and copies NEnvio into it after a successful commit.
    ''' </summary>
    Public NEnvio, NEnvioModificando As String
    Public FechaEnvio As Date
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public Archivado As Boolean
    ''' <summary>
    ''' Bultos and Volumen are derived totals that TotalesEnvio recomputes from the package rows
    ''' marked Enviar. Values set here directly are overwritten on the next refresh.
    ''' </summary>
    Public Bultos As Integer
    Public Volumen As Decimal
    Public NTransportista As String
    Public NombreTransportista As String
    ''' <summary>
    ''' Holds one row per package, keyed by NAlbaran and NBulto. Only rows whose Enviar column is
    ''' true are counted, summed, printed as part of the totals and written by Guardar.
    ''' </summary>
    Public dtDetalleEnvio As dsAplicacion.DetalleEnvioDataTable
    ''' <summary>
    ''' Holds one summary row per delivery note, giving its count and volume of included packages.
    ''' ActualizarVistaDetalleAlbaranes keeps it in step with dtDetalleEnvio.
    ''' </summary>
    Public dtVistaDetalleAlbaranes As dsAplicacion.VistaAlbaranesEnvioDataTable

    ''' <summary>
    ''' These values are stored in Transportistas.TipoEtiquetado and match the two rows built by
    ''' CargarTablaTiposEtiquetado.
    ''' </summary>
    Public Enum TiposEtiquetado
        DefinidoUsuario = 1
        Azkar = 2
    End Enum

    ''' <summary>
    ''' ImprimirEtiquetaEnvioAzkar writes this enum as a single numeric digit into the fixed-width
    ''' label line, and TiposPortesAzkar is written the same way.
    ''' </summary>
    Public Enum TiposMercanciaAzkar
        Normal = 0
        GrandesSuperficies = 1
    End Enum

    Public Enum TiposPortesAzkar
        Pagados = 0
        Debidos = 1
    End Enum

    ''' <summary>
    ''' Creates an unsaved shipment that already has a freshly assigned code and an empty
    ''' NEnvioModificando, so the first Guardar inserts it.
    ''' </summary>
    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' If no shipment has this code, the object stays exactly as New() leaves it, with a newly
    ''' generated code, rather than taking CodigoEnvio.
    ''' </summary>
    Public Sub New(ByVal CodigoEnvio As String)
        InicializarVariables()

        Dim dt As New DataTable
        Dim dtConsulta As New DataTable
        Dim dtDatosAlbaran As DataTable
        Dim Poblacion, Provincia, Pais, CPostal As String

        ' The outer joins keep the shipment even when its operator or carrier row is missing, in
        ' which case the corresponding name comes back empty.
        ConsultaSQL("SELECT Operarios.Nombre As Operario, Transportistas.Nombre AS Transportista, Envios.* FROM Envios LEFT OUTER JOIN Operarios ON Envios.NOperario=Operarios.NOperario LEFT OUTER JOIN Transportistas ON Envios.NTransportista=Transportistas.NTransportista WHERE Envios.NEnvio='" & SqlStr(CodigoEnvio) & "'", dtConsulta)

        If dtConsulta.Rows.Count > 0 Then
            With dtConsulta.Rows(0)
                NEnvio = ExtraeCampo(.Item("NEnvio"))
                NEnvioModificando = ExtraeCampo(.Item("NEnvio"))
                ' A null date falls back to today's date.
                FechaEnvio = ExtraeCampo(.Item("FechaEnvio"), Now.Date)
                Observaciones = ExtraeCampo(.Item("Observaciones"))
                ' This normalises the stored value to a strict Boolean, so a null value becomes
                ' False.
                Archivado = IIf(ExtraeCampo(.Item("Archivado"), False) = True, True, False)
                NOperario = ExtraeCampo(.Item("NOperario"))
                NombreOperario = ExtraeCampo(.Item("Operario"))
                NTransportista = ExtraeCampo(.Item("NTransportista"))
                NombreTransportista = ExtraeCampo(.Item("Transportista"))
            End With

            ' The inner join to Albaranes drops package rows whose delivery note no longer exists.
            ' Volumen is computed in SQL as Ancho × Alto × Profundo with nulls treated as zero.
            ' For example, 40, 30 and 20 give 24000, while a package type missing any one
            ' dimension gives 0.
            ConsultaSQL("SELECT Albaranes.NCliente,Clientes.Nombre as NombreCliente,Clientes.Telefono,Clientes.CPostal,Poblaciones.Nombre AS Poblacion, Paises.Nombre AS Pais, Provincias.Nombre As Provincia,Albaranes.DireccionEntrega,Albaranes.ObservacionesEnvio,DetalleAlbaranBultos.NTipoBulto,TiposBultosSalidas.Referencia AS ReferenciaTipoBulto,TiposBultosSalidas.Nombre AS NombreTipoBulto,TiposBultosSalidas.Ancho,TiposBultosSalidas.Alto,TiposBultosSalidas.Profundo,(ISNULL(TiposBultosSalidas.Ancho,0) * ISNULL(TiposBultosSalidas.Alto,0) * ISNULL(TiposBultosSalidas.Profundo,0)) as Volumen,DetalleEnvio.* FROM DetalleEnvio INNER JOIN Albaranes ON DetalleEnvio.NAlbaran=Albaranes.NAlbaran LEFT OUTER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente LEFT OUTER JOIN DetalleAlbaranBultos ON DetalleEnvio.NAlbaran=DetalleAlbaranBultos.NAlbaran AND DetalleEnvio.NBulto=DetalleAlbaranBultos.NBulto LEFT OUTER JOIN TiposBultosSalidas ON DetalleAlbaranBultos.NTipoBulto=TiposBultosSalidas.NTipoBulto LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN Paises ON Poblaciones.NPais = Paises.Codigo LEFT OUTER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND Poblaciones.NPais = Provincias.NPais WHERE DetalleEnvio.NEnvio='" & SqlStr(CodigoEnvio) & "'", dt)

            If dt.Rows.Count > 0 Then
                For Each RowDetalleEnvio As DataRow In dt.Rows
                    ' A new table is created on each pass so that the previous package's address
                    ' lookup cannot leak into this one.
                    dtDatosAlbaran = New DataTable
                    ' The delivery address text is matched exactly against the customer's
                    ' registered delivery addresses. When it matches, that address's town,
                    ' province, country and postcode replace the customer's main location.
                    ConsultaSQL("Select Poblaciones.Nombre AS Poblacion ,Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia FROM Poblaciones INNER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo INNER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND  Poblaciones.NPais = Provincias.NPais INNER JOIN  DireccionesEntregaCliente ON Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion Where DireccionesEntregaCliente.Direccion='" & SqlStr(ExtraeCampo(RowDetalleEnvio.Item("DireccionEntrega"))) & "' and DireccionesEntregaCliente.NCliente='" & SqlStr(ExtraeCampo(RowDetalleEnvio.Item("NCliente"))) & "'", dtDatosAlbaran)
                    If dtDatosAlbaran.Rows.Count > 0 Then
                        Poblacion = ExtraeCampo(dtDatosAlbaran.Rows(0).Item("Poblacion"))
                        Provincia = ExtraeCampo(dtDatosAlbaran.Rows(0).Item("Provincia"))
                        Pais = ExtraeCampo(dtDatosAlbaran.Rows(0).Item("Pais"))
                        CPostal = ExtraeCampo(dtDatosAlbaran.Rows(0).Item("CPostal"))
                    Else
                        Poblacion = ExtraeCampo(RowDetalleEnvio.Item("Poblacion"))
                        Provincia = ExtraeCampo(RowDetalleEnvio.Item("Provincia"))
                        Pais = ExtraeCampo(RowDetalleEnvio.Item("Pais"))
                        CPostal = ExtraeCampo(RowDetalleEnvio.Item("CPostal"))
                    End If
                    ' The trailing True marks every package already stored in the shipment as
                    ' included.
                    dtDetalleEnvio.AddDetalleEnvioRow(ExtraeCampo(RowDetalleEnvio.Item("NAlbaran")), ExtraeCampo(RowDetalleEnvio.Item("NCliente")), ExtraeCampo(RowDetalleEnvio.Item("NombreCliente")), ExtraeCampo(RowDetalleEnvio.Item("DireccionEntrega")), Poblacion, Provincia, Pais, CPostal, ExtraeCampo(RowDetalleEnvio.Item("Telefono")), ExtraeCampo(RowDetalleEnvio.Item("ObservacionesEnvio")), ExtraeCampo(RowDetalleEnvio.Item("NBulto"), 0), ExtraeCampo(RowDetalleEnvio.Item("NTipoBulto"), 0), ExtraeCampo(RowDetalleEnvio.Item("ReferenciaTipoBulto")), ExtraeCampo(RowDetalleEnvio.Item("NombreTipoBulto")), ExtraeCampo(RowDetalleEnvio.Item("Alto"), 0), ExtraeCampo(RowDetalleEnvio.Item("Ancho"), 0), ExtraeCampo(RowDetalleEnvio.Item("Profundo"), 0), ExtraeCampo(RowDetalleEnvio.Item("Volumen"), 0), True)
                Next
            End If

            ' ActualizarVistaDetalleAlbaranes already finishes by calling TotalesEnvio, so the
            ' next call repeats the same computation.
            ActualizarVistaDetalleAlbaranes()
            TotalesEnvio()

        End If
    End Sub

    Public Sub TotalesEnvio()
        ' The filter "Enviar" restricts the aggregate to rows whose Boolean column is true. When
        ' no row qualifies, Compute returns a null value, which ExtraeCampo turns into 0.
        Bultos = ExtraeCampo(dtDetalleEnvio.Compute("COUNT(NBulto)", "Enviar"), 0)
        Volumen = ExtraeCampo(dtDetalleEnvio.Compute("SUM(Volumen)", "Enviar"), 0)
    End Sub

    Private Sub InicializarVariables()
        ' This line queries the database for the next free code, and it does so even when the
        ' constructor is about to load an existing shipment.
        NEnvio = AsignarCodigo(Now)
        NEnvioModificando = ""
        FechaEnvio = Now
        Observaciones = ""
        ' A new shipment starts assigned to the current operator.
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Archivado = False
        Bultos = 0
        NTransportista = ""
        NombreTransportista = ""
        dtDetalleEnvio = New dsAplicacion.DetalleEnvioDataTable
        dtVistaDetalleAlbaranes = New dsAplicacion.VistaAlbaranesEnvioDataTable
    End Sub

    ''' <summary>
    ''' Returns False with a message in MensajeError when validation fails or any statement fails.
    ''' It returns True only after the commit.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim dt As New DataTable
        Dim dtDetalleTemp As DataTable
        Dim Transaccion As SqlClient.SqlTransaction
        Dim Cadena As String

        ' This check also runs for a new shipment, because its NEnvioModificando is empty. If
        ' another shipment saved in the meantime has taken the pre-assigned code, a new code is
        ' drawn from the year of FechaEnvio.
        If NEnvioModificando <> NEnvio Then
            'Si estamos modificando habrá cambiado el número, y puede ser que el nuevo número lo tenga otro envío, si es así hay que cambiarlo
            dt = New DataTable
            ConsultaSQL("SELECT NEnvio FROM Envios WHERE NEnvio='" & SqlStr(NEnvio) & "'", dt)
            If dt.Rows.Count > 0 Then
                NEnvio = AsignarCodigo(FechaEnvio)
            End If
        End If

        ' Bultos is only as current as the last TotalesEnvio call, so callers must refresh the
        ' totals after editing the Enviar flags.
        If Bultos <= 0 Then
            MensajeError = "No se puede guardar un envío sin bultos."
            Return False
        End If

        dt = New DataTable
        ' The operator is always reset to the current operator. The operator loaded with the
        ' shipment is not kept.
        ConsultaSQLPrincipal("Select * from Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", dt)
        If dt.Rows.Count > 0 Then
            NOperario = NOperarioActual
        Else
            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return False
        End If

        dt = New DataTable
        ' Buscamos si el transportista de la ficha existe en la base de datos principal
        ConsultaSQLPrincipal("Select * from Transportistas where NTransportista='" & SqlStr(NTransportista) & "'", dt)
        If dt.Rows.Count <= 0 Then
            MensajeError = "Debe indicar un transportista válido para poder guardar."
            Return False
        End If

        ' The stored package list is read before the transaction starts, so that every package
        ' that was part of the old shipment can have its flag reset.
        dtDetalleTemp = New DataTable
        If NEnvioModificando <> "" Then
            ConsultaSQL("SELECT * FROM DetalleEnvio WHERE NEnvio='" & SqlStr(NEnvioModificando) & "'", dtDetalleTemp)
        End If

        ' The shared connection is opened here and closed on both the success path and the failure
        ' path below.
        Conexion.Open()
        Cadena = ""
        IniciaTransaccion(Conexion, Transaccion)

        ' Every previously shipped package is first marked as not sent. Packages that stay in the
        ' shipment are marked as sent again in the insert loop below, and packages that were
        ' removed become pending again.
        If dtDetalleTemp.Rows.Count > 0 Then
            For Each RowDetalleTemp As DataRow In dtDetalleTemp.Rows
                Cadena = EjecutaSQLTransaccion("UPDATE DetalleAlbaranBultos SET Enviado='0' WHERE NAlbaran='" & SqlStr(ExtraeCampo(RowDetalleTemp.Item("NAlbaran"))) & "' AND NBulto='" & ExtraeCampo(RowDetalleTemp.Item("NBulto"), 0) & "'", Transaccion)
            Next
        End If

        'Borramos el envío antiguo
        Cadena = EjecutaSQLTransaccion("DELETE FROM Envios WHERE NEnvio='" & SqlStr(NEnvioModificando) & "'", Transaccion)
        ' For a shipment that has never been saved, NEnvioModificando is empty, so both deletes
        ' match no rows.
        If Cadena = "" Then
            Cadena = EjecutaSQLTransaccion("DELETE FROM DetalleEnvio WHERE NEnvio='" & SqlStr(NEnvioModificando) & "'", Transaccion)
        End If

        ' The header is rewritten in full under the current NEnvio, with Archivado written as
        ' 'False'.
        If Cadena = "" Then
            'Insertamos el nuevo envío
            Cadena = EjecutaSQLTransaccion("INSERT INTO Envios(NEnvio,NTransportista,NOperario,FechaEnvio,Observaciones,Archivado) VALUES ('" & SqlStr(NEnvio) & "','" & SqlStr(NTransportista) & "','" & SqlStr(NOperario) & "','" & SqlFecha(FechaEnvio) & "','" & SqlStr(Observaciones) & "','False')", Transaccion)
        End If

        ' Only packages marked Enviar are inserted. Each statement runs only while no earlier one
        ' has failed, and the loop stops at the first error.
        For Each Fila As dsAplicacion.DetalleEnvioRow In dtDetalleEnvio.Rows
            If Fila.Enviar = True Then
                If Cadena = "" Then
                    'Insertamos el detalle del envío
                    Cadena = EjecutaSQLTransaccion("INSERT INTO DetalleEnvio (NEnvio,NAlbaran,NBulto) VALUES ('" & SqlStr(NEnvio) & "','" & SqlStr(Fila.NAlbaran) & "','" & Fila.NBulto & "')", Transaccion)
                End If

                If Cadena = "" Then
                    Cadena = EjecutaSQLTransaccion("UPDATE DetalleAlbaranBultos SET Enviado='1' WHERE NAlbaran='" & SqlStr(Fila.NAlbaran) & "' AND NBulto='" & Fila.NBulto & "'", Transaccion)
                End If

            End If

            If Cadena <> "" Then Exit For
        Next

        ' On failure the connection is closed with the transaction left uncommitted, and SqlClient
        ' discards uncommitted work on close. This is why the message states that nothing was
        ' changed.
        If Cadena = "" Then
            Transaccion.Commit()
            Conexion.Close()
        Else
            Conexion.Close()
            MensajeError = "Error creando el albarán. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & Cadena
            Return False
        End If


        ' Recording the saved code makes the next Guardar treat this object as an edit of the
        ' shipment just stored.
        If Cadena = "" Then
            NEnvioModificando = NEnvio
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Rebuilds the per-delivery-note summary from dtDetalleEnvio. Existing summary rows are
    ''' updated in place rather than recreated, so any grid bound to the table keeps its rows. A
    ''' delivery note whose packages are all excluded stays in the summary with 0 packages and
    ''' volume 0.
    ''' </summary>
    Public Sub ActualizarVistaDetalleAlbaranes()
        Dim Dv As DataView
        Dim dt As DataTable
        Dim DvVista As DataView
        Dim Cantidad As Integer
        Dim Volumen As Decimal
        Dim NAlbaran As String

        ' AcceptChanges physically removes package rows that are in the Deleted state, so they do
        ' not appear in the distinct projection that follows.
        dtDetalleEnvio.AcceptChanges()
        ' The distinct projection yields one row per delivery note, provided that all of its
        ' packages carry the same customer and address values.
        dt = New DataView(dtDetalleEnvio, "", "NAlbaran", DataViewRowState.CurrentRows).ToTable(True, "NAlbaran", "NCliente", "NombreCliente", "Direccion", "Poblacion", "Provincia", "Pais", "CPostal", "Telefono", "Observaciones")
        Dv = New DataView(dt)

        If dt.Rows.Count > 0 Then
            ' Select() returns a snapshot array, so rows can be marked deleted while the loop
            ' runs. Summary rows whose delivery note has no packages left are removed.
            For Each Fila As dsAplicacion.VistaAlbaranesEnvioRow In dtVistaDetalleAlbaranes.Select()
                Dv.RowFilter = "NAlbaran='" & Fila.NAlbaran & "'"
                If Dv.Count <= 0 Then
                    Fila.Delete()
                End If
            Next

            ' This removes the deleted summary rows before a DataView is built over the table.
            dtVistaDetalleAlbaranes.AcceptChanges()

            DvVista = New DataView(dtVistaDetalleAlbaranes)

            For Each Fila As DataRow In dt.Rows
                NAlbaran = ExtraeCampo(Fila.Item("NAlbaran"))
                DvVista.RowFilter = "NAlbaran='" & NAlbaran & "'"
                ' Both aggregates count only included packages of this delivery note. For example,
                ' included packages of 0.02 and 0.03 plus one excluded package give Volumen 0.05
                ' and Cantidad 2.
                Volumen = ExtraeCampo(dtDetalleEnvio.Compute("SUM(Volumen)", "NAlbaran='" & NAlbaran & "' AND Enviar"), 0)
                Cantidad = ExtraeCampo(dtDetalleEnvio.Compute("COUNT(NBulto)", "NAlbaran='" & NAlbaran & "' AND Enviar"), 0)
                ' An existing summary row keeps its customer and address data, and only its count
                ' and volume are refreshed.
                If DvVista.Count > 0 Then
                    'Ya existe el albarán en el grid de resumen, por lo tanto solo actualizamos el volumen y el nº de bultos
                    DvVista(0).Item("Bultos") = Cantidad
                    DvVista(0).Item("Volumen") = Volumen
                Else
                    'No existe el albarán en el grid de resumen, por lo tanto lo agregamos
                    dtVistaDetalleAlbaranes.AddVistaAlbaranesEnvioRow(NAlbaran, ExtraeCampo(Fila.Item("NCliente")), ExtraeCampo(Fila.Item("NombreCliente")), ExtraeCampo(Fila.Item("Direccion")), ExtraeCampo(Fila.Item("Poblacion")), ExtraeCampo(Fila.Item("Provincia")), ExtraeCampo(Fila.Item("Pais")), ExtraeCampo(Fila.Item("CPostal")), ExtraeCampo(Fila.Item("Telefono")), ExtraeCampo(Fila.Item("Observaciones")), Cantidad, Volumen)
                End If
            Next

        Else
            ' When no packages remain, the whole summary is cleared.
            dtVistaDetalleAlbaranes.Rows.Clear()
        End If

        TotalesEnvio()
    End Sub

    ''' <summary>
    ''' Adds to dtDetalleEnvio every package of this carrier's delivery notes that is not yet marked
    ''' as sent, so NTransportista must be set first. A null Enviado counts as not sent.
    ''' </summary>
    Public Sub CargarBultosPendientesEnvio()
        Dim PaisEntrega As String
        Dim dt As New DataTable
        Dim DvAux As DataView
        Dim CPostalEntrega As String
        Dim PoblacionEntrega As String
        Dim ProvinciaEntrega As String

        dtDetalleEnvio.AcceptChanges()

        ConsultaSQL("SELECT Albaranes.NCliente,Clientes.Nombre as NombreCliente,Clientes.Telefono,Clientes.CPostal,Poblaciones.Nombre AS Poblacion, Paises.Nombre AS Pais, Provincias.Nombre As Provincia,Albaranes.DireccionEntrega,Albaranes.ObservacionesEnvio,DetalleAlbaranBultos.NTipoBulto,TiposBultosSalidas.Referencia AS ReferenciaTipoBulto,TiposBultosSalidas.Nombre AS NombreTipoBulto,TiposBultosSalidas.Ancho,TiposBultosSalidas.Alto,TiposBultosSalidas.Profundo,(ISNULL(TiposBultosSalidas.Ancho,0) * ISNULL(TiposBultosSalidas.Alto,0) * ISNULL(TiposBultosSalidas.Profundo,0)) as Volumen,Albaranes.NAlbaran, DetalleAlbaranBultos.NBulto FROM Albaranes LEFT OUTER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente INNER JOIN DetalleAlbaranBultos ON Albaranes.NAlbaran=DetalleAlbaranBultos.NAlbaran LEFT OUTER JOIN TiposBultosSalidas ON DetalleAlbaranBultos.NTipoBulto=TiposBultosSalidas.NTipoBulto LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN Paises ON Poblaciones.NPais = Paises.Codigo LEFT OUTER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND Poblaciones.NPais = Provincias.NPais WHERE Albaranes.NTransportista='" & SqlStr(NTransportista) & "' AND ISNULL(DetalleAlbaranBultos.Enviado,'0')='0' ORDER BY Albaranes.NAlbaran,DetalleAlbaranBultos.NBulto", dt)

        If dt.Rows.Count > 0 Then
            DvAux = New DataView(dtDetalleEnvio)
            For Each Fila As DataRow In dt.Rows
                ' A package is skipped when its delivery note and package number are already
                ' present. Repeated calls therefore add no duplicates and keep the Enviar choices
                ' already made.
                DvAux.RowFilter = "NAlbaran='" & ExtraeCampo(Fila.Item("NAlbaran")) & "' AND NBulto='" & ExtraeCampo(Fila.Item("NBulto"), 0) & "'"

                If DvAux.Count <= 0 Then
                    Dim dt2 As New DataTable

                    ' The delivery address is resolved the same way as in the constructor: a
                    ' matching registered delivery address takes precedence over the customer's
                    ' main location.
                    ConsultaSQL("Select Poblaciones.Nombre AS Poblacion ,Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia FROM Poblaciones INNER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo INNER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND  Poblaciones.NPais = Provincias.NPais INNER JOIN  DireccionesEntregaCliente ON Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion Where DireccionesEntregaCliente.Direccion='" & SqlStr(ExtraeCampo(Fila.Item("DireccionEntrega"))) & "' and DireccionesEntregaCliente.NCliente='" & SqlStr(ExtraeCampo(Fila.Item("NCliente"))) & "'", dt2)

                    If dt2.Rows.Count > 0 Then
                        PoblacionEntrega = ExtraeCampo(dt2.Rows(0).Item("Poblacion"))
                        ProvinciaEntrega = ExtraeCampo(dt2.Rows(0).Item("Provincia"))
                        PaisEntrega = ExtraeCampo(dt2.Rows(0).Item("Pais"))
                        CPostalEntrega = ExtraeCampo(dt2.Rows(0).Item("CPostal"))
                    Else
                        PoblacionEntrega = ExtraeCampo(Fila.Item("Poblacion"))
                        ProvinciaEntrega = ExtraeCampo(Fila.Item("Provincia"))
                        PaisEntrega = ExtraeCampo(Fila.Item("Pais"))
                        CPostalEntrega = ExtraeCampo(Fila.Item("CPostal"))
                    End If
                    ' Newly found packages are included by default.
                    dtDetalleEnvio.AddDetalleEnvioRow(ExtraeCampo(Fila.Item("NAlbaran")), ExtraeCampo(Fila.Item("NCliente")), ExtraeCampo(Fila.Item("NombreCliente")), ExtraeCampo(Fila.Item("DireccionEntrega")), PoblacionEntrega, ProvinciaEntrega, PaisEntrega, CPostalEntrega, ExtraeCampo(Fila.Item("Telefono")), ExtraeCampo(Fila.Item("ObservacionesEnvio")), ExtraeCampo(Fila.Item("NBulto"), 0), ExtraeCampo(Fila.Item("NTipoBulto"), 0), ExtraeCampo(Fila.Item("ReferenciaTipoBulto")), ExtraeCampo(Fila.Item("NombreTipoBulto")), ExtraeCampo(Fila.Item("Alto"), 0), ExtraeCampo(Fila.Item("Ancho"), 0), ExtraeCampo(Fila.Item("Profundo"), 0), ExtraeCampo(Fila.Item("Volumen"), 0), True)
                End If
            Next

            dtDetalleEnvio.AcceptChanges()
            ' The summary and totals are refreshed only when the query returned rows.
            ActualizarVistaDetalleAlbaranes()
        End If
    End Sub

    ''' <summary>
    ''' Codes are the two-digit year followed by a five-digit sequence. The string MAX orders
    ''' correctly because every code has the same width. For example, if the maximum is 'YY00057',
    ''' characters 3 to 7 give 57 and the result is 'YY00058'. If no code exists for the year, the
    ''' result is 'YY00001'.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Fecha As Date) As String
        Dim dt As New DataTable

        ConsultaSQL("SELECT MAX(NEnvio) as Maximo FROM Envios WHERE NEnvio LIKE '" & Fecha.ToString("yy") & "%'", dt)

        If ExtraeCampo(dt.Rows(0).Item(0)) = "" Then
            Return Fecha.ToString("yy") & "00001"
        Else
            Return Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dt.Rows(0).Item(0)), 3, 5)) + 1, "00000")
        End If

    End Function

    ''' <summary>
    ''' Filtro is inserted as raw SQL after WHERE 1=1, so it must be empty or begin with AND. The
    ''' inner join lists only shipments that have at least one package row, and Bultos is the number
    ''' of those rows.
    ''' </summary>
    Public Shared Function CargarTablaEnvios(ByVal Filtro As String) As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT Envios.NEnvio,Envios.NTransportista,Envios.NOperario,Envios.FechaEnvio, Transportistas.Nombre as Transportista,Operarios.Nombre as Operario, COUNT(Envios.NEnvio) as Bultos FROM Envios INNER JOIN DetalleEnvio ON Envios.NEnvio=DetalleEnvio.NEnvio LEFT OUTER JOIN Transportistas ON Envios.NTransportista=Transportistas.NTransportista LEFT OUTER JOIN Operarios ON Envios.NOperario=Operarios.NOperario WHERE 1=1 " & Filtro & "GROUP BY Envios.NEnvio,Envios.NTransportista,Envios.NOperario,Envios.FechaEnvio, Transportistas.Nombre,Operarios.Nombre ORDER BY Envios.NEnvio ", dt)

        Return dt
    End Function

    Public Shared Function ExisteEnvio(ByVal NEnvio As String) As Boolean
        Dim dt As New DataTable

        ConsultaSQL("SELECT NEnvio FROM Envios WHERE NEnvio='" & SqlStr(NEnvio) & "'", dt)

        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The packages are returned to pending first, so that they appear again in
    ''' CargarBultosPendientesEnvio, and then the header and detail rows are deleted.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NEnvio As String)
        Dim dt As DataTable

        dt = New DataTable
        ConsultaSQL("SELECT * FROM DetalleEnvio WHERE NEnvio='" & SqlStr(NEnvio) & "'", dt)
        For Each Fila As DataRow In dt.Rows
            EjecutaSQL("UPDATE DetalleAlbaranBultos SET Enviado='0' WHERE NAlbaran='" & SqlStr(ExtraeCampo(Fila.Item("NAlbaran"))) & "' AND NBulto='" & ExtraeCampo(Fila.Item("NBulto"), 0) & "'")
        Next

        EjecutaSQL("DELETE FROM Envios WHERE NEnvio='" & SqlStr(NEnvio) & "'")
        EjecutaSQL("DELETE FROM DetalleEnvio WHERE NEnvio='" & SqlStr(NEnvio) & "'")
    End Sub

    ''' <summary>
    ''' Loads the shipment through the constructor and passes its header, its company data, its
    ''' summary and its package tables to the report. It then previews the report, asks for a
    ''' printer, or prints directly, in that order of precedence.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NEnvio As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False)
        Dim Envio As New clsEnvio(NEnvio)
        Dim rptDocumento
        Dim Datos As New DataSetImp
        Dim ds As New DataSet
        Dim dtEnvio As New dsAplicacion.EnvioDataTable
        Dim dtCabecera As New dsAplicacion.CabeceraDataTable

        CargarDatosEmpresa(Datos)

        ' The company header row is added only when company data exists.
        If Datos.Cabecera.Rows.Count > 0 Then
            dtCabecera.AddCabeceraRow(Datos.Cabecera(0).Imagen, Datos.Cabecera(0).Texto, Datos.Cabecera(0).Pie, Datos.Cabecera(0).Nombre, Datos.Cabecera(0).Cif, Datos.Cabecera(0).Telefono, Datos.Cabecera(0).NombreComercialCliente, Datos.Cabecera(0).Direccion, Datos.Cabecera(0).CPostal, Datos.Cabecera(0).Poblacion, Datos.Cabecera(0).Provincia, Datos.Cabecera(0).Pais)
        End If

        dtEnvio.AddEnvioRow(Envio.NEnvio, Envio.FechaEnvio, Envio.NTransportista, Envio.NombreTransportista, Envio.NOperario, Envio.NombreOperario, Envio.Bultos, Envio.Volumen, Envio.Observaciones)

        ds.Tables.Add(dtCabecera)
        ds.Tables.Add(dtEnvio)
        ds.Tables.Add(Envio.dtVistaDetalleAlbaranes)
        ds.Tables.Add(Envio.dtDetalleEnvio)

        rptDocumento = New rptEnvioTransportista
        rptDocumento.SetDataSource(ds)

        If Previsualizar = True Then
            Dim dlg As New dlgImprimir
            dlg.Impresora.ReportSource = rptDocumento
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        Else
            If SolicitarImpresora = True Then
                Dim Dialogo As New PrintDialog

                Dialogo.PrinterSettings = New Printing.PrinterSettings

                ' Copies, collation and page range are taken from the printer dialog. When the
                ' dialog is cancelled, nothing is printed.
                If Dialogo.ShowDialog() = DialogResult.OK Then
                    rptDocumento.PrintOptions.PrinterName = Dialogo.PrinterSettings.PrinterName
                    rptDocumento.PrintToPrinter(Dialogo.PrinterSettings.Copies, Dialogo.PrinterSettings.Collate, Dialogo.PrinterSettings.FromPage, Dialogo.PrinterSettings.ToPage)
                End If
            Else
                rptDocumento.PrintToPrinter(1, False, 0, 0)
            End If
        End If
    End Sub

    Public Shared Function CargarTablaTransportistas() As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT NTransportista,Nombre FROM Transportistas", dt)

        Return dt
    End Function

    ''' <summary>
    ''' Reads the label template file line by line. A line starting with V binds a two-digit slot
    ''' number to one of the named parameters. Every line, after its ^Vnn placeholders are replaced
    ''' by the slot values, is sent to the label printer with accents removed and a CR appended. The
    ''' V lines themselves are sent as well.
    ''' </summary>
    Public Shared Function ImprimirEtiquetaEnvio(ByVal NombreEmpresa As String, ByVal CIFEmpresa As String, ByVal TelefonoEmpresa As String, ByVal NExpedicion As String, ByVal NombreCliente As String, ByVal Direccion As String, ByVal CPostal As String, ByVal Poblacion As String, ByVal Provincia As String, ByVal Pais As String, ByVal NumeroBulto As String, ByVal TotalBultos As String, ByVal NombreTransportista As String, ByVal DireccionEmpresa As String, ByVal CPostalEmpresa As String, ByVal PoblacionEmpresa As String, ByVal ProvinciaEmpresa As String, ByVal PaisEmpresa As String, ByVal TelefonoCliente As String) As Boolean
        Dim ds As New DataSet
        Dim dsDatosLocales As New DataSet
        Dim drItem As dsDatosLocales.ImpresoraEtiquetasRow
        Dim Datos As New clsDatosLocales
        Dim Cadena As String
        Dim MaxCodigo As Integer
        Dim Codigo As Integer
        Dim Archivo As String

        Dim Puerto As String
        Dim Texto As String

        Dim sr As System.IO.StreamReader
        Dim CodigoCampo As Integer
        ' The array has 100 entries, one for each possible two-digit slot from 00 to 99.
        Dim Datoatratar(99) As String

        ' Both the template path and the port come from the first row of the local printer
        ' settings.
        drItem = Datos.DatosLocales.ImpresoraEtiquetas(0)

        Archivo = drItem.RutaEtiquetasEnvio

        If System.IO.File.Exists(Archivo) = False Then
            MsgBox("No se encuentra la etiqueta de bulto", MsgBoxStyle.Information)
            Return False
        End If

        Puerto = drItem.Puerto

        ' Each supported port name is mapped to the digit that openport receives. Any other port
        ' name leaves openport uncalled.
        If Puerto = "LPT1" Then
            Texto = "0"
            ImpresionEtiquetas.openport(Texto)
        ElseIf Puerto = "COM1" Then
            Texto = "1"
            ImpresionEtiquetas.openport(Texto)
        ElseIf Puerto = "COM2" Then
            Texto = "2"
            ImpresionEtiquetas.openport(Texto)
        ElseIf Puerto = "COM3" Then
            Texto = "3"
            ImpresionEtiquetas.openport(Texto)
        ElseIf Puerto = "COM4" Then
            Texto = "4"
            ImpresionEtiquetas.openport(Texto)
        ElseIf Puerto = "LPT2" Then
            Texto = "5"
            ImpresionEtiquetas.openport(Texto)
        End If

        ' A result of 0 from isready means the printer is not ready. The port is closed before
        ' returning False.
        If ImpresionEtiquetas.isready() = 0 Then
            MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", MsgBoxStyle.Information)
            ImpresionEtiquetas.closeport()
            Return False
        End If

        sr = New System.IO.StreamReader(Archivo, System.Text.Encoding.Default)
        Do
            Cadena = sr.ReadLine()
            If Left(Cadena, 1) = "V" Then
                ' For example, a line such as "V05,..." yields slot 5. MaxCodigo is kept one above
                ' the highest slot seen, so the replacement loop covers every declared slot.
                CodigoCampo = Val(Mid(Cadena, 2, 2))

                If MaxCodigo < (CodigoCampo + 1) Then MaxCodigo = CodigoCampo + 1

                ' The field name is the text after the second comma and is compared
                ' case-insensitively. For "V05,A,NombreCliente", the second comma is at position
                ' 6, so the name is "NOMBRECLIENTE". A name that matches no case leaves the slot
                ' unset.
                Select Case UCase(Mid(Cadena, BuscaCaracter(Cadena, ",", 2) + 1))
                    Case "NEXPEDICION"
                        Datoatratar(CodigoCampo) = NExpedicion
                    Case "NOMBREEMPRESA"
                        Datoatratar(CodigoCampo) = NombreEmpresa
                    Case "CIFEMPRESA"
                        Datoatratar(CodigoCampo) = CIFEmpresa
                    Case "TELEFONOEMPRESA"
                        Datoatratar(CodigoCampo) = TelefonoEmpresa
                    Case "DIRECCIONEMPRESA"
                        Datoatratar(CodigoCampo) = DireccionEmpresa
                    Case "CPOSTALEMPRESA"
                        Datoatratar(CodigoCampo) = CPostalEmpresa
                    Case "POBLACIONEMPRESA"
                        Datoatratar(CodigoCampo) = PoblacionEmpresa
                    Case "PROVINCIAEMPRESA"
                        Datoatratar(CodigoCampo) = ProvinciaEmpresa
                    Case "PAISEMPRESA"
                        Datoatratar(CodigoCampo) = PaisEmpresa
                    Case "NOMBRECLIENTE"
                        Datoatratar(CodigoCampo) = NombreCliente
                    Case "DIRECCION"
                        Datoatratar(CodigoCampo) = Direccion
                    Case "CPOSTAL"
                        Datoatratar(CodigoCampo) = CPostal
                    Case "POBLACION"
                        Datoatratar(CodigoCampo) = Poblacion
                    Case "PROVINCIA"
                        Datoatratar(CodigoCampo) = Provincia
                    Case "PAIS"
                        Datoatratar(CodigoCampo) = Pais
                    Case "NUMEROBULTO"
                        Datoatratar(CodigoCampo) = NumeroBulto
                    Case "TOTALBULTOS"
                        Datoatratar(CodigoCampo) = TotalBultos
                    Case "NOMBRETRANSPORTISTA"
                        Datoatratar(CodigoCampo) = NombreTransportista
                    Case "TELEFONOCLIENTE"
                        Datoatratar(CodigoCampo) = TelefonoCliente
                End Select
            End If

            ' Only the slots declared on lines read so far are substituted, so a placeholder must
            ' come after the V line that defines it.
            For Codigo = 0 To MaxCodigo - 1
                Cadena = Replace(Cadena, "^V" & Format(Codigo, "00"), Datoatratar(Codigo))
            Next Codigo

            ' Empty lines are not sent.
            If Cadena <> "" Then
                Texto = QuitarAcentos(Cadena) & vbCr
                ImpresionEtiquetas.sendcommand(Texto)
            End If

        Loop Until sr.EndOfStream
        sr.Close()

        ImpresionEtiquetas.closeport()
        Return True

    End Function

    ''' <summary>
    ''' Returns the 1-based position of the Posicion-th occurrence of Caracter in Texto, or -1 when
    ''' there are fewer occurrences. Occurrences are counted at every starting position, so they may
    ''' overlap for strings longer than one character.
    ''' </summary>
    Private Shared Function BuscaCaracter(ByVal Texto As String, ByVal Caracter As String, Optional ByVal Posicion As Integer = 1) As Integer
        Dim Longitud As Integer
        Dim Control As Integer
        Dim Contador As Integer

        BuscaCaracter = -1

        Longitud = Len(Texto)

        For Contador = 1 To Longitud
            If Mid(Texto, Contador, Len(Caracter)) = Caracter Then
                Control += 1
                If Control = Posicion Then
                    BuscaCaracter = Contador
                    Exit For
                End If
            End If
        Next Contador
    End Function

    ''' <summary>
    ''' Añade una etiqueta de bultos al archivo de Azkar configurado, lista para ser enviada al programa de Azkar
    ''' </summary>
    Public Shared Sub ImprimirEtiquetaEnvioAzkar(ByVal NExpedicion As String, ByVal NombreCliente As String, ByVal DireccionCliente As String, ByVal CPostal As String, ByVal PoblacionCliente As String, ByVal NPaisCliente As String, ByVal TotalBultos As Integer, ByVal Kilos As Decimal, ByVal Volumen As Decimal, ByVal TipoMercancia As TiposMercanciaAzkar, ByVal ObservacionesA As String, ByVal ObservacionesB As String, ByVal ObservacionesC As String, ByVal TipoPortes As TiposPortesAzkar, ByVal ImporteReembolso As Decimal, ByVal TipoComisionReembolso As TiposPortesAzkar)
        ' Appends one fixed-width record per call. The widths are 6 for the code, 2 for the
        ' literal "01", 32 for the name, 32 for the address, 27 for the town, 5 for the postcode,
        ' 2 for the country, 3 for the package count, 5 for the kilograms, 6 for the volume, then
        ' 1, 38, 38, 50, 1, 7 and 1, for 256 characters in all. Text is truncated or padded to
        ' these widths.
        Dim sw As System.IO.StreamWriter
        Dim Linea As String
        Dim NPaisClienteTrat As String
        Dim datos As New clsDatosLocales
        Dim drEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow
        Dim Pais As String

        drEtiquetas = datos.DatosLocales.ImpresoraEtiquetas(0)

        'La longitud del volumen es de máximo 6 caracteres
        If Volumen <= 0 Then
            ' A zero or negative volume is written as 0.1, so the volume field never shows zero.
            Volumen = 0.1
        End If

        Try
            ' The True argument opens the file in append mode, so records accumulate until another
            ' program consumes the file.
            sw = New System.IO.StreamWriter(drEtiquetas.RutaAzkar, True, System.Text.Encoding.Default)
            Pais = ObtenerCodigoPaisAzkar(NPaisCliente)
            ' The record starts with the last six characters of NExpedicion, left-padded with
            ' zeros. For example, "12345678" becomes "345678" and "42" becomes "000042".
            NPaisClienteTrat = Right(NExpedicion, 6)
            ' A volume of 100 or more is replaced by the literal "99,999" to keep six characters.
            ' The cash-on-delivery amount is written in cents, and only the last seven digits are
            ' kept; for example, 12.5 becomes "0001250".
            Linea = NPaisClienteTrat.PadLeft(6, "0") & "01" & Mid(NombreCliente, 1, 32).PadRight(32, " ") & Mid(DireccionCliente, 1, 32).PadRight(32, " ") & Mid(PoblacionCliente, 1, 27).PadRight(27, " ") & TextoNumerico(Mid(CPostal, 1, 5), "0").PadLeft(5, "0"c) & Mid(Pais, 1, 2).PadLeft(2, "0") & CStr(TotalBultos).PadLeft(3, "0") & Kilos.ToString("00000") & IIf(Volumen < 100, Volumen.ToString("00.000"), "99,999") & CStr(TipoMercancia) & Mid(ObservacionesA, 1, 38).PadRight(38, " ") & Mid(ObservacionesB, 1, 38).PadRight(38, " ") & Mid(ObservacionesC, 1, 50).PadRight(50, " ") & CStr(TipoPortes) & Right(Format(ImporteReembolso * 100, "0000000"), 7) & CStr(TipoComisionReembolso)
            sw.WriteLine(Linea)
            sw.Close()
        Catch ex As Exception
            ' Failures are reported in a message box and are not rethrown, so callers cannot tell
            ' whether the line was written.
            MsgBox("Error generando etiqueta del albarán " & NExpedicion & ":" & vbCrLf & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The row values 1 and 2 match the members of TiposEtiquetado.
    ''' </summary>
    Public Shared Function CargarTablaTiposEtiquetado() As dsAplicacion.TiposEtiquetadoTransportistasDataTable
        Dim dt As New dsAplicacion.TiposEtiquetadoTransportistasDataTable

        dt.AddTiposEtiquetadoTransportistasRow(1, "Definido por el usuario")
        dt.AddTiposEtiquetadoTransportistasRow(2, "Azkar")

        Return dt
    End Function

    ''' <summary>
    ''' A carrier that does not exist, or a null TipoEtiquetado, falls back to DefinidoUsuario.
    ''' </summary>
    Public Shared Function TipoEtiquetadoTransportista(ByVal NTransportista As String) As TiposEtiquetado
        Dim dt As New DataTable

        ConsultaSQL("SELECT TipoEtiquetado FROM Transportistas WHERE NTransportista='" & SqlStr(NTransportista) & "'", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("TipoEtiquetado"), TiposEtiquetado.DefinidoUsuario)
        Else
            Return TiposEtiquetado.DefinidoUsuario
        End If
    End Function

    ''' <summary>
    ''' Filtro is appended as raw SQL and must begin with AND. The outer join lists every country,
    ''' and countries without a mapping get a null Codigo.
    ''' </summary>
    Public Shared Function CargarTablaCodigosPaisAzkar(Optional ByVal Filtro As String = "") As DataTable
        Dim dt As New DataTable

        ConsultaSQL("SELECT Paises.Codigo as NPais,Paises.Nombre,CodigosPaisAzkar.Codigo FROM Paises LEFT OUTER JOIN CodigosPaisAzkar ON Paises.Codigo=CodigosPaisAzkar.NPais WHERE 1=1 " & Filtro, dt)

        Return dt
    End Function

    ''' <summary>
    ''' Clears all mappings and then rewrites them from dt, which must have NPais and Codigo
    ''' columns. Rows with an empty code are still inserted.
    ''' </summary>
    Public Shared Sub GuardarTablaCodigosPaisAzkar(ByVal dt As DataTable)
        EjecutaSQL("DELETE FROM CodigosPaisAzkar")
        For Each Fila As DataRow In dt.Rows
            EjecutaSQL("INSERT INTO CodigosPaisAzkar(NPais,Codigo) VALUES('" & SqlStr(ExtraeCampo(Fila.Item("NPais"))) & "','" & SqlStr(ExtraeCampo(Fila.Item("Codigo"))) & "')")
        Next
    End Sub

    ''' <summary>
    ''' Returns "00" when the country has no mapping or its code is null, and this value is what
    ''' goes into the two-character country field of the label line.
    ''' </summary>
    Public Shared Function ObtenerCodigoPaisAzkar(ByVal NPais) As String
        Dim dt As DataTable

        dt = CargarTablaCodigosPaisAzkar(" AND Paises.Codigo='" & SqlStr(NPais) & "'")
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("Codigo"), "00")
        Else
            Return "00"
        End If
    End Function

End Class
