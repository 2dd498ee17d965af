' Drives the accounting export screens: it fills the returns list (Tabla5) from the database, and
' for four other check-box lists it asks for confirmation, shows dlgSubCuentas for the account
' settings and passes the list to a cont export routine, either the standard one or the A3 one. An
' empty string from the export means success; the standard variants then write the subaccounts
' file to the path in lblRuta2, and every variant stamps lblFecha and calls GuardarRegistro. Any
' other string is the error text, and before showing it the matching Descontabilizar function sets
' the accounted flag back to 0 for each checked row of that list. The date filter controls and the
' select and deselect buttons re-run filtering or the selection totals after they change.
Imports GestionComercial.ModuloComun

Partial Public Class frmContabilidad
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds Tabla5 with the returns of due dates not yet accounted, on unarchived invoices,
    ''' filtered by the series visibility flag verB and the extra clause in Filtro2, and ordered by
    ''' invoice, due and return number. Every row is added checked, so the overall total and the
    ''' selected total start out equal.
    ''' </summary>
    Private Sub GeneraTablaDevoluciones()
        Dim t As Decimal
        Dim ds As New DataSet
        Tabla5.Items.Clear()
        ' Detaching the sorter keeps each new item at the end while filling. With a sorter
        ' attached the list would reorder on each Add, and Items(Count - 1) and Items(i) below
        ' could then point at another row. OrdenarDev is attached again after the loop.
        Tabla5.ListViewItemSorter = Nothing
        ' The CASE maps the numeric class to text, so 2 gives 'Remesa', while 3, NULL and any
        ' unlisted value give 'Contado'. With verB True only series with OcultarSerie = '1' are
        ' returned; with verB False, series with '0' or NULL. Filtro2 is appended as it stands, so
        ' it must be empty or begin with AND.
        ConsultaSQL("SELECT DevolucionesVencimientos.FechaDevolucion,DevolucionesVencimientos.Gasto as GastoDev,DevolucionesVencimientos.Numero as numDev, VencimientosFacturas.NRemesa,VencimientosFacturas.Contabilizado ,VencimientosFacturas.NFactura, Clientes.Nombre AS CLIENTE, VencimientosFacturas.Numero, CASE VencimientosFacturas.Clase " & _
                        " WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' ELSE 'Contado' END as Clase, " & _
                        " VencimientosFacturas.Fecha as FVto, VencimientosFacturas.Total, DevolucionesVencimientos.FechaCobro, VencimientosFacturas.Cobrado, FormasPago.Descripcion as FormaPago" & _
                        " FROM VencimientosFacturas INNER JOIN " & _
                      " Facturas ON VencimientosFacturas.NFactura = Facturas.NFactura INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente " & _
                      " INNER JOIN SeriesFacturas s ON LEFT(Facturas.NFactura,1)=s.Serie " & _
                      " INNER JOIN DevolucionesVencimientos ON VencimientosFacturas.NFactura = DevolucionesVencimientos.NFactura AND " & _
                      " VencimientosFacturas.Numero = DevolucionesVencimientos.NVto LEFT OUTER JOIN FormasPago ON Facturas.CPago = FormasPago.CPago" & _
                      " WHERE (Facturas.Archivado IS NULL OR Facturas.Archivado =0)AND (DevolucionesVencimientos.Contabilizado=0 OR DevolucionesVEncimientos.Contabilizado IS NULL) AND ISNULL(s.OcultarSerie,'0')='" & IIf(verB, "1", "0") & "' " & Filtro2 & " order by DevolucionesVencimientos.NFactura,DevolucionesVencimientos.NVto,DevolucionesVencimientos.Numero", ds)
        Dim i As Integer = 0
        For Each dw As DataRow In ds.Tables(0).Rows
            ' Column layout that DescontabilizarDevoluciones relies on: the item text is NFactura,
            ' and subitem 4 is the due number, which the join makes equal to
            ' DevolucionesVencimientos.NVto.
            Tabla5.Items.Add(ExtraeCampo(dw("NFactura")))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(dw("Cliente")))
            ' FormaPago comes from the LEFT OUTER JOIN, so it is NULL when the invoice's CPago has
            ' no match in FormasPago; this column gets "Contado" as the second argument.
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(dw("FormaPago"), "Contado"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(dw("Clase")))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(dw("Numero")))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(dw("FechaDevolucion"))), "dd/MM/yyyy"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dw("Total")), "0.00"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(CDate(ExtraeCampo(dw("FechaCobro"), Now)), "dd/MM/yyyy"))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(ExtraeCampo(dw("NRemesa"), ""))
            Tabla5.Items(Tabla5.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(dw("GastoDev")), "0.00"))

            ' i equals the index of the item just added, because the list was cleared and the
            ' sorter detached before the loop.
            Tabla5.Items(i).Checked = True
            i += 1
            ' t sums the raw Total of each row. For example, 100.5 and 20 give 120.5, which both
            ' labels show as 120.50.
            t += ExtraeCampo(dw("Total"), 0)
        Next
        Tabla5.ListViewItemSorter = OrdenarDev
        Tabla5.EndUpdate()
        lbTotalDevoluciones.Text = Format(t, "#,##0.00")
        lbTotalDevolucionesSeleccionadas.Text = Format(t, "#,##0.00")
    End Sub
    ''' <summary>
    ''' Builds the date part of Filtro2 from the Tabla5 date controls and reloads the returns list.
    ''' </summary>
    Private Sub Filtrar5()
        Dim fecha As String
        Dim busca As String
        If chFecha5.Checked Then
            ' BETWEEN includes both bounds. The dates are sent as dd/MM/yy text, so the server's
            ' date format setting decides how they are read.
            fecha = " AND DevolucionesVencimientos.FechaDevolucion BETWEEN '" & Format(dtDesde5.Value, "dd/MM/yy") & "' AND '" & Format(dtHasta5.Value, "dd/MM/yy") & "'"
        Else
            fecha = ""
        End If
        ' Filtro2 is the field that GeneraTablaDevoluciones appends to its WHERE clause; while
        ' chFecha5 is unchecked, no date limit applies.
        Filtro2 = fecha & busca
        GeneraTablaDevoluciones()
    End Sub
    ''' <summary>
    ''' Exports the checked rows of Tabla through cont.Contabilizar, using txtSubEmitidas,
    ''' txtSuplidos, dsIva, dsRetenciones and DigitosSubCuenta read from the accepted dialog.
    ''' </summary>
    Private Sub GenerarFichero()

        Dim r As Boolean
        ' Nothing is done unless the user answers Yes and then accepts the dialog with Aceptar
        ' True.
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.Contabilizar(Tabla, lblRuta.Text, dlgSub.txtSubEmitidas.Text, dlgSub.txtSuplidos.Text, dlgSub.dsIva, dlgSub.dsRetenciones, dlgSub.DigitosSubCuenta)
        ' An empty result is success; any other text is the error message shown in the failure
        ' branch.
        If res = "" Then
            ' The subaccounts file goes to the path in lblRuta2, apart from the entries file in
            ' lblRuta, and it is written only after the entries export succeeds.
            Module1.GenerarSubcuentas(Tabla, lblRuta2.Text)
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            ' On failure the checked rows of Tabla get Facturas.Contabilizado set back to 0,
            ' matched on the code in column 1.
            r = DescontabilizarIngresos()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' A3 variant of GenerarFichero: it sets contA3 on the dialog before showing it, calls
    ''' cont.ContabilizarA3 with an empty string as the fourth argument, and writes no subaccounts
    ''' file on success.
    ''' </summary>
    Private Sub GenerarFicheroA3()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.contA3 = True
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarA3(Tabla, lblRuta.Text, dlgSub.txtSubEmitidas.Text, "", dlgSub.txtSuplidos.Text, dlgSub.dsIva, dlgSub.dsRetenciones, dlgSub.DigitosSubCuenta)
        If res = "" Then
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarIngresos()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' Sets DevolucionesVencimientos.Contabilizado to 0 for each checked Tabla5 row, keyed by
    ''' invoice (column 0) and due number (column 4). The return's own number is not in the key, so
    ''' every return on that due is cleared. Returns True when all updates run and False as soon as
    ''' one throws; updates already executed stay in place.
    ''' </summary>
    Private Function DescontabilizarDevoluciones() As Boolean
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Conexion
        Dim strs As String
        ' Conexion must be closed on entry, because opening an already open SqlConnection throws.
        ' It is closed again after the Try on both the success and the exception path.
        Conexion.Open()
        Try

            For i As Integer = 0 To Tabla5.Items.Count - 1
                If Tabla5.Items(i).Checked Then

                    strs = "UPDATE DevolucionesVencimientos SET Contabilizado=0 WHERE NFactura=@NFactura and NVto=@NVto"
                    Cmd.CommandText = strs
                    ' The same command object is reused for every row, so the previous row's
                    ' parameters are cleared before the new ones are added.
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@NFactura", Tabla5.Items(i).SubItems(0).Text)
                    Cmd.Parameters.AddWithValue("@NVto", Tabla5.Items(i).SubItems(4).Text)
                    Cmd.ExecuteNonQuery()
                End If
            Next
            DescontabilizarDevoluciones = True
        Catch ex As Exception
            DescontabilizarDevoluciones = False
        End Try
        Conexion.Close()
    End Function
    ''' <summary>
    ''' Same pattern for Tabla: sets Facturas.Contabilizado to 0 for each checked row, matched on
    ''' the Codigo text in column 1, and returns True only if every update runs.
    ''' </summary>
    Private Function DescontabilizarIngresos() As Boolean
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Conexion
        Dim strs As String
        Conexion.Open()
        Try
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items(i).Checked Then

                    strs = "UPDATE Facturas SET Contabilizado=0 WHERE Codigo=@Codigo"
                    Cmd.CommandText = strs
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@Codigo", Tabla.Items(i).SubItems(1).Text)
                    Cmd.ExecuteNonQuery()

                End If
            Next
            DescontabilizarIngresos = True
        Catch ex As Exception
            DescontabilizarIngresos = False
        End Try
        Conexion.Close()
    End Function
    ''' <summary>
    ''' Resets, for each checked Tabla2 row, the flag that matches the row's kind. For example, a
    ''' NEGOCIACION row clears ContabilizadaNegociacion, and any text other than RECEPCION or
    ''' NEGOCIACION, including empty, clears Contabilizado.
    ''' </summary>
    Private Function DescontabilizarCobros() As Boolean
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Conexion
        Dim strs As String
        Conexion.Open()
        Try
            For i As Integer = 0 To Tabla2.Items.Count - 1
                If Tabla2.Items(i).Checked Then

                    ' Tabla2 column 9 holds the kind of the row, which names the mark the export
                    ' sets; the due is keyed by its invoice (Text) and number (column 4).
                    Select Case Tabla2.Items(i).SubItems(9).Text
                        Case "RECEPCION"
                            strs = "UPDATE VencimientosFacturas SET ContabilizadoAdelanto=0 WHERE NFactura=@NFactura AND Numero=@Numero"
                        Case "NEGOCIACION"
                            strs = "UPDATE VencimientosFacturas SET ContabilizadaNegociacion=0 WHERE NFactura=@NFactura AND Numero=@Numero"
                        Case Else
                            strs = "UPDATE VencimientosFacturas SET Contabilizado=0 WHERE NFactura=@NFactura AND Numero=@Numero"
                    End Select
                    Cmd.CommandText = strs
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@NFactura", Tabla2.Items(i).Text)
                    Cmd.Parameters.AddWithValue("@Numero", Tabla2.Items(i).SubItems(4).Text)
                    Cmd.ExecuteNonQuery()

                End If
            Next
            DescontabilizarCobros = True
        Catch ex As Exception
            DescontabilizarCobros = False
        End Try
        Conexion.Close()
    End Function
    ''' <summary>
    ''' Export for Tabla2 through cont.ContabilizarPagos, using txtCobro, txtSubDevoluciones,
    ''' DigitosSubCuenta and dsBancos from the dialog. On failure DescontabilizarCobros resets the
    ''' checked rows.
    ''' </summary>
    Private Sub GenerarFichero2()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarPagos(Tabla2, lblRuta.Text, dlgSub.txtCobro.Text, dlgSub.txtSubDevoluciones.Text, dlgSub.DigitosSubCuenta, dlgSub.dsBancos)
        If res = "" Then
            Module1.GenerarSubcuentas(Tabla2, lblRuta2.Text)
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarCobros()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' A3 variant for Tabla2: it passes no txtSubDevoluciones value, sets contA3 on the dialog, and
    ''' writes no subaccounts file.
    ''' </summary>
    Private Sub GenerarFichero2A3()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.contA3 = True
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarPagosA3(Tabla2, lblRuta.Text, dlgSub.txtCobro.Text, dlgSub.DigitosSubCuenta, dlgSub.dsBancos)
        If res = "" Then
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarCobros()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' Export for Tabla3 through cont.ContabilizarFacturasProveedor. Unlike the Tabla and Tabla2
    ''' exports, the subaccounts file is written by cont.GenerarSubcuentas2 rather than
    ''' Module1.GenerarSubcuentas.
    ''' </summary>
    Private Sub GenerarFichero3()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarFacturasProveedor(Tabla3, lblRuta.Text, dlgSub.txtCompras.Text, "", dlgSub.txtSuplidos.Text, dlgSub.dsIva, dlgSub.DigitosSubCuenta)
        If res = "" Then
            cont.GenerarSubcuentas2(Tabla3, lblRuta2.Text)
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarFacturasProveedor()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' A3 variant for Tabla3. On failure it resets FacturasEntrada through
    ''' DescontabilizarFacturasProveedor, as the standard variant does.
    ''' </summary>
    Private Sub GenerarFichero3A3()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.contA3 = True
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarFacturasProveedorA3(Tabla3, lblRuta.Text, dlgSub.txtCompras.Text, "", dlgSub.txtSuplidos.Text, dlgSub.dsIva, dlgSub.DigitosSubCuenta)
        If res = "" Then
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarFacturasProveedor()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' Sets the Contabilizada column of FacturasEntrada to 0 for each checked Tabla3 row, matched
    ''' on the Codigo in column 1. Returns True only if every update runs, with the same open and
    ''' close rule as the other reset functions.
    ''' </summary>
    Private Function DescontabilizarFacturasProveedor() As Boolean
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Conexion
        Dim strs As String
        Conexion.Open()
        Try
            For i As Integer = 0 To Tabla3.Items.Count - 1
                If Tabla3.Items(i).Checked Then

                    strs = "UPDATE FacturasEntrada SET Contabilizada=0 WHERE Codigo=@Codigo"
                    Cmd.CommandText = strs
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@Codigo", Tabla3.Items(i).SubItems(1).Text)
                    Cmd.ExecuteNonQuery()

                End If
            Next
            DescontabilizarFacturasProveedor = True
        Catch ex As Exception
            DescontabilizarFacturasProveedor = False
        End Try
        Conexion.Close()
    End Function
    ''' <summary>
    ''' Export for Tabla4 through cont.ContabilizarPagosFacturas, using txtPagoContado,
    ''' DigitosSubCuenta and dsBancos. On success the subaccounts file is written by
    ''' cont.GenerarSubcuentas2.
    ''' </summary>
    Private Sub GenerarFichero4()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarPagosFacturas(Tabla4, lblRuta.Text, dlgSub.txtPagoContado.Text, dlgSub.DigitosSubCuenta, dlgSub.dsBancos)
        If res = "" Then
            cont.GenerarSubcuentas2(Tabla4, lblRuta2.Text)
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarPagos()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' A3 variant for Tabla4: it sets contA3 on the dialog, calls ContabilizarPagosFacturasA3, and
    ''' writes no subaccounts file.
    ''' </summary>
    Private Sub GenerarFichero4A3()

        Dim r As Boolean
        If MsgBox("¿Desea generar el fichero de apuntes y marcar los registros seleccionados como contabilizados?", vbInformation + vbYesNo) <> vbYes Then Exit Sub
        Dim dlgSub As New dlgSubCuentas
        dlgSub.Owner = Me
        dlgSub.contA3 = True
        dlgSub.ShowDialog()
        If dlgSub.Aceptar = False Then Exit Sub
        Dim res As String = cont.ContabilizarPagosFacturasA3(Tabla4, lblRuta.Text, dlgSub.txtPagoContado.Text, dlgSub.DigitosSubCuenta, dlgSub.dsBancos)
        If res = "" Then
            lblFecha.Text = Format(Now, "dd/MM/yyyy HH:mm:ss")
            GuardarRegistro()
            MsgBox("El archivo ha sido generado con éxito", vbInformation)
        Else

            'DESCONTABILIZAR SELECCIONADOS
            r = True
            r = DescontabilizarPagos()
            MsgBox("No se ha podido generar el fichero de transpaso." & vbCrLf & "Error: " & res, vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' Sets VencimientosFacturasEntrada.Contabilizado to 0 for each checked Tabla4 row, matched by
    ''' the Codigo in column 1, so that column must hold the due's own code rather than the
    ''' invoice's.
    ''' </summary>
    Private Function DescontabilizarPagos() As Boolean
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Conexion
        Dim strs As String
        Conexion.Open()
        Try
            For i As Integer = 0 To Tabla4.Items.Count - 1
                If Tabla4.Items(i).Checked Then

                    strs = "UPDATE VencimientosFacturasEntrada SET Contabilizado=0 WHERE Codigo=@Codigo"
                    Cmd.CommandText = strs
                    Cmd.Parameters.Clear()
                    Cmd.Parameters.AddWithValue("@Codigo", Tabla4.Items(i).SubItems(1).Text)
                    Cmd.ExecuteNonQuery()

                End If
            Next
            DescontabilizarPagos = True
        Catch ex As Exception
            DescontabilizarPagos = False
        End Try
        Conexion.Close()
    End Function
    ''' <summary>
    ''' Shows the date range controls only while the filter is on, then runs Filtrar again so the
    ''' list follows the checkbox at once.
    ''' </summary>
    Private Sub chFecha_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha.CheckedChanged
        If chFecha.Checked Then
            Label4.Visible = True
            Label5.Visible = True
            dtDesde.Visible = True
            dtHasta.Visible = True
        Else
            Label4.Visible = False
            Label5.Visible = False
            dtDesde.Visible = False
            dtHasta.Visible = False
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' Each change to either bound runs the filter again immediately.
    ''' </summary>
    Private Sub dtDesde_ValueChanged(sender As Object, e As EventArgs) Handles dtDesde.ValueChanged
        Filtrar()
    End Sub

    Private Sub dtHasta_ValueChanged(sender As Object, e As EventArgs) Handles dtHasta.ValueChanged
        Filtrar()
    End Sub
    Private Sub btnSeleccionarTodo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo2.Click
        ' The flag stays True while every item is checked and is cleared before the single
        ' CalcularSeleccion2 call, so the selection total is worked out once, for the final state.
        BloquearCalculoSeleccion2 = True
        For Each l As ListViewItem In Tabla2.Items
            l.Checked = True
        Next
        BloquearCalculoSeleccion2 = False
        CalcularSeleccion2()
    End Sub

    Private Sub btnDeseleccionarTodo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeseleccionarTodo1.Click
        ' Same pattern for Tabla: the flag covers the unchecking loop, and CalcularSeleccion1 runs
        ' once at the end.
        BloquearCalculoSeleccion1 = True
        For Each l As ListViewItem In Tabla.Items
            l.Checked = False
        Next
        BloquearCalculoSeleccion1 = False
        CalcularSeleccion1()
    End Sub
    ''' <summary>
    ''' Same show, hide and refilter behaviour for the second list, driving Filtrar2.
    ''' </summary>
    Private Sub chFecha2_CheckedChanged(sender As Object, e As EventArgs) Handles chFecha2.CheckedChanged
        If chFecha2.Checked Then
            Label2.Visible = True
            Label3.Visible = True
            dtDesde2.Visible = True
            dtHasta2.Visible = True
        Else
            Label2.Visible = False
            Label3.Visible = False
            dtDesde2.Visible = False
            dtHasta2.Visible = False
        End If
        Filtrar2()
    End Sub

    ''' <summary>
    ''' Each change to either bound of the second list runs Filtrar2 again immediately.
    ''' </summary>
    Private Sub dtDesde2_ValueChanged(sender As Object, e As EventArgs) Handles dtDesde2.ValueChanged
        Filtrar2()
    End Sub

    Private Sub dtHasta2_ValueChanged(sender As Object, e As EventArgs) Handles dtHasta2.ValueChanged
        Filtrar2()
    End Sub


End Class
