' Loads and shows a sales delivery note (albarán) on this form: on load it creates a
' clsAlbaranSalida, applies module and configuration visibility, fills the combos while
' BloqueoCalculos is raised, then picks how to load the document from the MismaNumeracion setting
' and the contents of dtPedidos. ActualizarDatosControles copies the Albaran object's fields and
' tables into the controls and the concept, package, history and tax grids. When numbering matches
' orders and the scale-reader executable exists, AbrirAplicacionExterna swaps XML files with that
' process, reloads the lines and recalculates. The load handler then saves and closes the form
' unless that exchange raised an error.
Imports GestionComercial.clsAlbaranSalida

Partial Public Class frmDetalleAlbaran
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set to True only in the Catch of AbrirAplicacionExterna; the load handler reads it to decide
	''' whether to auto-save and close the form.
	''' </summary>
	Private ErrorAplicacionExternaBascula As Boolean

	Private Sub AbrirAplicacionExterna()
		Try

			' Runs before the detail table is written, so the file reflects the state held by
			' Albaran at that moment.
			ActualizarDatosClase()
			' Written with its schema so the ReadXml below can rebuild the typed columns from the
			' same path once the external process ends.
			Albaran.dtDetalleAlbaran.WriteXml(Application.StartupPath & "\AplicacionesExternas\dtDetalleAlbaran.xml", XmlWriteMode.WriteSchema, True)
			Dim ds As New DataSetImp
			' The label row below reads ds.Cabecera(0), so this call must leave at least one
			' header row; otherwise the indexing throws and the Catch sets the error flag.
			CargarDatosEmpresa(ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
			' One package-label row joins the customer's delivery data with the company header
			' data and the carrier name.
			ds.EtiquetaBulto.AddEtiquetaBultoRow(Albaran.NombreCliente, Albaran.DireccionEntrega, Albaran.CPostal,
												 Albaran.Telefono, Albaran.Poblacion, Albaran.Provincia, Albaran.Pais,
												 Albaran.NAlbaran, ds.Cabecera(0).Nombre, ds.Cabecera(0).Telefono, ds.Cabecera(0).Direccion, ds.Cabecera(0).CPostal,
												 ds.Cabecera(0).Provincia, ds.Cabecera(0).Poblacion, ds.Cabecera(0).Pais, Albaran.NombreTransportista, 1, 1)
			ds.EtiquetaBulto.WriteXml(Application.StartupPath & "\AplicacionesExternas\dtDatosEtiqueta.xml", XmlWriteMode.WriteSchema, True)

			Dim entrada As Process
			entrada = Process.Start(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe")
			' WaitForExit blocks until the process ends, so the loop body runs once: one 100 ms
			' pause and one message pump, then the UI thread waits.
			Do Until entrada.HasExited
				System.Threading.Thread.Sleep(100)
				System.Windows.Forms.Application.DoEvents()
				entrada.WaitForExit()
			Loop
			entrada.Dispose()
			' If the file is absent nothing is reloaded and no error is flagged, so the load
			' handler still saves and closes.
			If IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\dtDetalleAlbaran.xml") Then
				' Rows are cleared first because ReadXml adds to existing rows and would otherwise
				' duplicate every line.
				Albaran.dtDetalleAlbaran.Rows.Clear()
				Albaran.dtDetalleAlbaran.ReadXml(Application.StartupPath & "\AplicacionesExternas\dtDetalleAlbaran.xml")
				' Taxes are reset to an empty table before amounts and due dates are recalculated
				' from the reloaded lines.
				Albaran.dtTasas = New dsAplicacion.TasasDocumentosDataTable
				Albaran.CalcularImportes()
				Albaran.GenerarVencimientos()
				ActualizarDatosControles()
				Dim fila As DataGridViewRow
				Dim NombreArticulo As String
				Dim DatosArticulo As clsDatosArticulo
				Dim Lote, Precio As String
				' Each real row whose Tag converts to a number above zero gets its article data
				' reassigned. Name, price and lot are saved before AsignarDatosFilaConceptos and
				' put back after it, so those three cells keep the values from the file.
				For Each fila In dgConceptos.Rows
					If Not fila.IsNewRow Then
						If TextoNumerico(fila.Tag, "0", -1, False) > 0 Then
							DatosArticulo = New clsDatosArticulo
							NombreArticulo = fila.Cells(cArticulo.Name).Value
							Precio = fila.Cells(cPrecio.Name).Value
							Lote = fila.Cells(cNLote.Name).Value
							DatosArticulo.CargarDatosDesdeColumna(fila.Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, _
															fila.Cells(cTalla.Name).Value, fila.Cells(cColor.Name).Value, fila.Cells(cMedida.Name).Value, "", _
															txtNCliente.Text, "", "", False, "", "")
							AsignarDatosFilaConceptos(fila.Index, DatosArticulo, "", "", "")
							fila.Cells(cArticulo.Name).Value = NombreArticulo
							fila.Cells(cPrecio.Name).Value = Precio
							fila.Cells(cNLote.Name).Value = Lote
							' Validation runs after the restored values are in place, so it checks
							' what will be saved.
							ValidarDatosFila(fila.Index)
						End If
					End If
				Next
			End If
		Catch ex As Exception
			' The flag stops the automatic save and close in the load handler; the form then stays
			' open with the message shown.
			ErrorAplicacionExternaBascula = True
			MsgBox(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Swallows Enter on the form, except in the two observation boxes, where Enter must still
	''' reach the control.
	''' </summary>
	Private Sub frmDetalleAlbaran_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		If (e.KeyChar = Convert.ToChar(Keys.Enter)) Then
			If ActiveControl.Name = "txtObservaciones" Then Exit Sub
			If ActiveControl.Name = "txtObservacionesEnvio" Then Exit Sub
			e.Handled = True
		End If
	End Sub

	Private Sub CargarComboSeries()
		Dim dt As New DataTable
		dt = clsAlbaranSalida.CargarTablaSeries()
		cbSerie.Items.Clear()
		For Each r As DataRow In dt.Rows
			cbSerie.Items.Add(r("Serie"))
		Next
		' Selects the first series so the combo is never left without a selection when series
		' exist.
		If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
	End Sub

	Private Sub CargarCombos()
		Dim dt As New DataTable
		Dim dtIva As New dsAplicacion.IvaDataTable
		Dim strSql As String
		' Ordering by Predefinido DESC puts the default VAT type first, so index 0 below is the
		' predefined one.
		strSql = "SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA"
		ConsultaSQL(strSql, dtIva, -1)
		cbTipoIVA.DataSource = dtIva
		cbTipoIVA.DisplayMember = "NombreTipoIva"
		cbTipoIVA.ValueMember = "NTipoIva"
		For Each rIva As dsAplicacion.IvaRow In dtIva
			cTipoIva.Items.Add(rIva.NombreTipoIva)
		Next
		If cTipoIva.Items.Count > 0 Then
			' Empty VAT cells in the grid display the first type name, matching the combo's
			' default selection.
			cTipoIva.DefaultCellStyle.NullValue = ExtraeCampo(cTipoIva.Items(0), "", "dd/MM/yy")
			cbTipoIVA.SelectedIndex = 0
		End If

		ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dt, -1)
		' A "<NINGUNO>" row with an empty NRetencion goes at position 0 so no retention can be
		' chosen; after this insert the combo is never empty.
		Dim nr As DataRow = dt.NewRow
		nr("NRetencion") = ""
		nr("Nombre") = "<NINGUNO>"
		dt.Rows.InsertAt(nr, 0)
		cbTipoRetencion.DataSource = dt
		cbTipoRetencion.DisplayMember = "Nombre"
		cbTipoRetencion.ValueMember = "NRetencion"

		If cbTipoRetencion.Items.Count > 0 Then
			Dim dtr As New DataTable
			' The predefined retention is selected by value; with none marked, index 0, the
			' "<NINGUNO>" row, is used.
			ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dtr, -1)
			If dtr.Rows.Count > 0 Then
				cbTipoRetencion.SelectedValue = ExtraeCampo(dtr.Rows(0)("NRetencion"), "", "dd/MM/yy")
			Else
				cbTipoRetencion.SelectedIndex = 0
			End If
		End If

		Dim dtCM As DataTable
		dtCM = clsMotivoDevolucion.CargarTablaMotivosDevolucion
		cbMotivoDevolucionDefecto.DataSource = dtCM
		cbMotivoDevolucionDefecto.DisplayMember = "Nombre"
		cbMotivoDevolucionDefecto.ValueMember = "NMotivo"
		' The grid column lists the same motive names as the header combo, and the first one is
		' its default display.
		For Each dr As DataRow In dtCM.Rows
			cMotivoDevolucion.Items.Add(dr("Nombre"))
		Next
		If cMotivoDevolucion.Items.Count > 0 Then
			cMotivoDevolucion.DefaultCellStyle.NullValue = ExtraeCampo(cMotivoDevolucion.Items(0), "", "dd/MM/yy")
			cbMotivoDevolucionDefecto.SelectedIndex = 0
		End If
	End Sub

	Private Sub CargaValoresPredeterminados()
		Dim dt As New DataSet
		' Only the first row of ConfiguracionGeneral is used; with no rows, column visibility and
		' SerieDevolucion stay as they were.
		ConsultaSQL("Select * from ConfiguracionGeneral", dt)
		If dt.Tables(0).Rows.Count > 0 Then
			Dim Mostrar As Boolean
			' Each flag shows or hides one code or reference column, with False as the fallback
			' value passed to ExtraeCampo.
			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarReferenciaVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cReferencia.Visible = True
			Else
				cReferencia.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarCodBarrasVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cCodBarras.Visible = True
			Else
				cCodBarras.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarCodBarras2Ventas"), False, "dd/MM/yy")
			If Mostrar Then
				cCodBarras2.Visible = True
			Else
				cCodBarras2.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cReferenciaCliente.Visible = True
			Else
				cReferenciaCliente.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cCodBarrasCliente.Visible = True
			Else
				cCodBarrasCliente.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cReferenciaProveedor.Visible = True
			Else
				cReferenciaProveedor.Visible = False
			End If

			Mostrar = ExtraeCampo(dt.Tables(0).Rows(0)("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")
			If Mostrar Then
				cCodBarrasProveedor.Visible = True
			Else
				cCodBarrasProveedor.Visible = False
			End If

			' The return series falls back to "D" when the value is missing.
			SerieDevolucion = ExtraeCampo(dt.Tables(0).Rows(0)("SerieDevolucionesVentas"), "D", "dd/MM/yy")
		End If
	End Sub
	Private Sub frmDetalleAlbaran_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' An empty Albaran exists from the start, so the combo loading and the NFactura check
		' below have an object to read.
		Albaran = New clsAlbaranSalida
		ConfiguracionVersionModulos()
		CargaValoresPredeterminados()

		Habilitar(False)
		' BloqueoCalculos is raised around combo filling, as ActualizarDatosControles does around
		' its control updates.
		BloqueoCalculos = True
		CargarCombos()
		CargarComboSeries()
		CargarComboRepresentantes()
		CargarComboTransportistas()
		BloqueoCalculos = False
		If Albaran.NFactura <> "" Then btnModificar.Enabled = False
		If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

		Dim DatosAplicacion As New clsAplicacion
		' With independent numbering, a note built from orders is editable, an existing number
		' loads read-only, and otherwise a new note is started.
		If Not DatosAplicacion.MismaNumeracion Then
			If dtPedidos.Rows.Count > 0 Then
				'Numeración independiente para pedidos y albaranes
				Albaran = New clsAlbaranSalida(dtPedidos)
				ActualizarDatosControles()
				Habilitar(True)
			Else
				If NAlbaranCargar <> "" Then
					Albaran = New clsAlbaranSalida(NAlbaranCargar)
					ActualizarDatosControles()
					Habilitar(False)
				Else
					Nuevo()
				End If
			End If
		Else
			If dtPedidos.Rows.Count > 0 Then
				' With shared numbering the note takes the order number; ap is loaded by that
				' number to compare NAlbaran with NAlbaranModificando.
				Dim ap As New clsAlbaranSalida(dtPedidos.Rows(0)("NPedido"))
				If ap.NAlbaran <> ap.NAlbaranModificando Then
					Albaran = New clsAlbaranSalida(dtPedidos)
					Albaran.NAlbaran = dtPedidos.Rows(0)("NPedido")
					' A note built from the orders starts with every quantity at zero, and the
					' amounts are recalculated from those zeros.
					For Each rconceptos In Albaran.dtDetalleAlbaran
						rconceptos.Cantidad = 0
					Next
					Albaran.CalcularImportes()
					ActualizarDatosControles()
					Habilitar(True)
				Else
					Albaran = New clsAlbaranSalida(dtPedidos.Rows(0)("NPedido"))
					ActualizarDatosControles()
					Habilitar(False)
				End If

				' Editing is switched on by clicking Modify first; the scale exchange then fills
				' the lines, and on success Save is clicked and the form closes before the timer
				' starts.
				If IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\LectorBasculas.exe") Then
					btnModificar.PerformClick()
					AbrirAplicacionExterna()
					If Not ErrorAplicacionExternaBascula Then
						btnGuardar.PerformClick()
						Me.Close()
						Exit Sub
					End If
				End If
			Else
				If NAlbaranCargar <> "" Then
					Albaran = New clsAlbaranSalida(NAlbaranCargar)
					ActualizarDatosControles()
					Habilitar(False)
				Else
					' In shared-numbering mode a blank note cannot be created, so the form closes
					' at once.
					MsgBox("No se puede generar un nuevo albaran en el modo de numeración igual a pedidos")
					Me.Close()
					Exit Sub
				End If
			End If
		End If
		' The serial-port reader timer only starts when the form stays open.
		TimerLectorPuertoSerie.Enabled = True
		TimerLectorPuertoSerie.Start()

		Me.Parent.Focus()
		Me.Focus()
	End Sub

	Private Sub ConfiguracionVersionModulos()

		If VersionAutonomos Then
			cMedida.Visible = False
			cUbicacionesStock.Visible = False
			cTasas.Visible = False
			cTotalTasas.Visible = False
		End If
		If moduloSinTallaColor Then
			cTalla.Visible = False
			cColor.Visible = False
			cTallaPL.Visible = False
			cColorPL.Visible = False
		End If

		' The label shown in empty stock-location cells depends on the warehouse module.
		If moduloAlmacen Then
			cUbicacionesStock.DefaultCellStyle.NullValue = "Ubic. Almacén"
		Else
			cUbicacionesStock.DefaultCellStyle.NullValue = "Almacén"
		End If


		If Not moduloRepresentantes Then
			gbRepresentante.Visible = False
			cPorcCom.Visible = False
			cValCom.Visible = False
		End If

		If ModuloControlLotes Then
			cNLote.Visible = True
			cBuscadorNLote.Visible = True
		Else
			cNLote.Visible = False
			cBuscadorNLote.Visible = False
		End If

	End Sub

	Private Sub CargarComboRepresentantes()
		Dim dt As New DataTable
		' The UNION adds a blank entry with NRepresentante '0', so "no representative" maps to the
		' value 0.
		ConsultaSQL("SELECT '' AS Nombre, '0' as NRepresentante UNION SELECT Nombre,NRepresentante FROM Representantes", dt, -1)
		cbRepresentante.ValueMember = "NRepresentante"
		cbRepresentante.DisplayMember = "Nombre"
		cbRepresentante.DataSource = dt
	End Sub
	Private Sub CargarComboTransportistas()
		Dim dt As New DataTable
		ConsultaSQL("SELECT '' AS Nombre, '0' as NTransportista UNION SELECT Nombre,NTransportista FROM Transportistas", dt, -1)
		cbTransportista.ValueMember = "NTransportista"
		cbTransportista.DisplayMember = "Nombre"
		cbTransportista.DataSource = dt
	End Sub

	Private Sub ActualizarDatosControles()
		BloqueoCalculos = True
		' FindStringExact returns -1 when the series is not listed; the next line then falls back
		' to the first series.
		cbSerie.SelectedIndex = cbSerie.FindStringExact(Albaran.SerieAlbaran)
		If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
		dtFecha.Value = Albaran.Fecha
		' Mid from position 2 drops the first character of the number, e.g. "A0005" shows as
		' "0005".
		lbCodigo.Text = Mid(Albaran.NAlbaran, 2)
		chIvaXLinea.Checked = Albaran.IvaXLinea
		txtNCliente.Text = Albaran.NCliente
		CargaComboDirecciones(Albaran.NCliente)
		' The value is reset and then the stored address text is written, so the saved text is
		' shown even if it is not a list entry.
		cbDirecciones.SelectedValue = 0
		cbDirecciones.Text = Albaran.DireccionEnvio
		txtDireccion.Text = Albaran.DireccionEntrega
		txtCodPostal.Text = Albaran.CPostal

		txtPoblacion.Text = Albaran.Poblacion
		txtProvincia.Text = Albaran.Provincia
		txtPais.Text = Albaran.Pais
		txtObservacionesEnvio.Text = Albaran.ObservacionesEnvio
		txtCliente.Text = Albaran.NombreCliente

		txtObservaciones.Text = Albaran.Observaciones
		chValorado.Checked = Albaran.Valorado

		cbTransportista.SelectedValue = Albaran.NTransportista
		chDescuento.Checked = Albaran.Descuento
		chDescuento2.Checked = Albaran.Descuento2
		cbTipoCalculoDescuentos.SelectedIndex = Albaran.TipoCalculoDescuentoComercial
		cbTipoIVA.SelectedValue = Albaran.NTipoIva
		cbTipoRetencion.SelectedValue = Albaran.NTipoRetencion
		txtDtoPPago.Text = Albaran.DescuentoProntoPago.ToString
		lbNFPago.Text = Albaran.NFormaPago
		lbFPago.Text = Albaran.NombreFormaPago
		cbFormaPago.SelectedIndex = Albaran.TipoFormaPago

		txtBultos.Text = ExtraeCampo(Albaran.Bultos, "", "dd/MM/yy")
		ckDevolucion.Checked = Albaran.Devolucion
		cbMotivoDevolucionDefecto.SelectedValue = Albaran.NMotivoDevolucionDefecto
		txtObservacionesEnvio.Text = Albaran.ObservacionesEnvio

		If cbMotivoDevolucionDefecto.SelectedIndex < 0 And cbMotivoDevolucionDefecto.Items.Count > 0 Then cbMotivoDevolucionDefecto.SelectedIndex = 0

		chEnviarCopiaCliente.Checked = Albaran.EnviarCopiaCliente
		' Only email and fax also fill an address box; postal delivery uses none.
		Select Case Albaran.TipoEnvioCopiaCliente
			Case clsPedidoCliente.TiposEnvio.Email
				rbEnvioEMail.Checked = True
				txtEmailEnvioCliente.Text = Albaran.EmailEnvioCliente
			Case clsPedidoCliente.TiposEnvio.Postal
				rbEnvioCorreoPostal.Checked = True
			Case clsPedidoCliente.TiposEnvio.Fax
				rbEnvioFax.Checked = True
				txtFaxEnvioCliente.Text = Albaran.FaxEnvioCliente
		End Select
		chEnviarCopiaRepresentante.Checked = Albaran.EnviarCopiaRepresentante
		cbRepresentante.SelectedValue = Albaran.NRepresentante
		chImprimirObservaciones.Checked = Albaran.ImprimirObservaciones
		chCopiarObservacionesALaFactura.Checked = Albaran.CopiarObservacionesALaFactura

		CargarComboCuentasBancarias(Albaran.NCliente)
		cbCuentas.SelectedValue = Albaran.NCuentaBancaria
		' The stored account name is written over the selected text, as with the delivery address
		' above.
		cbCuentas.Text = Albaran.NombreCuentaBancaria
		txtEntidadCuenta.Text = Albaran.EntidadCuentaBancaria
		txtOficinaCuenta.Text = Albaran.OficinaCuentaBancaria
		txtDCCuenta.Text = Albaran.DCCuentaBancaria
		txtCuentaCuenta.Text = Albaran.CuentaCuentaBancaria
		lbIBANCuenta.Text = Albaran.IBANCuentaBancaria

		' All three grids are cleared first, so reloading replaces rows instead of appending them.
		dgConceptos.Rows.Clear()
		dgBultos.Rows.Clear()
		dgHistorial.Rows.Clear()

		For Each r In Albaran.dtHistorialEnvios
			dgHistorial.Rows.Add(Format(r.Fecha, "dd/MM/yy HH:mm"), r.ACliente, r.ARepresentante)
		Next
		Dim nr As Integer
		For Each r In Albaran.dtDetalleAlbaran
			nr = dgConceptos.Rows.Add
			AsignarDatosFilaTabla(r, dgConceptos.Rows(nr))
			AsignarDatosUbicacionesFilaTabla(r, dgConceptos.Rows(nr))
		Next
		For Each r In Albaran.dtDetalleArticulosBultos
			nr = dgBultos.Rows.Add
			AsignarDatosFilaTablaBultos(r, dgBultos.Rows(nr))
		Next

		Dim ndv As DataView
		ndv = New DataView(Albaran.dtTasas, "", "NLinea", DataViewRowState.CurrentRows)
		Dim dtSel As New dsAplicacion.TasasDocumentosDataTable
		Dim Linea As Integer = -1
		Dim Total_Tasas As Decimal
		For Each row As DataRow In ndv.ToTable.Rows
			' When the line number changes, the finished group is stored on the previous row and a
			' fresh table and total are started.
			If Linea <> row("NLinea") Then
				If Linea <> -1 AndAlso Linea < dgConceptos.Rows.Count Then
					dgConceptos.Rows(Linea).Cells(cTasas.Index).Tag = dtSel
					dgConceptos.Rows(Linea).Cells(cTotalTasas.Index).Value = Total_Tasas
					dtSel = New dsAplicacion.TasasDocumentosDataTable

					Total_Tasas = 0
				End If
			End If
			Linea = row("Nlinea")
			' Taxes whose line number is beyond the grid's rows are skipped.
			If Linea < dgConceptos.Rows.Count Then
				dtSel.AddTasasDocumentosRow(dgConceptos.Rows(Linea).Tag, row("NTasa"), row("Nombre"), row("Precio"), Linea)
				Total_Tasas += row("Precio")
			End If
		Next
		' The last group has no following change of line, so it is stored here after the loop.
		If dtSel.Rows.Count > 0 Then
			If Linea < dgConceptos.Rows.Count Then
				dgConceptos.Rows(Linea).Cells(cTasas.Index).Tag = dtSel
				dgConceptos.Rows(Linea).Cells(cTotalTasas.Index).Value = Total_Tasas
			End If
		End If

		' Derived totals are refreshed before the lock is lowered.
		ActualizarDatosControlesCalculados()
		BloqueoCalculos = False
	End Sub

End Class
