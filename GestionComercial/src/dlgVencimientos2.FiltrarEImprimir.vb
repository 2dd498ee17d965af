' Builds an SQL condition for the due-date list from the form's filter controls, deletes one due
' date and updates its invoice's paid flag, and prints either a listing of the due dates on screen
' or receipts for the selected ones. Filtrar joins independent " AND ..." clauses into Me.Filtro
' and calls GeneraTabla only after Filtro is set. Imprimir reads every row of
' dtVencimientos.DefaultView, while Eliminar and ImprimirRecibos read the rows selected in
' dgVencimientos. Each report is a Crystal Reports document filled from a typed dataset and shown
' through dlgImprimir.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Controles.Mensaje
Imports System.Data.SqlClient
Imports GestionComercial.WordDoc


Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

#Region "Variables"

    'String de los filtros que se aplican al cargar los vencimientos

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Every clause starts with " AND" and an unchecked option adds an empty string, so any mix of
    ''' filters concatenates into one valid condition. For example, checking only client "C1" and
    ''' non-archived gives " AND Facturas.NCliente='C1' And (Facturas.Archivado IS NULL OR
    ''' Facturas.Archivado =0)".
    ''' </summary>
    Private Sub Filtrar()
        'Obtenemos el filtro para la selección de facturas
        Dim sBanco, sCliente, sFechaFactura, sFechaVencimiento, sFechaCobro, sNFactura, sCobrado, sRepresentante, sTipoVenc, sDevuelto, sOperarioCobro As String


        ' The bank filter uses only the first two characters of the combo text, so a text such as
        ' "AB Bank name" filters on BancoEmisor='AB'. The "<NINGUNO>" entry means no bank filter.
        If ckBanco.Checked Then
            If cbBanco.Text = "<NINGUNO>" Then
                sBanco = ""
            Else
                sBanco = " AND VencimientosFacturas.BancoEmisor='" & Mid(cbBanco.Text, 1, 2).Replace("'", "''") & "'"
            End If
        Else
            sBanco = ""
        End If
        ' Single quotes are doubled so a client number containing one does not end the SQL
        ' literal.
        If chCliente.Checked Then sCliente = " AND Facturas.NCliente='" & txtNCliente.Text.Replace("'", "''") & "'" Else sCliente = ""


        If chFechaFactura.Checked Then
            ' Dates are sent as day-first text literals, so the server's date setting must read
            ' them as dd/MM/yyyy.
            sFechaFactura = " AND Facturas.Fecha BETWEEN '" & Format(dtFacturaDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtFacturaHasta.Value, "dd/MM/yyyy") & "' "
        Else
            sFechaFactura = ""
        End If
        If chFechaVencimiento.Checked Then
            sFechaVencimiento = " AND VencimientosFacturas.Fecha BETWEEN '" & Format(dtVencimientoDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtVencimientoHasta.Value, "dd/MM/yyyy") & "' "
        Else
            sFechaVencimiento = ""
        End If
        'Para las fechas de cobro en segundo lugar hay que añadir a las fechas del cobro las fechas de recepcion de pagare/talon 
        If chFechaCobro.Checked Then
            sFechaCobro = " AND VencimientosFacturas.FechaCobro BETWEEN '" & Format(dtCobroDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCobroHasta.Value, "dd/MM/yyyy") & "' "
            ' When only paid due dates are wanted, the paid branch below applies the collection
            ' range itself. This plain FechaCobro clause is dropped so it does not exclude
            ' received cheques and promissory notes that have no collection date yet.
            If chCobrados.Checked Then
                If opCobrados.Checked Then sFechaCobro = ""
            End If
        Else
            sFechaCobro = ""
        End If
        If chNFactura.Checked Then
            ' The LIKE has wildcards on both sides, so "23" matches any invoice number that
            ' contains "23".
            sNFactura = " AND Facturas.NFactura LIKE '%" & txtNFactura.Text.Replace("'", "''") & "%' "
        Else
            sNFactura = ""
        End If

        If chTipo.Checked Then
            ' The class is compared with the combo's position as text, so the third item filters
            ' Clase='2' and the combo order must follow the stored codes.
            sTipoVenc = " AND VencimientosFacturas.Clase ='" & cmbTipo.SelectedIndex & "' "

            ' This sub-filter applies only when its panel is visible and an option other than the
            ' first is chosen. Index 1 gives '1' and any higher index gives '0', and a NULL column
            ' counts as '1'.
            If PanelPagareAlaOrden.Visible And cbPagareAlaOrden.SelectedIndex > 0 Then sTipoVenc &= " AND ISNULL(VencimientosFacturas.PagareAlaOrden,'1') ='" & IIf(cbPagareAlaOrden.SelectedIndex = 1, "1", "0") & "' "
        Else
            sTipoVenc = ""
        End If
        Dim sSerieOculta As String

        ' When hidden series may be shown, sSerieOculta stays Nothing, and VB's & turns that into
        ' an empty string.
        If Not Aplicacion.MostrarSeriesOcultas Then
            sSerieOculta = " AND isnull(SeriesFacturas.OcultarSerie,0)=0"
        End If


        If chCobrados.Checked Then
            If opCobrados.Checked Then
                'Miramos las fechas, siempre en tres filtros el de cobro y los de recepción
                'Las fechas nunca podemos quitarlas porque podemos limitar además por las fechas del 
                'cobro , si no seran todos los cobrados
                'La casilla 'incluir talones y/o pagares recibidos' carga tambien las facturas que hayan recibido
                'cualquiera de ellos, y la fecha de recepcion se filtra con las fechas del cobro
                Dim filtroFechaCobro As String = ""
                Dim filtroFechaRecTalon As String = ""
                Dim filtroFechaRecPagare As String = ""

                ' One date range bounds three columns: the collection date of paid rows and the
                ' reception dates of cheques and notes.
                If chFechaCobro.Checked Then
                    filtroFechaCobro = " AND VencimientosFacturas.FechaCobro BETWEEN '" & Format(dtCobroDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCobroHasta.Value, "dd/MM/yyyy") & "' "
                    filtroFechaRecTalon = " AND VencimientosFacturas.FechaRecepcionTalon BETWEEN '" & Format(dtCobroDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCobroHasta.Value, "dd/MM/yyyy") & "' "
                    filtroFechaRecPagare = " AND VencimientosFacturas.FechaRecepcionPagare BETWEEN '" & Format(dtCobroDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtCobroHasta.Value, "dd/MM/yyyy") & "' "
                End If
                ' The IIf supplies the closing parenthesis in both cases. With the checkbox on,
                ' the condition means paid in range, OR unpaid with a cheque or note received in
                ' range. AND binds tighter than OR inside the added branch.
                sCobrado = " AND ( (VencimientosFacturas.Cobrado=1 " & filtroFechaCobro & ")    " &
                            IIf(ckIncluirTalonesPagaresRecibidos.Checked,
                                " OR (VencimientosFacturas.Cobrado=0 OR VencimientosFacturas.Cobrado IS NULL) AND ( (VencimientosFacturas.RecibidoTalon='True' " & filtroFechaRecTalon & ") or (VencimientosFacturas.RecibidoPagare='True' " & filtroFechaRecPagare & ") ) ) ",
                                ")")

            Else
                If opNoCobrados.Checked Then
                    ' Unpaid here also requires that neither a cheque nor a note was received, and
                    ' ISNULL treats missing flags as 'False'.
                    sCobrado = " AND (VencimientosFacturas.Cobrado=0 OR VencimientosFacturas.Cobrado IS NULL) AND (isNull( VencimientosFacturas.RecibidoTalon,'False')='False' and  isnull(VencimientosFacturas.RecibidoPagare,'False')='False')  "
                Else
                    ' Third option: unpaid but with a cheque or note already received.
                    sCobrado = " AND (VencimientosFacturas.Cobrado=0 OR VencimientosFacturas.Cobrado IS NULL) AND (VencimientosFacturas.RecibidoTalon='True' or VencimientosFacturas.RecibidoPagare='True')  "
                End If
            End If
        Else
            sCobrado = ""
        End If
        If chRepresentante.Checked Then
            ' The CI_AI collation makes the name match ignore case and accents.
            sRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & txtRepresentante.Text.Replace("'", "''") & "%'"
        Else
            sRepresentante = ""
        End If
        If ckDevueltos.Checked Then
            ' SqlBooleano gets True when the first item is chosen or nothing is selected (index 0
            ' or -1), and False otherwise.
            sDevuelto = " AND Devoluciones.Devuelto ='" & SqlBooleano(cbDevueltos.SelectedIndex <= 0) & "' "
        Else
            sDevuelto = ""
        End If
        Dim sArchivado As String
        ' An archive clause is always added, so archived and active invoices never appear
        ' together.
        If Archivado Then
            sArchivado = " And (Facturas.Archivado=1)"
        Else
            sArchivado = " And (Facturas.Archivado IS NULL OR Facturas.Archivado =0)"
        End If
        If ckOperarioCobro.Checked Then
            sOperarioCobro = " AND VencimientosFacturas.NOperarioCobro = '" & TextoNumerico(txtNOperarioCobro.Text, "0", -1, False) & "'"
        Else
            sOperarioCobro = ""
        End If

        ' The order of the parts does not change the result, because every part is joined with
        ' AND.
        Me.Filtro = sBanco & sCliente & sFechaFactura & sFechaVencimiento & sFechaCobro & sNFactura & sTipoVenc & sCobrado & sRepresentante & sArchivado & sSerieOculta & sDevuelto & sOperarioCobro

        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Deletes the due date identified by invoice and number, then sets Facturas.Cobrada from the
    ''' invoice's remaining due dates. It becomes 'Si' if all of them are paid or none remain, and
    ''' 'No' otherwise. For example, with two left and one unpaid, it becomes 'No'.
    ''' </summary>
    Private Sub Eliminar()
        'Procedimiento para eliminar el vencimiento seleccionado
        If dgVencimientos.SelectedRows.Count = 0 Then Exit Sub
        Dim DS As New DataSet
        ' Only the first selected row is used, even if several are selected.
        Dim fRow As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row
        Dim todosCobrados As Boolean = True
        If MsgBox("¿Esta seguro de eliminar el vencimiento seleccionado?", vbCritical + vbYesNo + vbQuestion) = vbYes Then
            EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "' AND Numero='" & CStr(fRow.Item("NVencimiento")).Replace("'", "''") & "'", True, Nothing, Nothing)
            ConsultaSQL("SELECT VencimientosFacturas.Cobrado FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura WHERE Facturas.NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                For Each Fila As DataRow In DS.Tables(0).Rows
                    ' A NULL Cobrado defaults to False, so it counts as unpaid and stops the loop.
                    Dim aux As Boolean = ExtraeCampo(Fila.Item("Cobrado"), False, "dd/MM/yy")
                    If Not aux Then
                        todosCobrados = False
                        Exit For
                    End If
                Next
                If todosCobrados Then
                    EjecutaSQL("UPDATE Facturas SET Cobrada='Si' WHERE NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "'", True, Nothing, Nothing)
                Else
                    EjecutaSQL("UPDATE Facturas SET Cobrada='No' WHERE NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "'", True, Nothing, Nothing)
                End If
            Else
                ' An invoice with no due dates left is marked as paid.
                EjecutaSQL("UPDATE Facturas SET Cobrada='Si' WHERE NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "'", True, Nothing, Nothing)
            End If
            ' inicializeTimer is called only after the delete and the update.
            inicializeTimer()
        End If
    End Sub

    ''' <summary>
    ''' Asks for the report type, copies every row of the current DefaultView into Vencimientos3 and
    ''' the three on-screen totals into TotalVencim. It then shows ListadoCobrosPendientes, or
    ''' ListaVencimientos when the dialog asks for the due-date list.
    ''' </summary>
    Private Sub Imprimir()


        Dim dlg As New dlgTipoImpresionCobros
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.ok Then

            Dim DS As New DataSet1

            Try
                For Each fila As DataRowView In dtVencimientos.DefaultView

                    ' Cobrado is printed as "Sí"/"No" and a missing Devuelto as "No".
                    ' Representante fills two columns, and three columns are left empty.
                    DS.Vencimientos3.AddVencimientos3Row(fila.Item("NFactura"), ExtraeCampo(fila.Item("Representante"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Cliente"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("NVencimiento"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("FechaVencimiento"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Total"), 0, "dd/MM/yy"), IIf(ExtraeCampo(fila.Item("Cobrado"), False, "dd/MM/yy") = True, "Sí", "No"), ExtraeCampo(fila.Item("FechaCobro"), "", "dd/MM/yy"), "", "", "", ExtraeCampo(fila.Item("Devuelto"), "No", "dd/MM/yy"), ExtraeCampo(fila.Item("Representante"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("OperarioCobro"), "", "dd/MM/yy"), ExtraeCampo(fila.Item("Observaciones"), "", "dd/MM/yy"))
                Next
                ' The totals are parsed back from the label texts, so the labels must already
                ' match the loaded rows.
                DS.TotalVencim.AddTotalVencimRow(TextoNumerico(lblTotalCobrado.Text, "0", -1, False), TextoNumerico(lblTotalNoCobrado.Text, "0", -1, False), TextoNumerico(lblTotal.Text, "0", -1, False))
            Catch ex As Exception
                MsgBox("Error cargando datos en el listado", MsgBoxStyle.Critical)
            End Try

            If Not dlg.listadoVencimientos Then
                Try
                    ' The header gets a one-byte logo and the title "Nota" or "Factura", depending
                    ' on whether hidden series are shown.
                    Dim logo(0) As Byte

                    DS.CabeceraFactura.AddCabeceraFacturaRow(logo, "", IIf(Aplicacion.MostrarSeriesOcultas, "Nota", "Factura"), "", "", "", "", "", "")
                Catch ex As Exception
                    MsgBox("Error cargando datos en el listado", MsgBoxStyle.Critical)
                End Try

                Dim Dlg1 As New dlgImprimir
                Dlg1.Owner = Me
                Dim Impresion As New ListadoCobrosPendientes
                Impresion.SetDataSource(DS)
                Dlg1.Impresora.ReportSource = Impresion
                Dlg1.Impresora.Refresh()
                Dlg1.ShowDialog()
            ElseIf dlg.listadoVencimientos = True Then
                Dim Dlg1 As New dlgImprimir
                Dlg1.Owner = Me
                Dim Impresion As New ListaVencimientos
                Impresion.SetDataSource(DS)
                Dlg1.Impresora.ReportSource = Impresion
                Dlg1.Impresora.Refresh()
                Dlg1.ShowDialog()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Prints one receipt per selected row, combining the invoice's address and bank fields, the
    ''' amount in figures and in words, and a place name. The place is asked for once, on the first
    ''' row, and reused for the rest.
    ''' </summary>
    Private Sub ImprimirRecibos()
        Dim DS As New DataSetImp()

        Dim DsFactura As New DataSet
        DS = New DataSetImp()
        Dim dlg As New dlgTipoImpresion()

        ' The valued and non-valued options do not apply to receipts, so they are hidden.
        dlg.rbNoValorado.Visible = False
        dlg.rbValorado.Visible = False

        dlg.ShowDialog()
        If (dlg.ok) Then
            Dim Disenyo As String = dlg.NDiseño
            ' Company data is loaded into DS before any Recibo rows are added.
            Call CargarDatosEmpresa(DS, False, RotateFlipType.Rotate270FlipNone, 210, 1250)

            Dim FechaFactura, Cliente, NombreCliente, NCliente, Dir1, Dir2, Dir3, Codmon, Cta, NumeroCuenta As String
            Dim PobOK As Boolean = False
            Dim Poblacion As String
            For Each dataGridRow As DataGridViewRow In dgVencimientos.SelectedRows

                Dim fRow As DataRow = dataGridRow.DataBoundItem.Row
                ' The invoice is read again from Facturas because the grid row lacks the address
                ' and account fields.
                ConsultaSQL("SELECT Facturas.* FROM Facturas WHERE Facturas.NFactura='" & CStr(fRow.Item("NFactura")).Replace("'", "''") & "'", DsFactura)
                If DsFactura.Tables(0).Rows.Count > 0 Then
                    FechaFactura = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")
                    Cliente = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("Cliente"), "", "dd/MM/yy")
                    NombreCliente = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("NombreComercialCliente"), "", "dd/MM/yy")
                    NCliente = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                    Dir1 = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("DireccionEntrega"), "", "dd/MM/yy")
                    ' Postal code and town are joined into one line. The account is built from its
                    ' entity, office and check-digit parts separated by spaces.
                    Dir2 = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy") + " " + ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
                    Dir3 = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy")
                    Codmon = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("NombreCuenta"), "", "dd/MM/yy")
                    Cta = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("EntidadCuenta"), "", "dd/MM/yy") + " " + ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("OficinaCuenta"), "", "dd/MM/yy") + " " + ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("DCCuenta"), "", "dd/MM/yy")
                    NumeroCuenta = ExtraeCampo(DsFactura.Tables(0).Rows(0).Item("CuentaCuenta"), "", "dd/MM/yy")
                End If

                ' The amount is written out in words and uppercased for the receipt.
                Dim textoMoneda As String = Moneda_A_Letras(ExtraeCampo(fRow.Item("Total"), 0, "dd/MM/yy")).ToUpper()
                If Not PobOK Then
                    Dim dlgpob = New dlgPoblacion()
                    dlgpob.vencimiento = "Vencimiento Nº " & CStr(fRow.Item("NVencimiento"))

                    dlgpob.Owner = Me
                    dlgpob.ShowDialog()

                    If dlgpob.ok Then
                        Poblacion = dlgpob.poblacion
                        ' The amount is padded with asterisks and formatted with two decimals, so
                        ' 1234.5 becomes "********1,234.50 EUR", with separators set by the
                        ' current culture.
                        DS.Recibo.AddReciboRow(Poblacion, FechaFactura, "********" & Format(CDbl(ExtraeCampo(fRow.Item("Total"), 0, "dd/MM/yy")), "#,##0.00") & " EUR", ExtraeCampo(fRow.Item("FechaVencimiento"), "", "dd/MM/yy"),
                                               Cliente, Dir1, Dir2, Dir3, ExtraeCampo(fRow.Item("NFactura"), "", "dd/MM/yy"), textoMoneda, Codmon, Cta, NumeroCuenta, NCliente, NombreCliente)
                        PobOK = True
                    Else
                        ' Cancelling the place dialog on the first row leaves without printing
                        ' anything.
                        Exit Sub
                    End If
                Else
                    DS.Recibo.AddReciboRow(Poblacion, FechaFactura, "********" & Format(CDbl(ExtraeCampo(fRow.Item("Total"), 0, "dd/MM/yy")), "#,##0.00") & " EUR", ExtraeCampo(fRow.Item("FechaVencimiento"), "", "dd/MM/yy"),
                                                Cliente, Dir1, Dir2, Dir3, ExtraeCampo(fRow.Item("NFactura"), "", "dd/MM/yy"), textoMoneda, Codmon, Cta, NumeroCuenta, NCliente, NombreCliente)
                End If


            Next

            ' Impresion is declared without a type so that it can hold either a loaded custom
            ' design or the default recibos report.
            Dim Impresion
            If Disenyo <> "" Then
                ' A named design is loaded for the receipt type. If loading returns Nothing, the
                ' default report is used.
                Impresion = clsDiseñosImpresion.CargarDiseñoImpresion(Disenyo, clsDiseñosImpresion.TiposImpresiones.Recibos)
                If IsNothing(Impresion) Then
                    Impresion = New recibos
                End If
            Else
                Impresion = New recibos
            End If

            Dim dlgImp As New dlgImprimir

            ' The data source is set before the report is given to the viewer, and then the viewer
            ' is refreshed.
            Impresion.SetDataSource(DS)

            dlgImp.Impresora.ReportSource = Impresion
            dlgImp.Impresora.Refresh()
            dlgImp.ShowDialog()

        End If
    End Sub

#End Region


End Class
