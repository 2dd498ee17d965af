Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

#Region "Atributos"

  ' Guardaremos los tipos de IVA para ponerlos en el Combo correspondiente
  ' Al no existir un campo en la tabla


#End Region

#Region "Métodos Públicos"

#End Region

#Region "Métodos Privados"

#Region "Métodos Generales"

  Private Sub CargaDatosOrden()
    ' Cargamos los datos de la orden de producción
    Dim FilaNueva As DataRow
    Dim Fila As Integer

    Habilitar(True)
    Bloquear(True)

    Dim Aplicacion As New clsAplicacion
    cbSerie.Text = Aplicacion.SerieAlbSalidaPProd

    ' Añadimos el origen Semielaborados
    cOrigen.Items.Add("Semielab.")

    ' Visualizamos el grupo de datos de la orden
    gbDatosOrden.Visible = True

    ' Cargamos los datos de la orden
    Dim Orden As New clsOrdenProduccion(NOrden)
    lbOrden.Tag = NOrden
    lbOrden.Text = Orden.Descripcion
    lbProceso.Tag = NProceso
    lbProceso.Text = CargarNombreProcesoOrden(NProceso)

    txtNProveedor.Text = NProveedor
    ' Supplier data is only looked up when a supplier number was given.
    If txtNProveedor.Text <> "" Then
      CargarDatosProveedor()
    End If

    ' Montamos el Data Table de muestra
    Dim DV As New DataView(dtArticulosOrden)
    ' ToTable with distinct set to True keeps one row per NArticulo, Talla and Color combination,
    ' so several order lines for the same article, size and colour end up in a single grid row.
    Dim DTMuestra As DataTable = DV.ToTable(True, "NArticulo", "Talla", "Color")

    Dim Datos As clsDatosArticulo
    Dim CantidadArticulo As Double
    For Each FilaNueva In DTMuestra.Rows
      Fila = dgConceptos.Rows.Add()

      ' Guardamos como tags, lo que necesitemos
      dgConceptos.Rows(Fila).Tag = ModuloComun.ExtraeCampo(FilaNueva("NArticulo"), "", "dd/MM/yy")

      ' Recuperamos los datos del artículo
      Datos = New clsDatosArticulo
      Datos.CargarDatosDesdeColumna(ModuloComun.ExtraeCampo(FilaNueva("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ModuloComun.ExtraeCampo(FilaNueva("Talla"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(FilaNueva("Color"), "", "dd/MM/yy"), "", "", "", NProveedor, "", False, "", "")

      ' Cargamos en cantidades, lo que figure en el detalle de la orden de producción
      CantidadArticulo = ExtraeCampo(dtArticulosOrden.Compute("Sum(Cantidad)", "NArticulo='" & Replace(ExtraeCampo(FilaNueva("NArticulo"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ExtraeCampo(FilaNueva("Talla"), "", "dd/MM/yy"), "'", "''") & "' and Color='" & Replace(ExtraeCampo(FilaNueva("Color"), "", "dd/MM/yy"), "'", "''") & "'"), "", "dd/MM/yy")

      ' Añadimos los datos a la tabla
      dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Semielab."
      ' This quantity is the sum of Cantidad over every order line with this article, size and
      ' colour. For example, order lines of 4 and 6 for the same combination give 10.
      dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = CStr(CantidadArticulo)
      dgConceptos.Rows(Fila).Cells(cCantidadServida.Name).Value = ""
      dgConceptos.Rows(Fila).Cells(cNPedido.Name).Value = ""
      dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = Datos.Referencia
      dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = Datos.CodBarras
      dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = Datos.CodBarras2
      dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = Datos.ReferenciaCliente
      dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = Datos.CodBarrasCliente
      dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = Datos.ReferenciaProveedor
      dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = Datos.CodBarrasProveedor
      dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = Datos.NMedida
      dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = Datos.CantidadMedida
      dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = Datos.Nombre
      dgConceptos.Rows(Fila).Cells(cColor.Name).Value = ModuloComun.ExtraeCampo(FilaNueva("Color"), "", "dd/MM/yy")
      dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = ModuloComun.ExtraeCampo(FilaNueva("Talla"), "", "dd/MM/yy")
      ' The cost price is shown with the decimals set for purchases.
      dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(Datos.PrecioCoste, ModuloComun.Aplicacion.Decimales.DecimCompra)

      ' Stock location buttons cannot be used on rows loaded from the order.
      dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).ReadOnly = True

      dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
      ' Se carga el TipoIVA de DatosArticulo.
      If Datos.TipoIVA <> "" Then
        dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = Datos.TipoIVA
      Else
        ' With no VAT type on the article, the first entry of the VAT combo is used, so the combo
        ' items must be loaded before this runs.
        dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
      End If

      ' Each row's amount is calculated before the row is validated. The note's amount and total
      ' are calculated once, after every row is added.
      CalcularImporteFila(Fila)

      ' Validamos los datos de la fila
      ValidarDatosFila(Fila)
    Next

    ' Calculamos el importe
    CalcularImporte()

    ' Calculamos el total
    CalcularTotal()
  End Sub

  Private Function CargarNombreProcesoOrden(ByVal NProceso As String) As String
    Dim DTProceso As New DataTable
    ' Single quotes are doubled so the process code stays inside the SQL literal.
    ConsultaSQL("Select * from ProcesosProduccion Where Codigo='" & Replace(NProceso, "'", "''") & "'", DTProceso, -1)
    ' An unknown process code gives an empty name instead of an error.
    If DTProceso.Rows.Count > 0 Then
      CargarNombreProcesoOrden = ExtraeCampo(DTProceso.Rows(0).Item("Nombre"), "", "dd/MM/yy")
    Else
      CargarNombreProcesoOrden = ""
    End If
  End Function

  ' Controlamos la configuración de la forma
  Private Sub ConfiguracionVersionModulos()
    'modulo de autonomos
    If VersionAutonomos Then
      CMedida.Visible = False
      cUbicacionesStock.Visible = False
    End If
    If moduloSinTallaColor Then
      cTalla.Visible = False
      cColor.Visible = False
    End If
    If Not moduloProduccion Then
      cOrigen.Visible = False
    End If
    If moduloAlmacen Then
      ' NullValue is the caption of location buttons whose cell has no value, so it follows the
      ' warehouse module.
      cUbicacionesStock.DefaultCellStyle.NullValue = "Ubic. Almacén"
    Else
      cUbicacionesStock.DefaultCellStyle.NullValue = "Almacén"
    End If
    ' Only the lot column is set both ways. The other columns here are only ever hidden, never
    ' shown again.
    cNLote.Visible = ModuloControlLotes
  End Sub

#End Region

#End Region

End Class
