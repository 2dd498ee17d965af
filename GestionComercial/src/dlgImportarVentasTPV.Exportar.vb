' Converts one day's point-of-sale tickets into delivery notes (albaranes) in the main database.
' Exportar reads the day's ticket headers for the chosen series, year and terminal from the TPV
' database, and drops any ticket number already recorded in TICKETS. For each remaining ticket it
' writes a concept line, one DetalleAlbaran line per ticket line, stock deductions with their
' location rows, then the Albaranes header, IvaAlbaran, VencimientosAlbaranes and a TICKETS row.
' The lookups and checks run first; every insert then goes through one SqlCommand bound to a
' single SqlTransaction, which is committed after the last ticket and rolled back on any
' exception. Only the first note number comes from AsignarCodigoAlbaran; each later one is derived
' from the previous number.
Imports System.Data.SqlClient
Imports GestionComercial.clsDatosArticulo

Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TipoImp selects the payment filter of the ticket query. 0 applies no payment condition. 1
    ''' keeps tickets whose joined Movimientos.Pago is 1 or has no row. 2 keeps only Pago=2.
    ''' </summary>
    Private Sub Exportar(ByVal TipoImp As Integer)
        Dim sSQL As String
        ' ds is reused in turn for the Terminal code, the already-imported ticket numbers and
        ' finally the ticket headers that drive the main loop. ds1 is refilled with the lines of
        ' each ticket.
        Dim ds As DataSet = New DataSet
        Dim ds1 As DataSet = New DataSet
        Dim dsTT As DataSet
        Dim dr As DataRow

        '' 0 Todos - 1 Contado - 2 Tarjeta.
        GuardarRegistro()
        ' Both calls run before any validation, so they have already run when the method exits
        ' early for a missing VAT type or customer.
        GuardarRegistroSQL()

        ''Cargamos los datos Iniciales.

        Dim CodigoPostal As String
        Dim Poblacion As String
        Dim Direccion As String

        'Otros campos
        Dim LineasDetalleAlbaran As Integer = 0
        Dim NAlbaran As String
        Dim cSQL As String
        Dim El_Ticket As String
        Dim FechaHora As String
        Dim CodPais As String
        Dim RazonSocial, NombreFiscal, DireccionEnvio, CPostal, Provincia, Pais, EMail, Fax, Telefono, CIF As String
        Dim CIFTicket, NombreTicket, PoblacionTicket, ProvinciaTicket, PaisTicket As String
        Dim TotalBI As Double
        Dim Ubicacion As String
        Dim AlmacenV, Pasillo, Hilera, Altura As String

        '' Codigo del TPV.
        Dim CodTPV As String
        ' The terminal code is matched against characters 4-5 of NTicket, so it must be exactly
        ' two characters. "01" is used when Terminal has no rows.
        sSQL = "SELECT Codigo FROM Terminal"
        ConsultaSQLTPV(sSQL, ds)
        If ds.Tables(0).Rows.Count > 0 Then
            CodTPV = ExtraeCampo(ds.Tables(0).Rows(0).Item("Codigo"), "01", "dd/MM/yy")
        Else
            CodTPV = "01"
        End If

        ''' Comprobacion de que los numeros de ticket no esten en la BD.
        ConsultaSQL("SELECT NUMERO FROM TICKETS WHERE Fecha='" & dtFecha.Text & "' AND SERIE='" & Replace(cmbSerie.Text, "'", "''") & "'", ds)
        Dim bu As Integer
        Dim ben As Object
        Dim TagFiltro As String
        ben = ""
        TagFiltro = ""
        For Each dr In ds.Tables(0).Rows
            ' Each stored NUMERO is padded back to six digits to compare with RIGHT(NTicket,6).
            ' For example, 123 becomes '000123'.
            bu = ExtraeCampo(dr(0), 0, "dd/MM/yy")
            ben = ben & "'" & CStr(bu).PadLeft(6, "0"c) & "',"
        Next
        ' The trailing comma of the list is cut off by Mid. With no rows, TagFiltro stays empty,
        ' so the query never gets an empty NOT IN (), which SQL Server rejects.
        If ds.Tables(0).Rows.Count > 0 Then
            TagFiltro = " and  RIGHT(NTicket,6) not in (" & Mid(ben, 1, ben.Length - 1) & ")"
        Else
            TagFiltro = ""
        End If

        ' All three queries keep the same layout of NTicket: character 1 is the series, 2-3 the
        ' two-digit year of dtFecha, 4-5 the terminal code. Fecha_Hora is bounded by the whole
        ' day, written with the current culture's short date format, so the server must read dates
        ' in that same order.
        Select Case TipoImp
            Case 0
                ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal, " & _
                   " Clientes.Poblacion,Clientes.Provincia,Clientes.Pais,Movimientos.Pago  AS FormaPago " & _
                   "FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente= " & _
                   " Clientes.NCliente LEFT OUTER JOIN Movimientos ON Movimientos.Ticket=CabTicket.NTicket " & _
                   "  WHERE " & _
                   " (SUBSTRING(NTicket, 1, 1)  ='" & Replace(Me.cmbSerie.Text, "'", "''") & "') " & TagFiltro & " and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "')" & _
                   " AND (SUBSTRING(NTicket, 4, 2) = '" & Replace(CodTPV, "'", "''") & "') " & _
                   " AND Fecha_Hora between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & "  23:59:59' " & _
                   "ORDER BY NTicket", ds)
            ' isNull(...,1)=1 also keeps tickets that have no Movimientos row, so tickets without
            ' a recorded payment count as cash.
            Case 1
                ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal, " & _
                   " Clientes.Poblacion,Clientes.Provincia,Clientes.Pais,Movimientos.Pago  AS FormaPago " & _
                   " FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente= " & _
                   " Clientes.NCliente LEFT OUTER JOIN Movimientos ON Movimientos.Ticket=CabTicket.NTicket" & _
                   " WHERE isNull(Movimientos.Pago,1)=1 " & TagFiltro & _
                   "  AND (SUBSTRING(NTicket, 1, 1)  ='" & Replace(Me.cmbSerie.Text, "'", "''") & "') and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "')" & _
                   " AND (SUBSTRING(NTicket, 4, 2) = '" & Replace(CodTPV, "'", "''") & "') " & _
                   " AND Fecha_Hora between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & "  23:59:59' " & _
                   "ORDER BY NTicket", ds)
            ' Tickets without a Movimientos row have a null Pago and fail Pago=2, so they are left
            ' out of the card import.
            Case 2
                ConsultaSQLTPV("SELECT Cabticket.*,Clientes.CIF,Clientes.Nombre,Clientes.Direccion,Clientes.CPostal, " & _
                   " Clientes.Poblacion,Clientes.Provincia,Clientes.Pais,Movimientos.Pago  AS FormaPago " & _
                   " FROM CabTicket LEFT OUTER JOIN Clientes ON CabTicket.Cliente= " & _
                   " Clientes.NCliente LEFT OUTER JOIN Movimientos ON Movimientos.Ticket=CabTicket.NTicket" & _
                   " WHERE " & _
                   " Movimientos.Pago=2 " & TagFiltro & _
                   " AND (SUBSTRING(NTicket, 1, 1)  ='" & Replace(Me.cmbSerie.Text, "'", "''") & "') and (SUBSTRING(NTicket, 2, 2) = '" & Format(dtFecha.Value, "yy") & "')" & _
                   " AND (SUBSTRING(NTicket, 4, 2) = '" & Replace(CodTPV, "'", "''") & "') " & _
                   " AND Fecha_Hora between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & "  23:59:59' " & _
                   "ORDER BY NTicket", ds)
        End Select

        '' Consulta para sacar los datos del Iva.
        Dim TipoIVA As String
        ' The VAT type is looked up by the name shown in cbTipoIVA. Every line and the IvaAlbaran
        ' row use this single type, whatever VAT each article has in the TPV.
        Dim ValorIVA, ValorRE As Double
        dsTT = New DataSet
        ConsultaSQL("Select * from TiposIva Where Nombre='" & Replace(Me.cbTipoIVA.Text, "'", "''") & "'", dsTT)
        If dsTT.Tables(0).Rows.Count > 0 Then
            With dsTT.Tables(0).Rows(0)
                TipoIVA = ExtraeCampo(.Item("NIva"), "", "dd/MM/yy")
                ValorIVA = ExtraeCampo(.Item("Valor"), 0, "dd/MM/yy")
                ValorRE = ExtraeCampo(.Item("ValorRecargo"), 0, "dd/MM/yy")
            End With
        Else
            ' Exits before the transaction is opened, so nothing has been written yet.
            MsgBox("Seleccione un tipo de iva para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The cash and card customers are identified by the Tag of their labels. Both must exist
        ' even when TipoImp filters to only one payment kind, because tickets are routed by their
        ' own payment value.
        ConsultaSQL("Select NCliente From Clientes Where NCliente='" & Replace(lbClienteContado.Tag, "'", "''") & "'", dsTT)
        If dsTT.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar un cliente como cliente de ventas contado para poder continuar.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ConsultaSQL("Select NCliente From Clientes Where NCliente='" & Replace(lbClienteTarjeta.Tag, "'", "''") & "'", dsTT)
        If dsTT.Tables(0).Rows.Count <= 0 Then
            MsgBox("Debe indicar un cliente como cliente de ventas tarjeta para poder continuar.", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        '' Cargamos los datos de los Clientes y Almacenes.
        Dim dtClientes As New DataTable
        ' All customers are loaded once, with the names of their town, province and country joined
        ' in. Each ticket then filters this table in memory instead of querying again.
        ConsultaSQL("Select Clientes.*, Poblaciones.Nombre AS Poblacion, Provincias.Nombre AS Provincia, Paises.Nombre AS Pais " & _
                    " FROM Clientes LEFT OUTER JOIN " & _
                    " Poblaciones ON Poblaciones.Codigo = Clientes.NPoblacion AND Poblaciones.NPais = Clientes.NPais AND " & _
                    " Poblaciones.NProvincia = Clientes.NProvincia LEFT OUTER JOIN " & _
                    " Provincias ON Clientes.NProvincia = Provincias.Codigo AND Clientes.NPais = Provincias.NPais LEFT OUTER JOIN " & _
                    " Paises ON Clientes.NPais = Paises.Codigo Order by NCliente", dtClientes, -1)

        Dim dtAlmacen As New DataTable
        ' In "ALMACENES SELECCIONADOS" mode, stock is taken from these warehouses in the order the
        ' query returns them.
        ConsultaSQL("Select NAlmacen from AlmacenesImpVentasTPV", dtAlmacen, -1)

        ' Otherwise the label holds one fixed location. The text before the first "-" and the
        ' following "- " are removed, and the rest is split into warehouse, aisle, row and height.
        ' Example: "X - 01-2-3-4" gives "01", "2", "3", "4". Fewer than four dash-separated parts
        ' throws here.
        If lbUbicacion.Text <> "ALMACENES SELECCIONADOS" Then
            Ubicacion = lbUbicacion.Text.Replace(lbUbicacion.Text.Split("-")(0) & "- ", "")
            AlmacenV = Ubicacion.Split("-")(0)
            Pasillo = Ubicacion.Split("-")(1)
            Hilera = Ubicacion.Split("-")(2)
            Altura = Ubicacion.Split("-")(3)
        End If

        ''''''''''''''''''MANTENER EL CLIENTE EN EL TPV
        Dim MantenerClienteTPV As Boolean = False
        ' Only the first configuration row is read; without rows the setting stays False.
        ConsultaSQL("Select mantenerClienteTPV from COnfiguracionGeneral", dsTT)
        If dsTT.Tables(0).Rows.Count > 0 Then
            MantenerClienteTPV = ExtraeCampo(dsTT.Tables(0).Rows(0).Item("mantenerClienteTPV"), False, "dd/MM/yy")
        End If

        ''Comprobamos los colores.
        Dim dsColores As New DataSet
        ConsultaSQL("Select NGrupoColores,Color AS Color from Colores ", dsColores)

        Dim pk(2) As DataColumn
        pk(0) = dsColores.Tables(0).Columns("NGrupoColores")
        pk(1) = dsColores.Tables(0).Columns("Color")
        dsColores.Tables(0).PrimaryKey = pk

        ' The first note number is the invoice series text followed by the code from
        ' AsignarCodigoAlbaran. Later numbers are derived from it at the end of each iteration.
        NAlbaran = cbSerieFacturas.Text & AsignarCodigoAlbaran()

        Conexion.Open()

        '':::  Inicio Transacciones :::
        Dim cmd As New SqlCommand
        ' A separate connection is opened for the transaction. Every ExecuteNonQuery below goes
        ' through cmd, so all rows of all tickets commit or roll back together.
        Dim cnn As New SqlConnection(CadenaConex)
        cnn.Open()
        Dim sqltransa As SqlTransaction
        cmd.Connection = cnn
        IniciaTransaccion(cnn, sqltransa) '::Creamos la transacción:::
        cmd.Transaction = sqltransa '::Establecemos la asociación del comando con la transacción efectuada:::
        Try


        Me.barra.Value = 0
        ' The bar's maximum is the number of tickets. DoEvents lets the label and bar repaint
        ' during the loop on the UI thread.
        barra.Maximum = ds.Tables(0).Rows.Count

        Dim cont As Integer = 0
        lblProgreso.Text = "Exportando Tickets: ticket " & cont & " de " & ds.Tables(0).Rows.Count
        Application.DoEvents()
        Dim NCliente, NCliAux As String
        NCliAux = ""
        NCliente = ""
        Dim dvDatosCliente As DataView
        Dim tcantidad, tprecio, tprecdesc As Double
        Dim TotalCantidad, ImporteVenta, PrecioLinea As Double
        Dim cdescuento As Double
        TotalCantidad = 0
        ImporteVenta = 0

        Dim Texto As String
        Dim Color As String
        Dim NMedidaImp As String
        Dim CantidadMedidaImp As Double

        ''recorremos todos los tickets a importar.
        For Each dr In ds.Tables(0).Rows
            ''''''''''''''''' CODIGO PARA INSERTAR CABECERA DEL ALBARAN '''''''''''''''''
            '  ''' Para cada Ticket montamos un albaran.
            El_Ticket = ExtraeCampo(dr.Item("NTicket"), "", "dd/MM/yy")

            ' With MantenerClienteTPV the ticket's own Cliente is used when present. Otherwise
            ' NCliente is blanked, so the payment type decides between the cash and card
            ' customers.
            If MantenerClienteTPV = True Then
                '''Aqui, mira a ver si el cliente está mantenido en el TPV. De no ser así, usa el cliente asignado de manera habitual.
                NCliente = ExtraeCampo(dr.Item("Cliente"), "", "dd/MM/yy")
            Else
                '' Comprobamos aqui quien es el cliente.(ContadoTarjeta) '''''''''''''''
                NCliente = ""
            End If
            '' Si no tiene cliente llevamos la forma de pago.
            If NCliente.Trim = "" Then
                ' 1 is passed as the fallback for a missing payment type, so such tickets go to
                ' the cash customer. Card (2) goes to the card customer; any other payment type,
                ' as a missing one, to the cash customer.
                Select Case ExtraeCampo(dr.Item("FormaPago"), 1, "dd/MM/yy")
                    Case Is <> 2
                        NCliente = lbClienteContado.Tag
                    Case 2
                        NCliente = lbClienteTarjeta.Tag
                End Select
            Else '''El cliente viene asignado. Lo respetamos
                ' CInt drops leading zeros, so a ticket customer of "000042" and a Tag of "42" end
                ' up the same after the padding below. A non-numeric value throws and rolls back
                ' the whole import.
                NCliente = CInt(NCliente)
            End If

            ' Padding to six digits matches the NCliente keys in dtClientes. Example: 42 becomes
            ' "000042".
            NCliente = Format(CInt(NCliente), "000000")
            ' When the customer exists in the main database, its master data fills the header.
            ' Unless MantenerClienteTPV is set, the name typed on the ticket is appended in
            ' brackets, e.g. "CONTADO (TIENDA)", so the generic customer keeps the buyer's name.
            dvDatosCliente = New DataView(dtClientes, "NCliente='" & NCliente & "'", "", DataViewRowState.CurrentRows)
            If dvDatosCliente.ToTable.Rows.Count > 0 Then
                RazonSocial = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Nombre"), "", "dd/MM/yy") & _
                                   IIf(MantenerClienteTPV = True, "", " (" & ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy") & ")")
                NombreFiscal = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("NombreComercial"), "", "dd/MM/yy")
                DireccionEnvio = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Direccion"), "", "dd/MM/yy")
                CPostal = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("CPostal"), "", "dd/MM/yy")
                Poblacion = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Poblacion"), "", "dd/MM/yy")
                Provincia = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Provincia"), "", "dd/MM/yy")
                Pais = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Pais"), "", "dd/MM/yy")
                EMail = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("EMail"), "", "dd/MM/yy")
                Fax = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Fax"), "", "dd/MM/yy")
                Telefono = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Telefono"), "", "dd/MM/yy")
                CIF = ExtraeCampo(dvDatosCliente.ToTable.Rows(0).Item("Nif"), "", "dd/MM/yy")
            Else
                ' When the customer is missing, the header falls back to the TPV customer fields
                ' joined into the ticket row. Commercial name, e-mail, fax and phone stay blank.
                RazonSocial = ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")
                NombreFiscal = ""
                DireccionEnvio = ExtraeCampo(dr.Item("Direccion"), "", "dd/MM/yy")
                CPostal = ExtraeCampo(dr.Item("CPostal"), "", "dd/MM/yy")
                Poblacion = ExtraeCampo(dr.Item("Poblacion"), "", "dd/MM/yy")
                Provincia = ExtraeCampo(dr.Item("Provincia"), "", "dd/MM/yy")
                Pais = ExtraeCampo(dr.Item("Pais"), "", "dd/MM/yy")
                EMail = ""
                Fax = ""
                Telefono = ""
                CIF = ExtraeCampo(dr.Item("CIF"), "", "dd/MM/yy")
            End If

            ' The ticket's own date and time is used as the date of the note, its due date and its
            ' TICKETS row.
            FechaHora = ExtraeCampo(dr.Item("Fecha_Hora"), "", "dd/MM/yy")

            CIFTicket = ExtraeCampo(dr.Item("CIF"), "", "dd/MM/yy")
            NombreTicket = ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")
            If NombreTicket = "" Then NombreTicket = "VENTA TPV"
            Direccion = ExtraeCampo(dr.Item("Direccion"), "", "dd/MM/yy")
            CodigoPostal = ExtraeCampo(dr.Item("CPostal"), "", "dd/MM/yy")
            PoblacionTicket = ExtraeCampo(dr.Item("Poblacion"), "", "dd/MM/yy")
            ProvinciaTicket = ExtraeCampo(dr.Item("Provincia"), "", "dd/MM/yy")
            PaisTicket = ExtraeCampo(dr.Item("Pais"), "", "dd/MM/yy")

            CodPais = IIf(PaisTicket.ToUpper = "ESPAÑA", "34", "")

            ''Acumulaciones del Albaran
            TotalBI = 0
            TotalCantidad = 0
            ImporteVenta = 0

            ' Concept 1 is reserved for the text line naming the ticket, so article lines start at
            ' 2.
            LineasDetalleAlbaran = 1

            Dim dbt, tbi, total, tbi_sd As Double
            Dim CodVendedor As String

            dbt = ExtraeCampo(dr.Item("TotalSinDESCUENTO"), 0, "dd/MM/yy")
            total = ExtraeCampo(dr.Item("Total"), 0, "dd/MM/yy")
            cdescuento = ExtraeCampo(dr.Item("Descuento"), 0, "dd/MM/yy")
            ' The net base of the whole ticket is taken from its VAT-inclusive Total. Example:
            ' Total 121.00 at ValorIVA 21 gives 121 / 1.21 = 100.00. ValorIVA 0 keeps the total as
            ' the base, and 100 forces the base to 0.
            If ValorIVA = 0 Then
                tbi_sd = Math.Round(total, 2)
            ElseIf ValorIVA = 100 Then
                tbi_sd = 0
            Else
                tbi_sd = Math.Round(total, 2) / ((1 + Math.Round(ValorIVA, 2) / 100))
            End If
            tbi_sd = Math.Round(tbi_sd, 2)
            dbt = Math.Round(dbt, 2)
            total = Math.Round(total, 2)

            ' tbi is the VAT amount, not a base. In the example it is 121.00 - 100.00 = 21.00, and
            ' it is written as ImporteIva and CuotaIva.
            tbi = total - tbi_sd

            ''''' Cargamos los datos de la cabecera del Ticket.
            CodVendedor = CInt(TextoNumerico(ExtraeCampo(dr.Item("Vendedor"), "1", "dd/MM/yy"), "1", -1, False))
            ' The first detail line only carries text naming the ticket and the import date, with
            ' no article, quantity or price.
            cSQL = "INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Concepto) VALUES ('" & _
                              Replace(NAlbaran, "'", "''") & "','" & CStr(LineasDetalleAlbaran) & "',' Ticket Nº " & _
                              Replace(El_Ticket, "'", "''") & " Fecha: " & dtFecha.Text & "')"

            cmd.CommandText = cSQL
            cmd.ExecuteNonQuery()

            ' One clsDatosArticulo per ticket, reloaded for each line by CargarDatosDesdeColumna.
            Dim Datos As New clsDatosArticulo
            LineasDetalleAlbaran += 1

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ConsultaSQLTPV("SELECT Tickets.*,Articulos.Observaciones, isnull(Tickets.ValorIva,0) AS Impuestos, Tickets.PVP/(1 + (isnull(Articulos.Impuestos,0)/100)) as BaseImponible, Articulos.CodigoBarras,Articulos.Descripcion FROM Tickets  LEFT OUTER JOIN Articulos ON Tickets.CodArticulo=Articulos.CodArticulo WHERE NTicket='" & Replace(El_Ticket, "'", "''") & "'", ds1)

            If ds1.Tables(0).Rows.Count > 0 Then
                For Each dr1 As DataRow In ds1.Tables(0).Rows
                    '' Cargamos los datos de cada Ticket
                    tcantidad = ExtraeCampo(dr1.Item("Cantidad"), 0, "dd/MM/yy")
                    ' Tickets whose series letter is "D" have their quantities negated. Because
                    ' prices are multiplied by the quantity, their amounts turn negative too.
                    If Mid(El_Ticket, 1, 1) = "D" Then tcantidad = tcantidad * -1

                    tprecio = ExtraeCampo(dr1.Item("BaseImponible"), 0, "dd/MM/yy") * tcantidad
                    tprecdesc = ExtraeCampo(dr1.Item("PVP"), 0, "dd/MM/yy") * tcantidad

                    ' A line marked as not charged keeps its quantity, so the line and its stock
                    ' movement are still written, but with zero amounts.
                    If Not ExtraeCampo(dr1.Item("Cobrar"), True, "dd/MM/yy") Then
                        tprecio = 0
                        tprecdesc = 0
                    End If

                    TotalCantidad = TotalCantidad + tcantidad
                    ImporteVenta = ImporteVenta + tprecio

                    ' The line's net amount is recomputed from the VAT-inclusive PVP with the
                    ' chosen ValorIVA, not the article's tax. Example: PVP 12.10 × 2 = 24.20 at
                    ' 21% gives 20.00.
                    tprecio = tprecdesc / (1 + ValorIVA / 100)

                    PrecioLinea = 0

                    '''''Hay que sacar aqui los datos del articulo.
                    TotalCantidad = TotalCantidad + tcantidad
                    ImporteVenta = ImporteVenta + tprecio

                    ' Unit price is the net amount over the quantity, e.g. 20.00 / 2 = 10.00. A
                    ' zero quantity writes 0 instead of letting Double division produce NaN or
                    ' Infinity.
                    If tcantidad <> 0 Then
                        PrecioLinea = tprecio / tcantidad
                    Else
                        PrecioLinea = 0
                    End If

                    ''''Otros Campos del Ticket
                    If ExtraeCampo(dr1.Item("Observaciones"), "", "dd/MM/yy") <> "" Then
                        ' Observaciones is split on "~" into two parts; without "~" the second
                        ' part is empty. The first part is written to the Talla column and the
                        ' second to Color.
                        Texto = CStr(ExtraeCampo(dr1.Item("Observaciones"), "", "dd/MM/yy")).Split("~")(0).Trim
                        Color = (CStr(ExtraeCampo(dr1.Item("Observaciones"), "", "dd/MM/yy")) & "~").Split("~")(1).Trim
                    Else
                        Texto = ""
                        Color = ""
                    End If
                    ' The article is found by its barcode in the NArticulo column with an
                    ' identical, case-insensitive match. Size and colour from Observaciones are
                    ' passed with it. Its default sale unit and unit quantity fill NMedida and
                    ' CantidadMedida.
                    Datos.CargarDatosDesdeColumna(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.IdenticaNoDistingueMayuscula, Texto, Color, "", "", "", "", "", False, "", "")
                    NMedidaImp = Datos.NMedidaVentaDefecto
                    CantidadMedidaImp = Convert.ToDouble(Datos.CantidadMedidaVentaDefecto)
                    ''
                    cSQL = "INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,Referencia,NPedido,NArticulo,NMedida,CantidadMedida," & _
                      "Concepto,TipoIva,Color,Talla,Cantidad,Precio,Importe) VALUES ('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & _
                      "','" & Replace(ExtraeCampo(dr1.Item("Descripcion"), "", "dd/MM/yy"), "'", "''") & "','','" & _
                     Format(CInt(IIf(CStr(ExtraeCampo(dr1.Item("CodigoBarras"), "", "dd/MM/yy")).Trim = "", "0", ExtraeCampo(dr1.Item("CodigoBarras"), "", "dd/MM/yy"))), "0000") & "','" & Replace(NMedidaImp, "'", "''") & "','" & _
                      Replace(CStr(CantidadMedidaImp), ",", ".") & "','" & Replace(ExtraeCampo(dr1.Item("Concepto"), "", "dd/MM/yy"), "'", "''") & _
                       "','" & Replace(TipoIVA, "'", "''") & "'," & IIf(Color = "", "null", "'" & Replace(Color, "'", "''") & "'") & "," & _
                       IIf(Texto = "", "null", "'" & Replace(Texto, "'", "''") & "'") & "," & _
                       Str(tcantidad) & "," & Str(PrecioLinea) & "," & _
                       Str(tprecio) & ")"

                    cmd.CommandText = cSQL
                    cmd.ExecuteNonQuery()
                    ' Stock is moved and locations are recorded only for lines with a barcode.
                    ' Other lines stay as plain detail lines.
                    If CStr(ExtraeCampo(dr1.Item("CodigoBarras"), "", "dd/MM/yy")).Trim <> "" Then
                        '''En funcion del almacen de venta activamos las ubicaciones o no. 
                        Dim DatosUbicacion As DataTable
                        If lbUbicacion.Text = "ALMACENES SELECCIONADOS" Then
                            Dim NAlmacenImp As String = "01"
                            Dim PasilloImp As String = "1"
                            Dim HileraImp As String = "1"
                            Dim AlturaImp As String = "1"
                            Dim CantidadTotal As Double = 0
                            Dim DatosExistenUbicaciones As Boolean = False
                            Dim Conta As Integer = 1
                            Dim ContaRow As Integer = 1
                            Dim indice As Integer
                            ''Ahora ya largo hay que tratar como venta en funcion de las diferentes ubicaciones.
                            For Each dr2 As DataRow In dtAlmacen.Rows
                                DatosUbicacion = New DataTable
                                DatosUbicacion = clsDatosArticulo.CargarUbicacionesStockDisponible(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy"), Texto, Color, Nothing, ExtraeCampo(dr2.Item("NAlmacen"), "", "dd/MM/yy"), clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen, True, Nothing, True)
                                indice = 1
                                For Each dr3 As DataRow In DatosUbicacion.Rows
                                    NAlmacenImp = ExtraeCampo(dr3.Item("NAlmacen"), "", "dd/MM/yy")
                                    PasilloImp = ExtraeCampo(dr3.Item("NPasillo"), "", "dd/MM/yy")
                                    HileraImp = ExtraeCampo(dr3.Item("Hilera"), "", "dd/MM/yy")
                                    AlturaImp = ExtraeCampo(dr3.Item("Altura"), "", "dd/MM/yy")
                                    ' Locations with zero or negative stock are skipped and do not
                                    ' advance indice. Example: 5 units are needed from locations
                                    ' with 3 and 4. The first gives all 3 (CantidadTotal 3); the
                                    ' second covers the remaining 2, and the loops stop at 5.
                                    If ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy") > 0 Then
                                        If ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy") >= (tcantidad - CantidadTotal) Then
                                            DatosExistenUbicaciones = True
                                            clsDatosArticulo.OperacionStock(Format(CInt(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy")), "0000"), Texto, Color, NAlmacenImp, PasilloImp, HileraImp, AlturaImp, tcantidad - CantidadTotal, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV, NAlbaran, LineasDetalleAlbaran, Now, NOperarioActual, True, Nothing, "")
                                            cSQL = "INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & "','" & Conta & "','" & Replace(NAlmacenImp, "'", "''") & "','" & Replace(PasilloImp, "'", "''") & "','" & Replace(HileraImp, "'", "''") & "','" & Replace(AlturaImp, "'", "''") & "','" & Replace(CStr(tcantidad - CantidadTotal), ",", ".") & "')"
                                            cmd.CommandText = cSQL
                                            cmd.ExecuteNonQuery()
                                            Conta = Conta + 1
                                            CantidadTotal = CantidadTotal + (tcantidad - CantidadTotal)
                                        ElseIf ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy") < (tcantidad - CantidadTotal) Then
                                            ' When ContaRow equals the number of warehouses and
                                            ' indice the number of locations returned, the whole
                                            ' remainder is taken from this location even if it
                                            ' lacks stock. That leaves its stock negative instead
                                            ' of spilling past the last location.
                                            If ContaRow = dtAlmacen.Rows.Count And indice = DatosUbicacion.Rows.Count Then 'Tickets CTRL N.7 Dejamos el stock en negativo con la ultima ubicacion de la ultima hilera
                                                clsDatosArticulo.OperacionStock(Format(CInt(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy")), "0000"), Texto, Color, NAlmacenImp, PasilloImp, HileraImp, AlturaImp, tcantidad - CantidadTotal, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV, NAlbaran, LineasDetalleAlbaran, Now, NOperarioActual, True, Nothing, "")
                                                cSQL = "INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & "','" & Conta & "','" & Replace(NAlmacenImp, "'", "''") & "','" & Replace(PasilloImp, "'", "''") & "','" & Replace(HileraImp, "'", "''") & "','" & Replace(AlturaImp, "'", "''") & "','" & Replace(CStr(tcantidad - CantidadTotal), ",", ".") & "')"
                                                cmd.CommandText = cSQL
                                                cmd.ExecuteNonQuery()
                                                Conta = Conta + 1
                                                CantidadTotal = CantidadTotal + (tcantidad - CantidadTotal)
                                            Else
                                                clsDatosArticulo.OperacionStock(Format(CInt(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy")), "0000"), Texto, Color, NAlmacenImp, PasilloImp, HileraImp, AlturaImp, CDec(ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy")), clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV, NAlbaran, LineasDetalleAlbaran, Now, NOperarioActual, True, Nothing, "")
                                                cSQL = "INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & "','" & Conta & "','" & Replace(NAlmacenImp, "'", "''") & "','" & Replace(PasilloImp, "'", "''") & "','" & Replace(HileraImp, "'", "''") & "','" & Replace(AlturaImp, "'", "''") & "','" & Replace(CStr(ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy")), ",", ".") & "')"
                                                cmd.CommandText = cSQL
                                                cmd.ExecuteNonQuery()
                                                Conta = Conta + 1
                                                CantidadTotal = CantidadTotal + ExtraeCampo(dr3.Item("Cantidad"), 0, "dd/MM/yy")
                                            End If
                                        End If
                                        indice = indice + 1
                                        ' Exact Double comparison ends both loops once the
                                        ' requested quantity has been fully placed.
                                        If CantidadTotal = tcantidad Then Exit For
                                    End If
                                Next
                                If CantidadTotal = tcantidad Then Exit For
                            Next

                            ' Any quantity still uncovered is taken from the last location read.
                            ' If no location was returned at all, the defaults 01/1/1/1 are used.
                            If tcantidad - CantidadTotal > 0 Then
                                clsDatosArticulo.OperacionStock(Format(CInt(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy")), "0000"), Texto, Color, NAlmacenImp, PasilloImp, HileraImp, AlturaImp, tcantidad - CantidadTotal, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV, NAlbaran, LineasDetalleAlbaran, Now, NOperarioActual, True, Nothing, "")
                                cSQL = "INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & "','" & Conta & "','" & Replace(NAlmacenImp, "'", "''") & "','" & Replace(PasilloImp, "'", "''") & "','" & Replace(HileraImp, "'", "''") & "','" & Replace(AlturaImp, "'", "''") & "','" & Replace(CStr(tcantidad - CantidadTotal), ",", ".") & "')"
                                cmd.CommandText = cSQL
                                cmd.ExecuteNonQuery()
                                Conta = Conta + 1
                            End If
                        Else
                            ' In single-location mode the whole quantity is taken from the
                            ' location parsed from lbUbicacion, with no stock check, in one row
                            ' with Indice 1.
                            clsDatosArticulo.OperacionStock(Format(CInt(ExtraeCampo(dr1.Item("CodigoBarras"), 0, "dd/MM/yy")), "0000"), Texto, Color, AlmacenV, Pasillo, Hilera, Altura, tcantidad, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.ImportarVentasTPV, NAlbaran, LineasDetalleAlbaran, Now, NOperarioActual, True, Nothing, "")
                            cSQL = "INSERT INTO DetalleAlbaranUbicaciones(NAlbaran,NConcepto,Indice,NAlmacen,NPasillo,Hilera,Altura,Cantidad) VALUES('" & Replace(NAlbaran, "'", "''") & "','" & LineasDetalleAlbaran & "','1','" & Replace(AlmacenV, "'", "''") & "','" & Replace(Pasillo, "'", "''") & "','" & Replace(Hilera, "'", "''") & "','" & Replace(Altura, "'", "''") & "','" & Replace(CStr(tcantidad), ",", ".") & "')"
                            cmd.CommandText = cSQL
                            cmd.ExecuteNonQuery()
                        End If

                    End If
                    ' The header base is the sum of the rounded line bases. It can differ by cents
                    ' from tbi_sd, which is derived from the ticket total.
                    TotalBI = TotalBI + Math.Round(tprecio, 2)
                    ''''
                    LineasDetalleAlbaran = LineasDetalleAlbaran + 1
                Next
            End If

            Dim PorcentajeDescuento3 As Double
            PorcentajeDescuento3 = Math.Round((1 - (tbi_sd / dbt)) * 100, 2)

            ''''' Cargamos los datos de la cabecera del Albaran.
            cSQL = "INSERT INTO Albaranes (NAlbaran,NCliente,Cliente,NombreComercialCliente,DireccionEnvio,CPostal,Poblacion,Provincia,Pais,EMail,Fax,Telefono,Nif,Ubicacion,NOperario,Fecha,Valorado," & _
                "NTransportista,Archivado,DireccionEntrega,BaseImponible,TipoIva,ImporteIva,Total,CPago,FPago,Importe,Descuento,Descuento2,DtoPPago,TipoRetencion,ImporteRetencion,ImporteRecargo,NRepresentante) " & _
                "VALUES ('" & Replace(NAlbaran, "'", "''") & "','" & Replace(NCliente, "'", "''") & "','" & Replace(RazonSocial, "'", "''") & "','" & Replace(NombreFiscal, "'", "''") & "','" & Replace(DireccionEnvio, "'", "''") & "','" & _
                Replace(CPostal, "'", "''") & "','" & Replace(Poblacion, "'", "''") & "','" & Replace(Provincia, "'", "''") & "','" & Replace(Pais, "'", "''") & "','" & Replace(EMail, "'", "''") & "','" & Replace(Fax, "'", "''") & "','" & Replace(Telefono, "'", "''") & "','" & _
                Replace(CIF, "'", "''") & "','" & Replace(Ubicacion, "'", "''") & "','','" & FechaHora & "','True',null,'False','','" & Str(TotalBI) & "','" & Replace(TipoIVA, "'", "''") & "','" & _
                Str(tbi) & "','" & Str(total) & _
                "',null,'0','" & _
                Str(total) & "','" & _
                Str(cdescuento) & _
                "','0','0',null,'0','0','')"

            ' The header is written only after its lines. The ticket discount goes into Descuento
            ' while Descuento2 and DtoPPago stay 0, and both Importe and Total hold the VAT-inclusive total.
            cmd.CommandText = cSQL
            cmd.ExecuteNonQuery()


            ''''' Cargamos los datos del IVA del Albaran.
            cSQL = "INSERT INTO IvaAlbaran (NAlbaran,TipoIva,BaseImponible,CuotaIva,CuotaRecargo,Total) " & _
                "VALUES ('" & Replace(NAlbaran, "'", "''") & "','" & Replace(TipoIVA, "'", "''") & "','" & Str(TotalBI) & "','" & _
                Str(tbi) & "','0','" & _
                Str(total) & "')"

            cmd.CommandText = cSQL
            cmd.ExecuteNonQuery()

            ''''' Cargamos los datos del VENCIMIENTO.
            cSQL = "INSERT INTO VencimientosAlbaranes (NAlbaran,Numero,Fecha,Clase,Total) " & _
                "VALUES ('" & Replace(NAlbaran, "'", "''") & "','" & "1" & "','" & FechaHora & "','" & "0" & "','" & Str(total) & "')"

            cmd.CommandText = cSQL
            cmd.ExecuteNonQuery()

            ' Characters 8-13 of the ticket are stored as a number without leading zeros, e.g.
            ' "000123" becomes 123. The check at the start pads it back to match RIGHT(NTicket,6)
            ' on the next run.
            cSQL = "INSERT INTO TICKETS(Fecha,SERIE,NUMERO,Albaran) VALUES ('" & FechaHora & "','" & _
                Replace(cmbSerie.Text, "'", "''") & "','" & _
                CStr(CInt(Mid(El_Ticket, 8, 6))) & "','" & Replace(NAlbaran, "'", "''") & "')"

            cmd.CommandText = cSQL

            cmd.ExecuteNonQuery()


            cont = cont + 1
            Me.barra.Value = cont
            ' Only the first number comes from AsignarCodigoAlbaran. Each next one is derived here
            ' by keeping the two year characters after the series and adding 1 to the five digits
            ' after them. Example: "A2400041" becomes "A2400042". Past
            ' 99999 the format pads but does not cap the width.
            NAlbaran = cbSerieFacturas.Text & Mid(NAlbaran, Len(cbSerieFacturas.Text) + 1, 2) & Format((CDbl(Mid(NAlbaran, Len(cbSerieFacturas.Text) + 3, 5)) + 1), "00000")

            lblProgreso.Text = "Exportando Tickets: ticket " & cont & " de " & ds.Tables(0).Rows.Count
            Application.DoEvents()
        Next
        ' The commit happens only after every ticket has been written. Any exception rolls back
        ' all rows of this run and is re-thrown to the caller. The Finally block releases the
        ' command and closes cnn either way.
        sqltransa.Commit()
        Catch
            sqltransa.Rollback()
            Throw
        Finally
            cmd.Dispose()
            cnn.Close()
        End Try

        lblProgreso.Text = ""

        ' Reached only when the transaction has been committed, because an exception leaves the
        ' method before this point.
        MsgBox("Los Tickets han sido exportados correctamente", MsgBoxStyle.Information)
        Me.barra.Value = 0
    End Sub

End Class
