''' <summary>
''' Lets the user print documents for the delivery notes selected in the dgAlbaranes grid, reading
''' each note's number from the cNAlbaran column. Three buttons print the notes themselves, bulk
''' labels or packing lists, each looping over the selected rows. When the application setting
''' ImpresionAlbaranesPreparacionSolicitarDiseño is on, note and packing-list printing first ask for
''' a design through dlgTipoImpresion. Pressing Enter closes the dialog with OK.
''' </summary>
Public Class dlgAlbaranesPreparacionTermAlm

    Private Sub dlgAlbaranesPreparacionTermAlm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' PerformClick runs btnAceptar_Click, so Enter and the button close the dialog the
                ' same way.
                btnAceptar.PerformClick()
        End Select
    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        If dgAlbaranes.SelectedRows.Count > 0 Then
            Dim NDiseño As String = "0"
            Dim seguir As Boolean = False
            Dim valorado As Boolean = False
            If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                Dim dlg As New dlgTipoImpresion
                dlg.Font = New Font(dlg.Font.FontFamily, 16)
                dlg.Owner = Me
                dlg.ShowDialog()
                If dlg.ok Then
                    NDiseño = dlg.NDiseño
                    valorado = dlg.valorado
                    seguir = True
                End If
            Else
                seguir = True
            End If
            If seguir Then
                For Each r As DataGridViewRow In dgAlbaranes.SelectedRows
                    ' The note is loaded from the grid cell so that its NAlbaran and Valorado
                    ' values can be read.
                    Dim a As New clsAlbaranSalida(r.Cells(cNAlbaran.Name).Value)
                    ' An empty design number becomes "0". For example, if the chooser returns "",
                    ' the note prints with design "0".
                    clsAlbaranSalida.Imprimir(a.NAlbaran, IIf(Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño, valorado, a.Valorado), True, IIf(NDiseño = "", "0", NDiseño), False, Nothing, 1, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
                Next
            End If
        End If
    End Sub

    Private Sub btnImprimirEtiquetas_Click(sender As Object, e As EventArgs) Handles btnImprimirEtiquetas.Click
        Dim dlg As New dlgTipoImpresion
        ' The chooser is always shown here, with its two option groups hidden. With no rows
        ' selected, the loop does nothing.
        dlg.EsBulto = True
        dlg.GroupBox1.Visible = False
        dlg.gbListadoCuadrante.Visible = False
        dlg.ShowDialog()
        If dlg.ok Then
            For Each r As DataGridViewRow In dgAlbaranes.SelectedRows
                clsAlbaranSalida.ImprimirEtiquetasBultosCrystal(r.Cells(cNAlbaran.Name).Value, dlg.NombreDiseño)
            Next
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        If dgAlbaranes.SelectedRows.Count > 0 Then
            Dim NDiseño As String = "0"
            Dim seguir As Boolean = False
            Dim valorado As Boolean = False
            If Aplicacion.ImpresionAlbaranesPreparacionSolicitarDiseño Then
                Dim dlg As New dlgTipoImpresion
                ' Only the design number is taken from the chooser. The valorado flag is set but
                ' never passed to the packing list.
                dlg.GroupBox1.Visible = False
                dlg.gbListadoCuadrante.Visible = False
                dlg.Font = New Font(dlg.Font.FontFamily, 16)
                dlg.Owner = Me
                dlg.ShowDialog()
                If dlg.ok Then
                    NDiseño = dlg.NDiseño
                    seguir = True
                End If
            Else
                seguir = True
            End If
            If seguir Then
                For Each r As DataGridViewRow In dgAlbaranes.SelectedRows
                    Dim a As New clsAlbaranSalida(r.Cells(cNAlbaran.Name).Value)
                    clsAlbaranSalida.ImprimirPackingList(a.NAlbaran, IIf(NDiseño = "", "0", NDiseño), False, Nothing, 1, False, CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
                Next
            End If
        End If
    End Sub

    Private Sub dlgAlbaranesPreparacionTermAlm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
