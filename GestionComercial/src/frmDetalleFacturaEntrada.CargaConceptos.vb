' Opens the purchase-invoice form and fills its concept grid from one of several sources. These
' are a new invoice, optionally seeded with one commissions line or one shipping-cost line per
' delivery note; an existing invoice to edit; or the lines of one or more incoming delivery notes.
' The Load handler first sets visible columns and combos and switches the form off. It then picks
' the source from ProcedenteAlbaran, NFactura and the commission and carrier flags. Each of the
' three loaders below appends rows to dgConceptos and then calls CalcularImporte and
' CalcularTotal, so the footer matches the grid. The array Albaranes carries the delivery-note
' numbers used by both the carrier and the delivery-note loaders.
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Runtime.InteropServices.Marshal
Imports Advantech.Adam

Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Columns are hidden and the combo, series and bank-account lists are filled before any rows
    ''' are loaded, so values such as IVA names and the serie land in lists that already exist. The
    ''' form is then switched off with Bloquear(False) and Habilitar(False); the delivery-note
    ''' loader switches it back on itself.
    ''' </summary>
    Private Sub frmDetalleFacturaEntrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ConfiguracionVersionModulos()
        Me.MdiParent.Focus()
        Call CargaValoresPredeterminados()
        Call CargarConfiguracion()
        ' Footer totals start at zero; the loaders overwrite them, either from the delivery-note
        ' header or through CalcularTotal.
        lbBase.Text = "0,00"
        lbImporteIVA.Text = "0,00"
        lbTotal.Text = "0,00"
        CargarCombos()
        Call CargarComboSeries()
        CargarComboCuentasBancarias()
        cbOrigenDefecto.SelectedIndex = 0

        Bloqueo2 = False
        Call Bloquear(False)
        Call Habilitar(False)

        txtNProveedor.Focus()

        ' There are three paths: a new invoice when NFactura is empty, editing an existing
        ' invoice, or building an invoice from delivery notes chosen before the form opened.
        If Not ProcedenteAlbaran Then
            If NFactura = "" Then
                Call Nuevo(sender, e)
                txtNProveedor.Text = NProveedor
                CargarDatosProveedor()
                ' A new invoice can be pre-filled with a commissions line or with carrier lines;
                ' if both flags are set, the commissions line wins.
                If facturaComisiones Then
                    CargaConceptoComisiones()
                ElseIf FacturaTransportista Then
                    CargaConceptoTransportistas()
                End If
            Else

                Me.modificando = True
                ' NFacturaAnt records the number the invoice had when it was opened for editing.
                NFacturaAnt = NFactura
                Call CargarFactura(sender, e)
            End If

        Else
            txtNProveedor.Text = NProveedor
            Call CargarConceptosAlbaranes()
        End If

        ' This check runs after loading, so an Archivado flag read from the delivery-note header
        ' disables both modifying and creating.
        If archivado Then

            btnModificar.Enabled = False
            btnNuevo.Enabled = False
        End If

        ' The serial-port reader timer is started last, after all loading is done.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()

    End Sub
    ''' <summary>
    ''' Hides grid columns and panels for features the active version or modules do not use:
    ''' measures in the self-employed version, size and colour when that module is off, and origin
    ''' unless production is enabled.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If VersionAutonomos Then
            CMedida.Visible = False
        End If

        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        If Not moduloProduccion Then
            cOrigen.Visible = False
            PanelOrigen.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Adds a single line with quantity 1 and the commissions total as both price and amount. For
    ''' example, a totalComisiones of 125.5 with a two-decimal DecimCompra format fills both cells
    ''' with 125.50. CalcularImporte and CalcularTotal then refresh the totals.
    ''' </summary>
    Private Sub CargaConceptoComisiones()
        Dim linea As Integer
        linea = dgConceptos.Rows.Add()
        dgConceptos.Rows(linea).Cells(cCantidad.Name).Value = "1"
        dgConceptos.Rows(linea).Cells(cReferencia.Name).Value = ""
        dgConceptos.Rows(linea).Cells(cArticulo.Name).Value = conceptoComisiones
        dgConceptos.Rows(linea).Cells(cColor.Name).Value = ""
        dgConceptos.Rows(linea).Cells(cTalla.Name).Value = ""
        dgConceptos.Rows(linea).Cells(cPrecio.Name).Value = Format(totalComisiones, Aplicacion.Decimales.DecimCompra)
        dgConceptos.Rows(linea).Cells(cDto.Name).Value = ""
        dgConceptos.Rows(linea).Cells(cImporte.Name).Value = Format(totalComisiones, Aplicacion.Decimales.DecimCompra)
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Adds one line per delivery note in Albaranes that has a shipping record; notes with no
    ''' Envios row add nothing. The cost is shipping cost plus insurance, with SQL nulls counted as
    ''' 0, so PrecioCoste 12 and ImpSeguro null give 12. Only the first returned row is used.
    ''' </summary>
    Private Sub CargaConceptoTransportistas()
        Dim dsAlb As DataSet
        dsAlb = New DataSet

        Dim i, j As Integer
        For i = 0 To Albaranes.Length - 1

            ' Quotes in the delivery-note number are doubled so the value stays inside its SQL
            ' string literal.
            ConsultaSQL("SELECT Clientes.Nombre As Cliente, isNull(Envios.PrecioCoste,0)+isNull(Envios.ImpSeguro,0) AS PCoste FROM Envios INNER JOIN Albaranes ON Envios.NAlbaran = Albaranes.NAlbaran " & _
                        " INNER JOIN Clientes ON Albaranes.NCliente = Clientes.NCliente Where Envios.NAlbaran='" & Replace(Albaranes(i), "'", "''") & "'", dsAlb)

            If dsAlb.Tables(0).Rows.Count > 0 Then
                j = dgConceptos.Rows.Add()

                dgConceptos.Rows(j).Cells(cCantidad.Name).Value = "1"
                dgConceptos.Rows(j).Cells(cReferencia.Name).Value = ""
                ' The description joins the delivery-note number to the customer name from the
                ' joined Clientes row.
                dgConceptos.Rows(j).Cells(cArticulo.Name).Value = "Envio Alb. Nº" & Albaranes(i) & " " & ExtraeCampo(dsAlb.Tables(0).Rows(0).Item("Cliente"), "", "dd/MM/yy")
                dgConceptos.Rows(j).Cells(cColor.Name).Value = ""
                dgConceptos.Rows(j).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows(j).Cells(cPrecio.Name).Value = Format(ExtraeCampo(dsAlb.Tables(0).Rows(0).Item("PCoste"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
                dgConceptos.Rows(j).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(j).Cells(cImporte.Name).Value = Format(ExtraeCampo(dsAlb.Tables(0).Rows(0).Item("PCoste"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)

            End If

        Next
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Builds a new invoice from the delivery notes in Albaranes. Header fields come from one note.
    ''' Each note then adds a title row, its non-zero lines and a blank separator row. Finally a
    ''' fresh invoice number is assigned.
    ''' </summary>
    Private Sub CargarConceptosAlbaranes()
        Dim dsCabecera, dsCabeceraAlbaranes As DataSet
        ' Demo limit: once five or more incoming invoices are stored, the method shows a message
        ' and returns before loading anything or assigning a number.
        If versionDemo Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From FacturasEntrada", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco facturas de entrada.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If
        dsCabeceraAlbaranes = New DataSet
        dsCabecera = New DataSet


        ' Bloqueo stays set while rows are added and while CalcularImporte runs at the end. It is
        ' cleared just before CalcularTotal.
        Bloqueo = True


        TotalMateriales = 0


        Dim i, LineaAlb As Integer


        Dim ListaAlbaranes As String = ""

        Dim j As Integer

        ' Builds the SQL IN list. For example, A1 and O'B become 'A1','O''B', and the trailing
        ' comma is removed below. NAlbaranes bounds this loop, while the header query indexes
        ' Albaranes by its length.
        For j = 0 To NAlbaranes - 1

            ListaAlbaranes = ListaAlbaranes & "'" & Replace(Albaranes(j), "'", "''") & "',"


        Next
        If ListaAlbaranes.Length > 1 Then
            ListaAlbaranes = Mid(ListaAlbaranes, 1, ListaAlbaranes.Length - 1)
        End If
        Dim FechaAlb As String
        Dim NAlb As String
        Dim r As DataRow
        ' tablaCargada is false while rows are being added and becomes true only once the grid is
        ' complete.
        tablaCargada = False
        ' Header data (supplier, IVA, retention, payment, expense type, observations and stored
        ' totals) comes only from the note at index Albaranes.Length - 2. Operarios is read from
        ' the BasePrincipal database through SQL Server's database..table naming.
        ConsultaSQL("SELECT Proveedores.NGasto,Proveedores.Nombre AS Proveedor, " & BasePrincipal & "..Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , AlbaranesEntrada.* FROM AlbaranesEntrada INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario  LEFT OUTER JOIN TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON AlbaranesEntrada.TipoIVA = TiposIVA.NIVA   " & _
            "WHERE NAlbaran IN ('" & Replace(Albaranes(Albaranes.Length - 2), "'", "''") & "') ORDER BY Fecha,NAlbaran", dsCabecera)

        If dsCabecera.Tables(0).Rows.Count > 0 Then
            ' The serie is the first character of the note number, so A000123 gives A; it later
            ' prefixes the new invoice number.
            cbSerie.Text = Mid(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("NAlbaran"), "", "dd/MM/yy"), 1, 1)
            txtNProveedor.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
            lblNombre.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Proveedor"), "", "dd/MM/yy")
            chIvaXLinea.Checked = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")
            ivaxlineaCompras = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
            ' archivado is set here and checked by the Load handler after this method returns.
            archivado = IIf(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy") = True, True, False)
            chDescuento.Checked = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Descuento"), False, "dd/MM/yy")
            cbTipoIVA.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
            cbTipoRetencion.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")
            Importe = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
            txtDtoPPago.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("DtoPPago"), 0, "dd/MM/yy")

            lbBase.Text = Format(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy"), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy"), "0.00")
            lbTotal.Text = Format(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy"), "0.00")
            lbNFPago.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("CPago"), "", "dd/MM/yy")
            lbFPago.Text = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("FormaPago"), "", "dd/MM/yy")
            ' The stored FPago value is used directly as the combo index.
            cbFormaPago.SelectedIndex = ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")
            lbImporteRetencion.Text = Format(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy"), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy"), "0.00")
            cbTipoGasto.Text = ExtraeNombreGasto(ExtraeCampo(dsCabecera.Tables(0).Rows(0).Item("NGasto"), "", "dd/MM/yy"))

            ' dpFecha is set to the current time here and reset to today's date, without the time,
            ' once numbering is done.
            dpFecha.Value = Now
            ' dsCabecera is reused for the full list of notes, ordered by date and then number, so
            ' the note groups in the grid follow that order.
            ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran IN (" & ListaAlbaranes & ") ORDER BY Fecha,Nalbaran", dsCabecera)

            For i = 0 To dsCabecera.Tables(0).Rows.Count - 1
                Dim nreg As Integer
                ' Re-reads the note only to get its date for the title row, formatted dd/MM/yy.
                ConsultaSQL("SELECT * FROM AlbaranesEntrada WHERE NAlbaran='" + Replace(dsCabecera.Tables(0).Rows(i)("NAlbaran").ToString, "'", "''") + "'", dsCabeceraAlbaranes)

                If dsCabeceraAlbaranes.Tables(0).Rows.Count > 0 Then
                    FechaAlb = Format(CDate(ExtraeCampo(dsCabeceraAlbaranes.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")), "dd/MM/yy")
                End If
                NAlb = ExtraeCampo(dsCabecera.Tables(0).Rows(i).Item("NAlbaran"), "", "dd/MM/yy")

                ' In the title row only the description is filled: the note number followed by its
                ' date.
                nreg = dgConceptos.Rows.Add()

                dgConceptos.Rows(nreg).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cArticulo.Name).Value = "ALBARAN DE ENTRADA Nº " & NAlb & " ** Fecha: " & FechaAlb & ")"
                dgConceptos.Rows(nreg).Cells(cColor.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cImporte.Name).Value = ""

                ' The line query reuses dsCabeceraAlbaranes; lines come in NConcepto order with
                ' the IVA type name joined in.
                ConsultaSQL("SELECT TiposIva.Nombre as NomIva, DetalleAlbaranEntrada.* FROM DetalleAlbaranEntrada LEFT OUTER JOIN TiposIva ON DetalleAlbaranEntrada.TipoIva=TiposIva.NIva WHERE NAlbaran='" + Replace(dsCabecera.Tables(0).Rows(i).Item("NAlbaran").ToString, "'", "''") + "' ORDER BY NConcepto", dsCabeceraAlbaranes)


                For Each r In dsCabeceraAlbaranes.Tables(0).Rows

                    Dim cantidad As Double = ExtraeCampo(r.Item("Cantidad"), 0, "dd/MM/yy")

                    ' Lines with a zero quantity are left out of the invoice.
                    If cantidad <> 0 Then
                        LineaAlb = dgConceptos.Rows.Add()
                        ' The row Tag holds the article number. For raw material (Origen 2) it is
                        ' left-padded to four digits, so 37 becomes 0037. Other origins, including
                        ' a missing Origen read as 1, keep the number unchanged.
                        dgConceptos.Rows(LineaAlb).Tag = IIf(ExtraeCampo(r.Item("Origen"), 1, "dd/MM/yy") = 2, CStr(ExtraeCampo(r.Item("NArticulo"), "", "dd/MM/yy")).PadLeft(4, "0"c), ExtraeCampo(r.Item("NArticulo"), "", "dd/MM/yy"))
                        dgConceptos.Rows(LineaAlb).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(r.Item("Origen"), 1, "dd/MM/yy") = 2, "Mat. Prima", "Artículo")
                        dgConceptos.Rows(LineaAlb).Cells(cNAlbaran.Name).Value = ExtraeCampo(r.Item("NAlbaran"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCantidad.Name).Value = cantidad
                        dgConceptos.Rows(LineaAlb).Cells(cReferencia.Name).Value = ExtraeCampo(r.Item("Referencia"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCodBarras.Name).Value = ExtraeCampo(r.Item("CodBarras"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCodBarras2.Name).Value = ExtraeCampo(r.Item("CodBarras2"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(r.Item("ReferenciaCliente"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(r.Item("CodBarrasCliente"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(r.Item("ReferenciaProveedor"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(r.Item("CodBarrasProveedor"), "", "dd/MM/yy")

                        dgConceptos.Rows(LineaAlb).Cells(CMedida.Name).Value = ExtraeCampo(r.Item("NMedida"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(r.Item("CantidadMedida"), 1, "dd/MM/yy"))

                        dgConceptos.Rows(LineaAlb).Cells(cArticulo.Name).Value = ExtraeCampo(r.Item("Concepto"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cColor.Name).Value = ExtraeCampo(r.Item("Color"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cTalla.Name).Value = ExtraeCampo(r.Item("Talla"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cPrecio.Name).Value = Format(ExtraeCampo(r.Item("Precio"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)
                        dgConceptos.Rows(LineaAlb).Cells(cDto.Name).Value = ExtraeCampo(r.Item("Dto"), "", "dd/MM/yy")
                        dgConceptos.Rows(LineaAlb).Cells(cImporte.Name).Value = Format(ExtraeCampo(r.Item("Importe"), 0, "dd/MM/yy"), Aplicacion.Decimales.DecimCompra)

                        ' Lines without an IVA type name take the first entry of the IVA column's
                        ' list.
                        If ExtraeCampo(r.Item("NomIva"), "", "dd/MM/yy") <> "" Then
                            dgConceptos.Rows(LineaAlb).Cells(cTipoIva.Name).Value = ExtraeCampo(r.Item("NomIva"), "", "dd/MM/yy")
                        Else
                            dgConceptos.Rows(LineaAlb).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                        End If

                    End If
                Next

                ' A blank separator row closes each note's group.
                nreg = dgConceptos.Rows.Add()
                dgConceptos.Rows(nreg).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cArticulo.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cColor.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cDto.Name).Value = ""
                dgConceptos.Rows(nreg).Cells(cImporte.Name).Value = ""
            Next
        End If
        tablaCargada = True
        ' Habilitar and Bloquear are called with True here, the opposite of the False calls made
        ' in Load.
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()


        ' AsignarCodigoFactura proposes a code that is passed through ComprobarHuecos. NFactura is
        ' the serie plus that number, so A and 00045 give A00045. NuevaFactura marks the invoice
        ' as new.
        lbNFactura.Text = ComprobarHuecos(AsignarCodigoFactura())
        NFactura = cbSerie.Text & lbNFactura.Text
        NuevaFactura = True
        dpFecha.Value = Now.Date
        cbSerie.Enabled = True

        CalcularImporte()
        Bloqueo = False
        CalcularTotal()

    End Sub

End Class
