''' <summary>
''' Dialog for editing how one due instalment of a received invoice is collected. The caller sets
''' the public fields before showing it: dates as strings where empty means unset, amounts, Tipo as
''' a cmbTipo index and the bank entity code. Load copies those fields into the controls. Aceptar
''' writes the fields back from the controls and sets DialogResult to OK only after its bank check
''' passes, so callers should read the fields only on OK. Several change handlers recompute the
''' visibility of GroupBox2, GroupBox4 and the Talón and Pagaré panels from the payment-date
''' checkbox, the reception dates and the selected type text.
''' </summary>
Public Class dlgCobrarVencimientoFacturaRecibida

    Public FechaVto As String
    Public FechaCobro As String
    Public FechaRecepcionTalon As String
    Public FechaRecepcionPagare As String
    Public FechaVtoPagare As String
    Public FechaVtoTalon As String
    Public Cobrado As Boolean
    Public CantidadCobrada As Double
    Public ImporteVto As Double
    Public Tipo As Integer
    Public Documento As String
    Public VtoDocumento As String
    ''' <summary>
    ''' On entry this is the code looked up to preselect cbEntidad. On OK it is rewritten only when
    ''' a date is set and the type is not Contado.
    ''' </summary>
    Public NEntidad As String

    ' Positions of cmbTipo's items (Talón ... Remesa Exportación): Tipo holds one of them.
    Public Enum Formas_Cobro
        Talon = 0
        Pagare = 1
        Remesa = 2
        Contado = 3
        Transferencia = 4
        Remesa_Exportación = 5
    End Enum

    Private Sub dlgCobrarVencimientoFacturaRecibida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tabla As New DataSet

        ' The combo is filled first and left on "<NINGUNO>", so that entry stays selected if no
        ' entity row matches.
        CargarEntidades()
        ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NEntidad, "'", "''") & "'", Tabla)
        If Tabla.Tables(0).Rows.Count > 0 Then cbEntidad.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Codigo") + " - " + ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"), "", "dd/MM/yy")
        dtFechaVto.Value = FechaVto
        ' An empty pagaré or talón due date falls back to the instalment's own due date.
        dtFechaVtoPagare.Value = IIf(FechaVtoPagare = "", FechaVto, FechaVtoPagare)
        dtFechaVtoTalon.Value = IIf(FechaVtoTalon = "", FechaVto, FechaVtoTalon)
        lbImporteVto.Text = Format(ImporteVto, "0.00")
        txtCantidad.Text = Format(CantidadCobrada, "0.00")
        ' The box is unchecked before the type is selected and before the direct call to
        ' dtFechaCobro_ValueChanged. With FechaCobro empty, that call hides GroupBox2 and
        ' GroupBox4. With FechaCobro set, the handler does nothing.
        dtFechaCobro.Checked = False
        cmbTipo.SelectedIndex = Tipo
        dtFechaCobro_ValueChanged(sender, e)
        txtDocumento.Text = Documento

        If cmbTipo.Text = "Pagaré" Then PanelPagare.Visible = True
        If cmbTipo.Text = "Talón" Then PanelTalon.Visible = True

        ' dtFechaCobro_ValueChanged ignores changes while FechaCobro is non-empty, so GroupBox4
        ' has to be shown here for the bank-related types.
        If FechaCobro <> "" Then
            dtFechaCobro.Value = IIf(FechaCobro = "", "01/01/1900", FechaCobro)
            dtFechaCobro.Checked = True
            If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Pagaré" Or cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Remesa" Or cmbTipo.Text = "Tarjeta" Then
                GroupBox4.Visible = True
            End If
        End If

        If FechaRecepcionPagare <> "" Then
            dpFechaRecepcionPagare.Value = FechaRecepcionPagare
            dpFechaRecepcionPagare.Checked = True
        End If

        If FechaRecepcionTalon <> "" Then
            dpFechaRecepcionTalon.Value = FechaRecepcionTalon
            dpFechaRecepcionTalon.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Items take the form "Codigo - Nombre" after a leading "&lt;NINGUNO&gt;". Selecting index 0
    ''' discards any earlier choice, so callers set cbEntidad.Text afterwards.
    ''' </summary>
    Private Sub CargarEntidades()
        Dim Tabla As New DataSet
        Dim Registro As DataRow

        cbEntidad.Items.Clear()
        cbEntidad.Items.Add("<NINGUNO>")

        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", Tabla)
        For Each Registro In Tabla.Tables(0).Rows
            cbEntidad.Items.Add(ExtraeCampo(Registro.Item("Codigo") + " - " + Registro.Item("Nombre"), "", "dd/MM/yy"))
        Next

        cbEntidad.SelectedIndex = 0
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Copying the full amount makes the comparison below mark the instalment as paid.
        If opCobroTotal.Checked Then txtCantidad.Text = lbImporteVto.Text

        ' Empty text counts as zero. Any other text is converted to Double implicitly.
        CantidadCobrada = IIf(txtCantidad.Text = "", 0, txtCantidad.Text)
        FechaCobro = IIf(dtFechaCobro.Checked, CStr(dtFechaCobro.Value), "")
        FechaVto = dtFechaVto.Value
        FechaRecepcionTalon = IIf(dpFechaRecepcionTalon.Checked, CStr(dpFechaRecepcionTalon.Value), "")
        ' FechaVto has already been updated just above, so an unchecked talón reception takes the
        ' new due date. The pagaré line below works the same way.
        FechaVtoTalon = IIf(dpFechaRecepcionTalon.Checked, CStr(dtFechaVtoTalon.Value), FechaVto)
        FechaRecepcionPagare = IIf(dpFechaRecepcionPagare.Checked, CStr(dpFechaRecepcionPagare.Value), "")
        FechaVtoPagare = IIf(dpFechaRecepcionPagare.Checked, CStr(dtFechaVtoPagare.Value), FechaVto)
        Tipo = cmbTipo.SelectedIndex
        Cobrado = opCobroTotal.Checked

        ' A partial payment that equals the due amount also counts as paid. For example,
        ' ImporteVto 125.50 with 125.50 typed gives Cobrado = True.
        If CantidadCobrada = CDbl(lbImporteVto.Text) Then Cobrado = True

        ' With no payment date, the amount is zeroed and the due item is not marked as paid.
        If FechaCobro = "" Then
            CantidadCobrada = 0
            Cobrado = False
        End If

        Documento = txtDocumento.Text

        ' The check runs after the fields have been overwritten. On failure the dialog stays open
        ' but those fields already hold the edited values.
        If (FechaCobro <> "" Or FechaRecepcionPagare <> "" Or FechaRecepcionTalon <> "") And cmbTipo.Text <> "Contado" And cmbTipo.Text <> "Tarjeta" And cmbTipo.Text <> "Remesa" And cbEntidad.Text = "<NINGUNO>" And GroupBox2.Visible Then
            MsgBox("Debe elegir una entidad bancaria asociada al cobro", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The account code is the combo text before " - ". No bank keeps an empty code.
        If (FechaCobro <> "" Or FechaRecepcionPagare <> "" Or FechaRecepcionTalon <> "") And cmbTipo.Text <> "Contado" Then
            If cbEntidad.Text = "<NINGUNO>" Then
                NEntidad = ""
            ElseIf InStr(cbEntidad.Text, " - ") > 0 Then
                NEntidad = Trim(Mid(cbEntidad.Text, 1, InStr(cbEntidad.Text, " - ") - 1))
            Else
                NEntidad = Trim(cbEntidad.Text)
            End If
        End If

        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' This acts only while FechaCobro is empty. Checking the payment date shows the bank group,
    ''' plus GroupBox4 for Talón, Pagaré, Transferencia, Remesa or Tarjeta.
    ''' </summary>
    Private Sub dtFechaCobro_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtFechaCobro.ValueChanged
        If FechaCobro = "" Then
            If dtFechaCobro.Checked Then
                GroupBox2.Visible = True
                If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Pagaré" Or cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Remesa" Or cmbTipo.Text = "Tarjeta" Then GroupBox4.Visible = True
            Else
                GroupBox2.Visible = False
                GroupBox4.Visible = False
            End If
        End If
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub dlgCobrarVencimientoFacturaRecibida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is handed to SendEnter, and Escape behaves like the Cancel button.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub opCobroTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCobroTotal.CheckedChanged
        ' When the total option is chosen, the amount box and its labels are hidden and the box
        ' holds the full due amount.
        If opCobroTotal.Checked Then
            txtCantidad.Text = lbImporteVto.Text
            txtCantidad.Visible = False
            Label3.Visible = False
            Label8.Visible = False
        Else
            txtCantidad.Visible = True
            Label3.Visible = True
            Label8.Visible = True
        End If
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' This branch can show GroupBox4 but never hides it, so visibility from an earlier state
        ' carries over.
        If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Tarjeta" Or cmbTipo.Text = "Remesa" Then
            If dtFechaCobro.Checked Then GroupBox4.Visible = True
            If cmbTipo.Text = "Talón" Then
                If dpFechaRecepcionTalon.Checked Then GroupBox4.Visible = True
                PanelTalon.Visible = True
            End If
            PanelPagare.Visible = False
        ElseIf cmbTipo.Text = "Pagaré" Then
            PanelTalon.Visible = False
            If dpFechaRecepcionPagare.Checked Then GroupBox4.Visible = True
            PanelPagare.Visible = True
        Else
            GroupBox4.Visible = False
            PanelPagare.Visible = False
            PanelTalon.Visible = False
        End If
    End Sub

    Private Sub btnEntidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntidades.Click
        Dim Dialogo As New dlgEntidadesBancarias
        Dim Tabla As New DataSet

        'Para pasar datos al formulario de entidades, debe indicarse el formulario 'padre'
        Dialogo.Owner = Me

        ' Origen is set before the modal call. The entity list is reloaded afterwards so entities
        ' added in the dialog appear.
        Dialogo.Origen = True
        Dialogo.ShowDialog()
        CargarEntidades()
        ' The reload reset the combo to "<NINGUNO>", so the entity chosen in the dialog is
        ' reapplied by its text.
        If Dialogo.Ok Then cbEntidad.Text = Dialogo.NEntidad & " - " & Dialogo.Nombre

    End Sub

    Private Sub txtDocumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDocumento.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Checking a talón reception date reveals its due-date panel. Unchecking it hides GroupBox4
    ''' only when no payment date is checked.
    ''' </summary>
    Private Sub dpFechaRecepcionTalon_ValueChanged(sender As Object, e As EventArgs) Handles dpFechaRecepcionTalon.ValueChanged
        If dpFechaRecepcionTalon.Checked Then
            PanelVtoTalon.Visible = True
            GroupBox4.Visible = True
        Else
            PanelVtoTalon.Visible = False
            If dtFechaCobro.Checked = False Then GroupBox4.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' This mirrors the talón handler for the pagaré reception date and its due-date panel.
    ''' </summary>
    Private Sub dpFechaRecepcionPagare_ValueChanged(sender As Object, e As EventArgs) Handles dpFechaRecepcionPagare.ValueChanged
        If dpFechaRecepcionPagare.Checked Then
            PanelVtoPagare.Visible = True
            GroupBox4.Visible = True
        Else
            PanelVtoPagare.Visible = False
            If dtFechaCobro.Checked = False Then GroupBox4.Visible = False
        End If
    End Sub
End Class
