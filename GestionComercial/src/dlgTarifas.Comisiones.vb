' Handles the tariff dialog's printing, commission-tier editing, switching between commission
' modes, bulk commission recalculation and assigning tariffs to clients. Printing copies the
' header fields and every row of TablaOperaciones into a DataSetImp, binds it to a
' lstDetalleTarifa report and shows that report in a modal dlgImprimir. Tier rows in TablaBaremos
' are added or edited through a modal dlgBaremoDtosComisiones, and its Ok flag decides whether any
' change is applied. Values travel between the dialog and the list as text, through CStr and CDbl.
' Choosing fixed commission shows its panel and hides TabPage2, and clearing it restores that tab.
Partial Public Class dlgTarifas
    Inherits System.Windows.Forms.Form

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim impTarifas As lstDetalleTarifa
        Dim frmLst As dlgImprimir

        Dim ds As DataSetImp
        Dim Titulo, Subtitulo As String

        ds = New DataSetImp

        Titulo = txtDescripcion.Text
        ' An unchecked flag becomes an empty string, but the vbCrLf after it stays, so the
        ' subtitle can contain blank lines.
        Subtitulo = "Código: " & txtCodigo.Text & vbCrLf & _
                    "Referencia: " & txtReferencia.Text & vbCrLf & _
                    "Descripción: " & txtDescripcion.Text & vbCrLf & _
                    IIf(chDefecto.Checked = True, "Tarifa por defecto", "") & vbCrLf & _
                    IIf(chTPV.Checked = True, "Tarifa TPV", "") & vbCrLf & _
                    IIf(ckDesactivada.Checked = True, "Tarifa desactivada", "")

        ' A single conditions row carries the title and subtitle, and its last three fields are
        ' left empty.
        ds.CondicionesListado.AddCondicionesListadoRow(Titulo, Subtitulo, "", "", "")
        For Each item As ListViewItem In TablaOperaciones.Items
            ' Each row must have at least four cells (text plus three subitems), otherwise
            ' SubItems(3) throws.
            ds.DetalleTarifa.AddDetalleTarifaRow(item.Text, item.SubItems(1).Text, item.SubItems(2).Text, item.SubItems(3).Text)
        Next


        frmLst = New dlgImprimir
        frmLst.Owner = Me

        impTarifas = New lstDetalleTarifa

        impTarifas.SetDataSource(ds)

        frmLst.Impresora.ReportSource = (impTarifas)
        frmLst.Impresora.Refresh()
        ' ShowDialog blocks until the viewer closes, so the viewer and the report are disposed
        ' only after the user is done with them.
        frmLst.ShowDialog()
        frmLst.Dispose()
        impTarifas.Close()
        impTarifas.Dispose()


    End Sub
    Private Sub btnAñadirBaremo_Click(sender As Object, e As EventArgs) Handles btnAñadirBaremo.Click
        Dim frmB As New dlgBaremoDtosComisiones
        frmB.Owner = Me
        frmB.ShowDialog()
        If frmB.Ok = True Then
            ' The order of the SubItems.Add calls must follow the column order: lower bound, upper
            ' bound, commission, offer commission. Nothing here checks whether the new tier
            ' overlaps existing ones.
            TablaBaremos.Items.Add(CStr(frmB.Inferior))
            TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(CStr(frmB.Superior))
            TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(CStr(frmB.Comision))
            TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(CStr(frmB.ComisionOferta))
        End If

    End Sub

    Private Sub btnEliminarBaremo_Click(sender As Object, e As EventArgs) Handles btnEliminarBaremo.Click
        For Each item As ListViewItem In TablaBaremos.SelectedItems
            item.Remove()
        Next
    End Sub

    Private Sub btnModificarBaremo_Click(sender As Object, e As EventArgs) Handles btnModificarBaremo.Click
        If TablaBaremos.SelectedItems.Count > 0 Then
            Dim frmB As New dlgBaremoDtosComisiones
            frmB.Owner = Me
            frmB.Modificar = True
            ' Only the first selected row is loaded. CDbl reads the text written earlier by CStr
            ' under the same culture, and it throws if a cell holds non-numeric text.
            frmB.Inferior = CDbl(TablaBaremos.SelectedItems(0).Text)
            frmB.Superior = CDbl(TablaBaremos.SelectedItems(0).SubItems(cDtoSuperiorBaremos.Index).Text)
            frmB.Comision = CDbl(TablaBaremos.SelectedItems(0).SubItems(cComisionBaremos.Index).Text)
            frmB.ComisionOferta = CDbl(TablaBaremos.SelectedItems(0).SubItems(cComisionOfertaBaremos.Index).Text)
            frmB.ShowDialog()
            If frmB.Ok = True Then
                TablaBaremos.SelectedItems(0).Text = CStr(frmB.Inferior)
                TablaBaremos.SelectedItems(0).SubItems(cDtoSuperiorBaremos.Index).Text = CStr(frmB.Superior)
                TablaBaremos.SelectedItems(0).SubItems(cComisionBaremos.Index).Text = CStr(frmB.Comision)
                TablaBaremos.SelectedItems(0).SubItems(cComisionOfertaBaremos.Index).Text = CStr(frmB.ComisionOferta)
            End If
        End If

    End Sub

    Private Sub opComisionFija_CheckedChanged(sender As Object, e As EventArgs) Handles opComisionFija.CheckedChanged
        If opComisionFija.Checked Then
            PanelComisionFija.Visible = True
            ' The Contains checks keep repeated CheckedChanged events from removing a missing tab
            ' or adding it twice. A re-added tab is placed at the end of the tab strip.
            If TabControl1.TabPages.Contains(TabPage2) Then
                TabControl1.TabPages.Remove(TabPage2)
            End If
        Else
            PanelComisionFija.Visible = False
            If Not TabControl1.TabPages.Contains(TabPage2) Then
                TabControl1.TabPages.Add(TabPage2)
            End If
        End If
    End Sub

    Private Sub btnActualizarComisiones_Click(sender As Object, e As EventArgs) Handles btnActualizarComisiones.Click
        If MsgBox("Esta operación recalculará las comisiones de los representantes en las facturas pendientes de liquidar en base a la configuracion de cada tarifa asignada la cliente." + vbCrLf _
                  + "Esta Opción no se puede deshacer." + vbCrLf _
                  + "¿Está seguro de Continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Runs only when the user answers Yes, and the recalculation cannot be reverted from
            ' this dialog.
            clsFacturaSalida.ActualizarComisionesFacturasNoLiquidadasDesdeTarifas()
        End If
    End Sub

    Private Sub btnAsignartarifasClientes_Click(sender As Object, e As EventArgs) Handles btnAsignartarifasClientes.Click
        Dim frmSG As New dlgAsignarTarifasGruposClientes
        frmSG.Owner = Me
        ' Because And does not short-circuit, ExisteTarifa is called even when the code box is
        ' editable. However, the initial group tariff is preset only for a read-only code that
        ' names an existing tariff.
        If txtCodigo.ReadOnly And
            clsTarifas.ExisteTarifa(CInt(TextoNumerico(txtCodigo.Text, "0", -1, False))) Then
            frmSG.NTarifaGrupoInicial = CInt(TextoNumerico(txtCodigo.Text, "0", -1, False))
        End If
        frmSG.ShowDialog()
    End Sub


End Class
