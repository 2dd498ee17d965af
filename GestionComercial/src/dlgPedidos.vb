''' <summary>
''' Lists paid online-shop orders not yet in Pedidos and imports the checked ones. dtPedidos and
''' dtDetallePed live as long as the form and hold the rows of the order being imported.
''' </summary>
Public Class dlgPedidos

  Private valorBarra As Integer
  Private editando As Boolean

  Dim dtPedidos As New dsAplicacion.PedidosWebDataTable
  Dim dtDetallePed As New dsAplicacion.DetallePedidoWebDataTable

  Private Sub dlgPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    CargaComboSeries()
    CargaPedidosWeb()
  End Sub

  Private Sub CargaComboSeries()
    Dim Ds As DataSet
    cbSerie.Items.Clear()
    ConsultaSQL("SELECT * FROM SeriesPedidos ORDER BY Serie", Ds)
    For Each DtFila As DataRow In Ds.Tables(0).Rows
      cbSerie.Items.Add(DtFila("Serie"))
    Next
    If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
  End Sub

#Region "Pedidos"
  ''' <summary>
  ''' Runs on load and after every import or refresh. It reads the shop ids already recorded in
  ''' Pedidos and asks the shop's MySQL database for valid orders whose id is not among them. It
  ''' then writes one grid row per order. Two cell Tags carry data that btnImportar_Click reads
  ''' back: the invoice address id and the shipping amount.
  ''' </summary>
  Private Sub CargaPedidosWeb()
    'Id.
    'Fecha   Cliente        Población	CPostal	País	      Fpago	Total	EMail
    Dim Ds As DataSet
    Dim Consulta As String
    Dim Pedidosrealizados As String
    ConsultaSQL("Select DISTINCT IdPedidoWeb from Pedidos order by IdPedidoWeb", Ds)
    ' Both lists start with an empty literal, so orders all of id "0" (none from the shop) still leave a valid list.
    Pedidosrealizados = "'',"
    If Ds.Tables(0).Rows.Count > 0 Then
      For Each dtFila As DataRow In Ds.Tables(0).Rows
        ' An id of "0" is skipped. Every other id is quoted and followed by a comma. For example,
        ' stored ids 0, 15 and 22 give "'','15','22',".
        If CStr(ExtraeCampo(dtFila("IdPedidoWeb"), "", "dd/MM/yy")) <> "0" Then Pedidosrealizados &= "'" & ExtraeCampo(dtFila("IdPedidoWeb"), "", "dd/MM/yy") & "',"
      Next
      ' Mid drops the final character, the trailing comma, so "'','15','22'," becomes
      ' "'','15','22'".
      Pedidosrealizados = Mid(Pedidosrealizados, 1, Pedidosrealizados.Length - 1)
    Else
      ' With no rows, the list is just the empty literal, so the NOT IN clause below stays well
      ' formed.
      Pedidosrealizados = "''"
    End If
    ' The left joins keep an order even when its customer, invoice address or country name has no
    ' match. The country name comes from the language row with id_lang 3, and o.valid=1 limits the
    ' list to valid orders.
    Consulta = "SELECT c.Email,a.id_address,o.total_shipping, o.id_order,o.id_customer,c.firstname,c.lastName , o.date_add,a.city as customers_city,a.postCode,co.name as customers_country,  c.id_customer, o.payment , o.total_paid " & _
    "FROM ps_orders o " & _
    "left join ps_customer c on o.id_customer=c.id_customer " & _
    "LEFT JOIN ps_address a ON a.id_address=o.id_address_invoice " & _
    "LEFT JOIN ps_country_lang co On co.Id_Country=a.id_Country and co.id_lang=3 " & _
    "Where o.id_order not in (" & Pedidosrealizados & ") and o.valid=1 order by id_order"

    Dim DsDetPedidos As New DataSet
    Dim DsPedidos As New DataSet
    Dim DsPoblaciones As DataSet

    Dim SqlPoblaciones As String = "select Narticulo from Articulos Order By NArticulo"
    ConsultaSQL(SqlPoblaciones, DsPoblaciones)

    Dim columnas(1) As DataColumn
    columnas(0) = DsPoblaciones.Tables(0).Columns(0)
    DsPoblaciones.Tables(0).PrimaryKey = columnas

    ConsultaMySQL(Consulta, DsPedidos)
    ' Clearing first keeps repeated calls from stacking duplicate rows.
    dgPedidos.Rows.Clear()
    For Each dtFila As DataRow In DsPedidos.Tables(0).Rows
      dgPedidos.Rows.Add()
      ' Each cell is written on the row just added, the last one. The shop order id stored here
      ' later filters the detail lines and becomes the order's web id.
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cIdPedido.Name).Value = ExtraeCampo(dtFila("id_order"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cFecha.Name).Value = ExtraeCampo(dtFila("date_add"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cCliente.Name).Value = ExtraeCampo(dtFila("firstname"), "", "dd/MM/yy") & " " & ExtraeCampo(dtFila("lastName"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cIdCliente.Name).Value = ExtraeCampo(dtFila("id_customer"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cPoblacion.Name).Value = ExtraeCampo(dtFila("customers_city"), "", "dd/MM/yy")
      ' The Tag keeps the invoice address id, which the import uses to pick the address for a new
      ' client.
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cPoblacion.Name).Tag = ExtraeCampo(dtFila("id_address"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cCodPostal.Name).Value = ExtraeCampo(dtFila("postCode"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cPais.Name).Value = ExtraeCampo(dtFila("customers_country"), "", "dd/MM/yy")
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cFPago.Name).Value = ExtraeCampo(dtFila("payment"), "", "dd/MM/yy")
      ' The total is shown as text with two decimals; a null falls back to 0. For example, 12.5
      ' shows as "12.50".
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cTotal.Name).Value = CDbl(ExtraeCampo(dtFila("total_paid"), 0, "dd/MM/yy")).ToString("0.00")
      ' The shipping amount, not the shown total, is what the import later reads from this Tag.
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cTotal.Name).Tag = CDbl(ExtraeCampo(dtFila("total_shipping"), 0, "dd/MM/yy")).ToString("0.00") 'Portes
      dgPedidos.Rows(dgPedidos.Rows.Count - 1).Cells(cEmail.Name).Value = ExtraeCampo(dtFila("Email"), "", "dd/MM/yy")
    Next

  End Sub

  Private Sub CargarComboTarifas()

  End Sub

  ''' <summary>
  ''' editando is raised only while the rows are being cleared.
  ''' </summary>
  Private Sub Limpiar()
    editando = True
    dgPedidos.Rows.Clear()
    editando = False
  End Sub


  Private Sub dgAtributos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)
    e.Cancel = True
  End Sub

  ''' <summary>
  ''' Counts from the highest NPedido that starts with the selected series plus the two-digit year.
  ''' Mid(Year(Now),3,4) keeps the last two digits of the year. The result is the year digits plus a
  ''' five-digit counter, without the series in front. With series "P" and a highest code
  ''' "Pyy00041", Mid(...,4,5) gives "00041" and the result is "yy00042".
  ''' </summary>
  Private Function AsignarCodigoPedido() As String
    Dim Ds As DataSet
    Dim Codigo As String
    ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM Pedidos WHERE NPedido LIKE '" & cbSerie.Text & Mid(Year(Now), 3, 4) & "%'", Ds)
    If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
      Codigo = Mid(Year(Now), 3, 4) & "00001"
    Else
      Codigo = Mid(Year(Now), 3, 4) & Format(CDbl(Mid(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000")
    End If
    AsignarCodigoPedido = Codigo
  End Function

  ''' <summary>
  ''' Checks that at least one row is ticked and asks for confirmation. It then loads from both
  ''' databases everything the import needs. Each ticked order is turned into a client (when new),
  ''' delivery addresses, a header and lines, and finally the grid is reloaded.
  ''' </summary>
  Private Sub btnImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportar.Click
    ' Commits a checkbox that is still being edited, so the last click is counted.
    dgPedidos.EndEdit()
    Dim num As Integer = 0
    For Each fila As DataGridViewRow In dgPedidos.Rows
      ' Column 0 is the tick column.
      If fila.Cells(0).Value = True Then num += 1
    Next
    If num = 0 Then
      MsgBox("No hay ningún pedido seleccionado para traspasar, seleccione alguno.", MsgBoxStyle.Information)
      Return
    End If
    If MsgBox("Se va a proceder al traspaso de pedidos a la aplicación. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


      'PEDIDOS
      Dim Ds As DataSet
      ' The list of imported ids is rebuilt the same way as in CargaPedidosWeb, so the shop
      ' queries below skip orders imported since the grid was loaded.
      ConsultaSQL("Select DISTINCT IdPedidoWeb from Pedidos order by IdPedidoWeb", Ds)
      Dim Pedidosrealizados As String = "'',"
      If Ds.Tables(0).Rows.Count > 0 Then
        For Each dtFila As DataRow In Ds.Tables(0).Rows
          If CStr(ExtraeCampo(dtFila("IdPedidoWeb"), "", "dd/MM/yy")) <> "0" Then Pedidosrealizados &= "'" & ExtraeCampo(dtFila("IdPedidoWeb"), "", "dd/MM/yy") & "',"
        Next
        Pedidosrealizados = Mid(Pedidosrealizados, 1, Pedidosrealizados.Length - 1)
      Else
        Pedidosrealizados = "''"
      End If

      Dim dtTarifa As New DataTable
      Dim NTarifa As String
      ' The first rate flagged as the web rate goes to every new client. Without one, the import
      ' stops here, before anything is written.
      ConsultaSQL("Select NTarifa From Tarifas Where TarifaWeb='True'", dtTarifa, -1)
      If dtTarifa.Rows.Count > 0 Then
        NTarifa = CStr(dtTarifa.Rows(0).Item("NTarifa"))
      Else
        MsgBox("No se puede importar porque no hay ninguna tarifa seleccionada como tarifa web.", MsgBoxStyle.Exclamation)
        Return
      End If

      Dim dtIva As New DataTable
      Dim iva As Double, Nombreiva As String
      ' The default VAT row supplies the rate and its name. With no such row, the rate is 18 and
      ' the name is empty.
      ConsultaSQL("Select NIva, Valor From TiposIva Where Predefinido='True'", dtIva, -1)
      If dtIva.Rows.Count > 0 Then
        iva = ExtraeCampo(dtIva.Rows(0).Item("Valor"), 18, "dd/MM/yy")
        Nombreiva = ExtraeCampo(dtIva.Rows(0).Item("NIva"), "", "dd/MM/yy")
      Else
        iva = 18
        Nombreiva = ""
      End If

      Dim Consulta As String
      Dim DsPedidos As DataSet
      Dim DsDetPedidos As DataSet
      Dim DsClientes As DataSet
      Dim DsClientesWeb As DataSet
      Dim DsDirecciones As DataSet
      Dim dsPoblaciones As DataSet
      Dim dspaises As DataSet
      Dim dsprovincias As DataSet


      ' Local clients that carry a shop id. This table is appended to after each new client, so a
      ' customer with several ticked orders is created only once.
      Consulta = "select NCliente, IdClienteWeb from Clientes Order By IdClienteWeb"
      ConsultaSQL(Consulta, DsClientes)

      ' Localidades
      Consulta = "Select * from Poblaciones"
      ConsultaSQL(Consulta, dsPoblaciones)

      Consulta = "Select * from Provincias"
      ConsultaSQL(Consulta, dsprovincias)

      Consulta = "Select * from Paises"
      ConsultaSQL(Consulta, dspaises)

      ' Clientes y calculo de dirección de entrega
      Consulta = "SELECT  ps_customer.* FROM ps_customer  order by id_customer"
      ConsultaMySQL(Consulta, DsClientesWeb)

      ' Direcciones de entrego del cliente
      Consulta = "SELECT a.*,co.name as  country from ps_address a LEFT JOIN ps_country_lang co On co.Id_Country=a.id_Country and co.id_lang=3  "
      ' All shop addresses are loaded once and filtered in memory for each order.
      ConsultaMySQL(Consulta, DsDirecciones)

      ' PEDIDOS
      Consulta = "SELECT o.id_order,o.id_customer,c.firstname,c.lastName , o.date_add,a.city as customers_city,a.postCode,co.name as customers_country,  c.id_customer, o.payment , o.total_paid " & _
        "FROM ps_orders o " & _
        "left join ps_customer c on o.id_customer=c.id_customer " & _
        "LEFT JOIN ps_address a ON a.id_address=o.id_address_invoice " & _
        "LEFT JOIN ps_country_lang co On co.Id_Country=a.id_Country and co.id_lang=3 " & _
        "Where o.id_order not in (" & Pedidosrealizados & ") and o.valid=1 order by id_order"
      ConsultaMySQL(Consulta, DsPedidos)

      ' Lines of every order not yet imported, ordered by order and detail id, so each order's
      ' filtered lines keep the shop's line order.
      Consulta = "SELECT id_order,Product_id,Product_quantity,Product_name,product_price FROM ps_order_detail od Where od.id_order not in (" & Pedidosrealizados & ") order by id_order,id_order_detail "
      ConsultaMySQL(Consulta, DsDetPedidos)

      Dim secAlm As String
      Try
        BarraProg.Value = 0
        ' The bar moves on every row, ticked or not, so it reaches Maximum at the last row.
        BarraProg.Maximum = dgPedidos.Rows.Count
        For Each dgfila As DataGridViewRow In dgPedidos.Rows
          If dgfila.Cells(0).Value = True Then
            ' verifico si el cliente está creado en la App, crear el cliente

            Dim NuevoCod As String = ""
            ' The customer is looked up by shop id in the in-memory client table. No match means
            ' the customer must be created.
            Dim Dv As New DataView(DsClientes.Tables(0), "IdClienteWeb='" & CInt(dgfila.Cells(cIdCliente.Name).Value) & "'", "", DataViewRowState.CurrentRows)
            If Dv.ToTable.Rows.Count <= 0 Then
              ' Creo el cliente
              Dim DV2 As DataView
              Dim dt2 As DataTable
              ' The order's postcode is matched against Poblaciones, and the first match supplies
              ' the town, province and country codes. With no match, all three are DBNull and go
              ' in as NULL.
              DV2 = New DataView(dsPoblaciones.Tables(0), "CPostal='" & ValorFiltro(CStr(dgfila.Cells(cCodPostal.Name).Value)) & "'", "", DataViewRowState.CurrentRows)
              dt2 = DV2.ToTable
              Dim codPoblacion As Object
              Dim codProvincia As Object
              Dim codPais As Object

              If dt2.Rows.Count > 0 Then
                codPoblacion = CStr(ExtraeCampo(dt2.Rows(0).Item("codigo"), "", "dd/MM/yy"))
                codProvincia = CStr(ExtraeCampo(dt2.Rows(0).Item("NProvincia"), "", "dd/MM/yy"))
                codPais = CStr(ExtraeCampo(dt2.Rows(0).Item("NPais"), "", "dd/MM/yy"))
              Else
                codPoblacion = DBNull.Value
                codProvincia = DBNull.Value
                codPais = DBNull.Value
              End If
              ' Picks this customer's address whose id equals the invoice address id kept in the
              ' Tag. Its postcode, street and phones feed the client row; when it is missing, they
              ' stay empty.
              Dv = New DataView(DsDirecciones.Tables(0), "id_customer='" & CInt(dgfila.Cells(cIdCliente.Name).Value) & "' and id_address='" & ValorFiltro(CStr(dgfila.Cells(cPoblacion.Name).Tag)) & "'", "", DataViewRowState.CurrentRows)

              Dim CodPostal2 As String
              Dim direccion As String
              Dim telefono As String
              Dim telefono_mobile As String
              Dim Dni As String
              If Dv.ToTable.Rows.Count > 0 Then
                CodPostal2 = ExtraeCampo(Dv.ToTable.Rows(0).Item("postCode"), "", "dd/MM/yy")
                direccion = ExtraeCampo(Dv.ToTable.Rows(0).Item("address1"), "", "dd/MM/yy")
                telefono = ExtraeCampo(Dv.ToTable.Rows(0).Item("phone"), "", "dd/MM/yy")
                telefono_mobile = ExtraeCampo(Dv.ToTable.Rows(0).Item("phone_mobile"), "", "dd/MM/yy")
                Dni = ExtraeCampo(Dv.ToTable.Rows(0).Item("dni"), "", "dd/MM/yy")
              Else
                CodPostal2 = ""
                direccion = ""
                telefono = ""
                telefono_mobile = ""
                Dni = ""
              End If

              NuevoCod = AsignarCodigoCliente()
              ' The rate and VAT name are written into the text, while names, address and email go
              ' in as parameters. The shop id in IdClienteWeb is what later orders match on. The
              ' customer name fills both Nombre and NombreComercial.
              Dim sql As String = "INSERT INTO Clientes (NCliente,Nombre,NombreComercial,NTipoCliente,NIF,GLN_EDI,NTarifa,NGrupoTarifa,NDiseño,NRepresentante,NRepresentante2,CodContable,CodContableDev,CuentaNormaBancaria,FechaAlta,FechaBaja,Direccion,CPostal,NPoblacion,NProvincia,NPais,Telefono,Telefono2,Fax,DtoProntoPago,Dto,Dto2,PorcB,Observaciones,AlbValorado,PedValorado,EMail,Web,NIVA,NRetencion,FPago,CPago,DiaPago1,DiaPago2,DiaPago3,RiesgoMaximo,MesNoPago,ObservacionesPresupuesto,ObservacionesPedido,ObservacionesAlbaran,ObservacionesFactura,ImprimirObservacionesPresupuesto,ImprimirObservacionesPedido,ImprimirObservacionesAlbaran,ImprimirObservacionesFactura,CopiarObservacionesAlPedido,CopiarObservacionesAlAlbaran,CopiarObservacionesALaFactura,CalculoVencimientosFechaFactura,IdClienteWeb) VALUES ('" & NuevoCod & "',@Nombre,@Nombre,'','',''," & NTarifa & ",null,null,null,null,'','','','" & Now.ToShortDateString & "',NULL,@Direccion,@CPostal,@NPoblacion,@NProvincia,@NPais,@Telefono,@Telefono2,'','','0','0','0','','True','True',@EMail,'','" & Nombreiva & "','','0','','','','','0','','','','','','','','','','','','','','" & CInt(dgfila.Cells(cIdCliente.Name).Value) & "')"
              Dim parametros() As SqlClient.SqlParameter = {New SqlClient.SqlParameter("@Nombre", If(CStr(dgfila.Cells(cCliente.Name).Value), "")), _
                New SqlClient.SqlParameter("@Direccion", If(direccion, "")), _
                New SqlClient.SqlParameter("@CPostal", If(CodPostal2, "")), _
                New SqlClient.SqlParameter("@Telefono", If(telefono, "")), _
                New SqlClient.SqlParameter("@Telefono2", If(telefono_mobile, "")), _
                New SqlClient.SqlParameter("@NPoblacion", codPoblacion), _
                New SqlClient.SqlParameter("@NProvincia", codProvincia), _
                New SqlClient.SqlParameter("@NPais", codPais), _
                New SqlClient.SqlParameter("@EMail", If(CStr(dgfila.Cells(cEmail.Name).Value), ""))}
              EjecutaSQL(sql, True, parametros, Nothing)


              ' creo la dirección de envío
              Dv = New DataView(DsDirecciones.Tables(0), "id_customer='" & CInt(dgfila.Cells(cIdCliente.Name).Value) & "'", "", DataViewRowState.CurrentRows)

              For Each dtfila As DataRow In Dv.ToTable.Rows
                Dim dvDir As DataView
                Dim dtDir As DataTable

                dvDir = New DataView(dsPoblaciones.Tables(0), "CPostal='" & ValorFiltro(CStr(ExtraeCampo(dtfila("PostCode"), "", "dd/MM/yy"))) & "'", "", DataViewRowState.CurrentRows)
                dtDir = dvDir.ToTable
                Dim codPoblacionDir As String
                Dim codProvinciaDir As String
                Dim codPaisDir As String

                ' An address whose postcode is not in Poblaciones is skipped, so the client may
                ' end up with fewer delivery addresses than the shop holds.
                If dtDir.Rows.Count > 0 Then
                  codPoblacionDir = CStr(ExtraeCampo(dtDir.Rows(0).Item("codigo"), "", "dd/MM/yy"))
                  codProvinciaDir = CStr(ExtraeCampo(dtDir.Rows(0).Item("NProvincia"), "", "dd/MM/yy"))
                  codPaisDir = CStr(ExtraeCampo(dtDir.Rows(0).Item("NPais"), "", "dd/MM/yy"))
                  sql = "INSERT INTO DireccionesEntregaCliente (NCliente,NDireccion,Nombre,Direccion,CPostal,NPoblacion,NProvincia,NPais,Observaciones) VALUES ('" & NuevoCod & "',@NDireccion,@Nombre,@Direccion,@CPostal,@NPoblacion,@NProvincia,@NPais,'')"
                  ' NDireccion takes the shop's id_address, and Nombre takes the address alias.
                  Dim parametrosDir() As SqlClient.SqlParameter = {New SqlClient.SqlParameter("@NDireccion", If(CStr(ExtraeCampo(dtfila("id_address"), "", "dd/MM/yy")), "")), _
                    New SqlClient.SqlParameter("@Nombre", If(CStr(ExtraeCampo(dtfila("alias"), "", "dd/MM/yy")), "")), _
                    New SqlClient.SqlParameter("@Direccion", If(CStr(ExtraeCampo(dtfila("address1"), "", "dd/MM/yy")), "")), _
                    New SqlClient.SqlParameter("@CPostal", If(CStr(ExtraeCampo(dtfila("PostCode"), "", "dd/MM/yy")), "")), _
                    New SqlClient.SqlParameter("@NPoblacion", If(codPoblacionDir, "")), _
                    New SqlClient.SqlParameter("@NProvincia", If(codProvinciaDir, "")), _
                    New SqlClient.SqlParameter("@NPais", If(codPaisDir, ""))}
                  EjecutaSQL(sql, True, parametrosDir, Nothing)
                End If
              Next

              ' Adding the new client to the in-memory table sends a later ticked order from the
              ' same customer to the Else branch.
              Dim nuevaFila As DataRow
              nuevaFila = DsClientes.Tables(0).NewRow
              nuevaFila("IdClienteWeb") = CInt(dgfila.Cells(cIdCliente.Name).Value)
              nuevaFila("NCliente") = NuevoCod
              DsClientes.Tables(0).Rows.Add(nuevaFila)
            Else
              ' Existing customer: the first matching row gives the local client code.
              NuevoCod = ExtraeCampo(Dv.ToTable.Rows(0).Item("NCliente"), "", "dd/MM/yy")
            End If

            ' The Tag holds the shipping amount set in CargaPedidosWeb, and dividing by 1 +
            ' iva/100 removes VAT. For example, "12.10" with iva 21 gives 12.10 / 1.21 = 10.
            Dim totalPedido As Double = TextoNumerico(CStr(dgfila.Cells(cTotal.Name).Tag), "0", -1, False)
            totalPedido = totalPedido / (1 + (iva / 100))
            ' The order code takes its year from the shop order date in the grid, not from the
            ' current date.
            Dim CodigoPed As String = AsignarCodigo(cbSerie.Text, dgfila.Cells(cFecha.Name).Value)
            ' An earlier order left unsaved (no lines, or its save failed) did not use its code, so
            ' this order has it again: its rows go, or they would be this order's header and lines.
            dtPedidos.Clear()
            dtDetallePed.Clear()

            ' The shop order id fills two fields, and the net shipping amount is the last value.
            dtPedidos.AddPedidosWebRow(CodigoPed, dgfila.Cells(cCliente.Name).Value, dgfila.Cells(cFecha.Name).Value, NuevoCod, Nothing, "", dgfila.Cells(cIdPedido.Name).Value, dgfila.Cells(cIdPedido.Name).Value, totalPedido)

            ' si hay portes , insertar linea de portes
            If totalPedido <> 0 Then
              ' The shipping line has quantity 1 and the net amount as its price. It is added
              ' before the product lines, so it comes first.
              dtDetallePed.AddDetallePedidoWebRow(CodigoPed, "", "", "", 1, "PORTES", totalPedido)
            End If
            Dim DvDetalle As DataView
            ' ValorFiltro doubles any quote, so the shop id stays a single literal inside the
            ' filter.
            DvDetalle = New DataView(DsDetPedidos.Tables(0), "id_order='" & ValorFiltro(CStr(dgfila.Cells(cIdPedido.Name).Value)) & "'", "", DataViewRowState.CurrentRows)

            For Each dtfila As DataRow In DvDetalle.ToTable.Rows
              ' Each shop line keeps its product id, quantity, name and unit price, with fixed
              ' "NINGUNA" and "NINGUNO" values in between.
              dtDetallePed.AddDetallePedidoWebRow(CodigoPed, ExtraeCampo(dtfila("Product_id"), "", "dd/MM/yy"), "NINGUNA", "NINGUNO", ExtraeCampo(dtfila("Product_quantity"), "", "dd/MM/yy"), ExtraeCampo(dtfila("Product_name"), "", "dd/MM/yy"), ExtraeCampo(dtfila("product_price"), "", "dd/MM/yy"))
            Next

            Dim DvTodos As DataView
            Dim DvTodosDet As DataView
            ' The form-level tables hold only this order's rows, all with its code.
            DvTodos = New DataView(dtPedidos, "NPedido='" & CodigoPed & "'", "", DataViewRowState.CurrentRows)
            ' An order is saved only when it has both a header and at least one line. An order
            ' with no shipping and no shop lines is therefore skipped.
            If DvTodos.ToTable.Rows.Count > 0 Then
              DvTodosDet = New DataView(dtDetallePed, "NPedido='" & CodigoPed & "'", "", DataViewRowState.CurrentRows)
              If DvTodosDet.ToTable.Rows.Count > 0 Then

                ' The order object is built from the header row, the lines table and the selected
                ' series. Guardar leaves a message in secAlm; a non-empty one is shown for that
                ' order and the loop goes on to the next.
                Dim NuevoPedido As New clsPedidoSalida(True, CType(DvTodos(0).Row, dsAplicacion.PedidosWebRow), DvTodosDet.ToTable, cbSerie.Text, False)
                NuevoPedido.Guardar(secAlm, True, True)
                If secAlm <> "" Then
                  MsgBox("Se ha producido un error al guardar el pedido '" & dgfila.Cells(cIdPedido.Name).Value & "'." & vbNewLine & secAlm)
                End If

              End If
            End If


          End If
          BarraProg.Value += 1
          ' Lets the form repaint the bar between orders.
          Application.DoEvents()
        Next

        BarraProg.Value = 0
      Catch ex As Exception
        ' An exception stops the remaining rows. Orders saved before it are not undone here.
        MsgBox("Error importando. Revise que los datos guardados sean correctos. " & vbNewLine & "Detalle del error: " & ex.Message, MsgBoxStyle.Information)
      End Try

      ' The closing message depends on secAlm. The grid is then reloaded, which reruns the NOT IN
      ' query against Pedidos.
      If secAlm = "" Then MsgBox("Importacion terminada correctamente.")
      BarraProg.Maximum = 100
      BarraProg.Value = 0
      CargaPedidosWeb()
    End If

  End Sub

  ''' <summary>
  ''' Shared counterpart of AsignarCodigoPedido that keeps the series in front and takes the year
  ''' from the given date. Mid(...,4,5) reads the five counter digits after a one-character series
  ''' and the two year digits. For example, series "A" with a highest code "Ayy00041" gives
  ''' "Ayy00042", and with no match the result is "Ayy00001".
  ''' </summary>
  Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As DateTime) As String
    Dim dt As New DataTable
    ConsultaSQL("SELECT MAX(NPedido) as Maximo FROM Pedidos WHERE NPedido LIKE '" & Serie & Fecha.ToString("yy") & "%'", dt, -1)
    If ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy") = "" Then
      Return Serie & Fecha.ToString("yy") & "00001"
    Else
      Return Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000")
    End If
  End Function


  
  ''' <summary>
  ''' Doubles single quotes so a value can sit inside a quoted DataView filter literal. Nothing
  ''' becomes an empty string.
  ''' </summary>
  Private Shared Function ValorFiltro(ByVal valor As String) As String
    Return If(valor, "").Replace("'", "''")
  End Function

  ''' <summary>
  ''' Takes the highest NCliente plus one, padded to six digits. For example, "000041" becomes
  ''' "000042", and an empty Clientes table gives "000001".
  ''' </summary>
  Private Function AsignarCodigoCliente() As String
    Dim Ds As New DataSet
    ConsultaSQL("SELECT MAX(NCliente) as Maximo FROM Clientes", Ds)
    If ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
      Return "000001"
    Else
      Return Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") + 1, "000000")
    End If
  End Function

#End Region

  Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
  End Sub

  Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
    If dgPedidos.Rows.Count <= 0 Then Exit Sub
    ' The first row's tick decides the direction. If it is unticked, every row is ticked;
    ' otherwise every row is cleared.
    Dim Todo As Boolean = CType(dgPedidos.Rows(0).Cells(0).Value, Boolean)
    BarraProg.Focus()
    For Each Fila As DataGridViewRow In dgPedidos.Rows
      If Todo = False Then
        Fila.Cells(0).Value = True
      Else
        Fila.Cells(0).Value = False
      End If
    Next
  End Sub

  Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
    Me.Close()
  End Sub

  Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
    ' Resets the bar and reloads both the orders and the series. Reloading the series selects the
    ' first one again.
    BarraProg.Maximum = 100
    BarraProg.Value = 0
    CargaPedidosWeb()
    CargaComboSeries()
  End Sub

End Class
