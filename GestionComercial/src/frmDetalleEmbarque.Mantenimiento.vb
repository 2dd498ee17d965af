' Handles maintenance of one shipment in this form: starting a new record, editing, cancelling,
' saving through clsEmbarque and printing, plus shared helpers that move raw-material stock per
' warehouse location. Nuevo and Modificar unlock the controls, Cancelar and Guardar lock them
' again, and Limpiar resets the screen between records. The flags NuevoPedido, ModificarAlbaran,
' NAlbaran and NAlbaranAnt are shared by these routines and record which mode the form is in and
' which number is loaded.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the next number as the two-digit year plus a five-digit sequence, from the highest
    ''' existing number that starts with the series and year; for example in 2024 it returns
    ''' "2400001" when nothing matches.
    ''' </summary>
    Private Function AsignarCodigoPedido() As String
        Dim Datos As New DataSet
        ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM AlbaranesEntrada WHERE NAlbaran LIKE '" & Replace(cbSerie.Text, "'", "''") & Mid(Year(Now()), 3, 4) & "%'", Datos)
        If ExtraeCampo(Datos.Tables(0).Rows.Item(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Mid(Year(Now()), 3, 4) & "00001"
        Else
            ' Characters 4 to 8 of the maximum are read as the sequence, which fits a
            ' one-character series; for example "A2400017" gives "00017", plus one gives
            ' "2400018".
            Return Mid(Year(Now()), 3, 4) & Format(CDbl(Mid(ExtraeCampo(Datos.Tables(0).Rows.Item(0).Item(0), "", "dd/MM/yy"), 4, 5)) + 1, "00000")
        End If
    End Function

    ''' <summary>
    ''' Resets header fields, totals, concept and due-date grids and the running amounts;
    ''' cbFormaPago needs at least one item, because setting SelectedIndex to 0 on an empty list
    ''' throws.
    ''' </summary>
    Private Sub Limpiar()
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date
        txtObservaciones.Text = ""
        txtNPedidoCliente.Text = ""
        cbFormaPago.SelectedIndex = 0
        lbImporteRecargo.Text = "0.00"
        dgConceptos.Rows.Clear()
        chDescuento.Checked = False
        lbBase.Text = "0.00"
        lbBase2.Text = "0.00"
        lbImporteIVA.Text = "0.00"
        lbImporteRetencion.Text = "0.00"
        txtDtoPPago.Text = ""
        lblTotalVencim.Text = ""
        lbTotal.Text = "0.00"
        ' Dropping the previous number here means it is only set again by Modificar.
        NAlbaranAnt = ""
        Vencim.Vencimientos.Clear()
        Vencim.Vencimientos.Rows.Clear()

        dgVencimientos.Rows.Clear()

        Importe = 0
        ImporteTotal = 0
    End Sub

    Private Sub Nuevo()

        If versionDemo Then
            Dim Datos As New DataSet
            ConsultaSQL("Select Count(*) From AlbaranesEntrada", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                ' The demo build refuses a sixth entry record, counting every row in
                ' AlbaranesEntrada whatever its series.
                If ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco albaranes de entrada.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

        End If


        Habilitar(True)
        Bloquear(True)
        ' Limpiar must run before the code is assigned because it blanks lbCodigo.
        Limpiar()
        txtNProveedor.Focus()
        lbCodigo.Text = AsignarCodigoPedido()
        ' The full number is the series text followed by the year-and-sequence code.
        NAlbaran = cbSerie.Text & lbCodigo.Text
        cbSerie.Enabled = True
        NuevoPedido = True
    End Sub

    Private Sub frmDetalleEmbarque_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hides the window's control box each time the form is resized.
        ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' When GetAvailableName returns False no new record is started.
        If Not Principal.GetAvailableName("Nuevo Pedido Ent.") Then Exit Sub

        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub


    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Commits any cell still being edited in both grids before Guardar runs.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()

        Guardar(sender, e)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)

    End Sub

    Public Sub Modificar()


        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoPedido = False
        ModificarAlbaran = True
        ' Keeps the number as it was before editing, so the loaded record can still be identified
        ' if the number changes.
        NAlbaranAnt = NAlbaran
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        Habilitar(False)
        Bloquear(False)
        Limpiar()
        ' A new record that was never saved has nothing to modify or print, so those buttons are
        ' turned off.
        If NuevoPedido Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Saves the shipment through clsEmbarque with the date and notes of the header; a refusal
    ''' (no shipping line or forwarder...) is shown and the window stays in edit mode.
    ''' </summary>
    Private Sub Guardar(ByVal sender As Object, ByVal e As Object)
        Dim MensajeError As String = ""
        ' The clsEmbarque object is created on first save and reused afterwards.
        If Embarque Is Nothing Then Embarque = New clsEmbarque
        Embarque.FechaEmbarque = dtFecha.Value
        Embarque.Observaciones = txtObservaciones.Text
        If Not Embarque.Guardar(MensajeError) Then
            MsgBox(MensajeError, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The number shown comes from the shipment object after it saves, not from
        ' AsignarCodigoPedido.
        NAlbaran = Embarque.NEmbarque
        lbCodigo.Text = NAlbaran
        Habilitar(False)
        Bloquear(False)
    End Sub


    ''' <summary>
    ''' Does nothing for an empty number; otherwise it sums the quantities per article, colour,
    ''' size, measure, origin and location, then subtracts each row whose Origen is 2 from
    ''' raw-material stock.
    ''' </summary>
    Public Shared Function ExtraerStockAlbaran(ByVal NAlb As String) As Boolean
        If NAlb <> "" Then
            Dim Datos As New DataTable
            ConsultaSQL("Select DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura,SUM(DetalleAlbaranEntradaUbicaciones.Cantidad) AS Cantidad From DetalleAlbaranEntrada INNER JOIN  DetalleAlbaranEntradaUbicaciones ON DetalleAlbaranEntrada.NAlbaran = DetalleAlbaranEntradaUbicaciones.NAlbaran AND DetalleAlbaranEntrada.NConcepto = DetalleAlbaranEntradaUbicaciones.NConcepto WHERE DetalleAlbaranEntrada.NAlbaran='" & Replace(NAlb, "'", "''") & "' GROUP BY DetalleAlbaranEntrada.Origen,DetalleAlbaranEntrada.NArticulo,DetalleAlbaranEntrada.Color,DetalleAlbaranEntrada.Talla,DetalleAlbaranEntrada.NMedida,DetalleAlbaranEntrada.CantidadMedida,DetalleAlbaranEntradaUbicaciones.NAlmacen,DetalleAlbaranEntradaUbicaciones.NPasillo,DetalleAlbaranEntradaUbicaciones.Hilera,DetalleAlbaranEntradaUbicaciones.Altura", Datos, -1)

            For Each Dat As DataRow In Datos.Rows
                If ExtraeCampo(Dat.Item("Origen"), 1, "dd/MM/yy") = 2 Then
                    ' The article number is left-padded with zeros to four characters, so "7"
                    ' becomes "0007".
                    OperacionStockMateriasPrimas(CStr(ExtraeCampo(Dat.Item("NArticulo"), "", "dd/MM/yy")).PadLeft(4, "0"c), ExtraeCampo(Dat.Item("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(Dat.Item("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(Dat.Item("Hilera"), "", "dd/MM/yy"), ExtraeCampo(Dat.Item("Altura"), "", "dd/MM/yy"), ExtraeCampo(Dat.Item("Cantidad"), 0, "dd/MM/yy"), clsDatosArticulo.OperacionesStock.Restar)
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Doubles apostrophes in each key so they can sit inside the quoted SQL literals; then either
    ''' inserts a new location row or adjusts the existing one.
    ''' </summary>
    Public Shared Sub OperacionStockMateriasPrimas(ByVal NMateriaPrima As String, ByVal NAlmacen As String, ByVal Pasillo As String, ByVal Hilera As String, ByVal Altura As String, ByVal Cantidad As Decimal, ByVal Operacion As clsDatosArticulo.OperacionesStock)
        NMateriaPrima = Replace(NMateriaPrima, "'", "''")
        NAlmacen = Replace(NAlmacen, "'", "''")
        Pasillo = Replace(Pasillo, "'", "''")
        Hilera = Replace(Hilera, "'", "''")
        Altura = Replace(Altura, "'", "''")
        Dim Datos As New DataTable
        ConsultaSQL("Select * from StockUbicacionMP  where NMateriaPrima='" & NMateriaPrima & "' and NAlmacen='" & NAlmacen & "' and nPasillo='" & Pasillo & "' and hilera='" & Hilera & "' and altura='" & Altura & "'", Datos, -1)
        If Datos.Rows.Count <= 0 Then
            ' A new row starts at the signed quantity, so subtracting 3 where nothing exists
            ' stores -3; commas become dots so a value like "2,5" is written as 2.5.
            EjecutaSQL("Insert into StockUbicacionMP (NMateriaPrima,Nalmacen,NPasillo,Hilera,altura,cantidad) values ('" & NMateriaPrima & "','" & NAlmacen & "','" & Pasillo & "','" & Hilera & "','" & Altura & "','" & Replace(IIf(Operacion = clsDatosArticulo.OperacionesStock.Sumar, 1, -1) * Cantidad, ",", ".") & "')", True, Nothing, Nothing)
        Else
            ' isnull treats a null stored quantity as zero before adding or subtracting.
            EjecutaSQL("Update StockUbicacionMP set Cantidad=isnull(Cantidad,0) " & IIf(Operacion = clsDatosArticulo.OperacionesStock.Sumar, "+", "-") & " '" & Replace(Cantidad, ",", ".") & "' where NMateriaPrima='" & NMateriaPrima & "' and NAlmacen='" & NAlmacen & "' and nPasillo='" & Pasillo & "' and hilera='" & Hilera & "' and altura='" & Altura & "'", True, Nothing, Nothing)
        End If

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' Prints the record identified by series plus code.
        Imprimir(cbSerie.Text & lbCodigo.Text, True, False)
    End Sub

End Class
