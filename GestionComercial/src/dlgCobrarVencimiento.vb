' Edits the collection state of one due payment in a modal dialog. The caller fills the public
' fields, Load copies them into the controls, and btnAceptar_Click writes the edited values back
' into the same fields before closing with ok = True and DialogResult.OK. Dates are exchanged as
' "dd/MM/yy" strings, where an empty string means the date is unset. Several handlers keep the
' visibility of GroupBox2 (bank), GroupBox4 and the Talón/Pagaré panels in step with the
' collection date, the payment type and the reception dates.
Option Explicit On

Public Class dlgCobrarVencimiento

    ''' <summary>
    ''' FechaCobro is both an input and an output, and dtFechaCobro_ValueChanged only reacts while
    ''' it is still empty.
    ''' </summary>
    Public FechaVto As String, FechaCobro As String
    Public FechaRecepcionTalon, FechaRecepcionPagare As String, FechaVtoPagare, FechaVtoTalon As String
    Public Cobrado As Boolean, CantidadCobrada As Double, ImporteVto As Double
    ''' <summary>
    ''' Tipo is an index into cmbTipo. NEntidad and BancoEmisor are codes matched against the Codigo
    ''' column on load, and on accept they are rebuilt from the first two characters of the combo
    ''' text.
    ''' </summary>
    Public Tipo As Integer, Documento As String, VtoDocumento As String, NEntidad As String, BancoEmisor As String
    Public NOperarioCobro As Integer, Observaciones As String

    ''' <summary>
    ''' Becomes True only when accept passes the Remesa confirmation and the bank check.
    ''' </summary>
    Public ok As Boolean

    Private Sub dlgCobrarVencimiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Tabla As New DataSet

        ' The lists are filled before any value is selected, because selection needs the items to
        ' exist. CargarEntidades leaves both bank combos on "<NINGUNO>" until a match is found
        ' below.
        CargarOperarios()

        CargarEntidades()

        ' Quotes are doubled so the code stays inside the SQL literal. A found row is shown as
        ' "Codigo - Nombre", the same format as the list items, so the matching entry appears
        ' selected.
        ModuloComun.ConsultaSQL("SELECT * FROM Entidades WHERE Codigo='" & Replace(NEntidad, "'", "''") & "'", Tabla)

        If Tabla.Tables(0).Rows.Count > 0 Then
            cbEntidad.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Codigo") + " - " + _
                ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"), "", "dd/MM/yy")

        End If

        dtFechaVto.Value = FechaVto
        ' The Talón and Pagaré due dates fall back to the main due date when the caller passed
        ' them empty.
        dtFechaVtoPagare.Value = IIf(FechaVtoPagare = "", FechaVto, FechaVtoPagare)
        dtFechaVtoTalon.Value = IIf(FechaVtoTalon = "", FechaVto, FechaVtoTalon)
        lbImporteVto.Text = Format(ImporteVto, "0.00")
        txtCantidad.Text = Format(CantidadCobrada, "0.00")
        ' The picker is unchecked before the handler is called by hand. If FechaCobro is empty,
        ' this hides GroupBox2 and GroupBox4. If it is not empty, the handler does nothing and the
        ' block further down sets the state instead.
        dtFechaCobro.Checked = False
        ' Setting the index raises cmbTipo_SelectedIndexChanged, which sets the panels for the
        ' stored type.
        cmbTipo.SelectedIndex = Tipo
        dtFechaCobro_ValueChanged(sender, e)
        txtDocumento.Text = Documento
        ' Matches against the NOperario value member bound in CargarOperarios.
        cbOperarioCobro.SelectedValue = NOperarioCobro
        txtObservaciones.Text = Observaciones

        ModuloComun.ConsultaSQL("SELECT * FROM EntidadesEmisoras WHERE Codigo='" & Replace(BancoEmisor, "'", "''") & "'", Tabla)

        If Tabla.Tables(0).Rows.Count > 0 Then
            cbBancoEmisor.Text = ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Codigo") + " - " + _
                ExtraeCampo(Tabla.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"), "", "dd/MM/yy")

        End If

        If cmbTipo.Text = "Pagaré" Then PanelPagare.Visible = True

        If cmbTipo.Text = "Talón" Then PanelTalon.Visible = True

        ' With an existing collection date, the picker is checked and GroupBox4 is shown for the
        ' listed types. The handler ignores this because FechaCobro is already non-empty.
        If FechaCobro <> "" Then
            dtFechaCobro.Value = FechaCobro
            dtFechaCobro.Checked = True

            If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Pagaré" Or _
                cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Remesa Exportación" Or _
                cmbTipo.Text = "Remesa" Then GroupBox4.Visible = True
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
    ''' Binds the combo to the Operarios rows, with NOperario as the value and Nombre as the text.
    ''' When at least one row exists, the first operator is preselected, so SelectedValue is set by
    ''' default.
    ''' </summary>
    Private Sub CargarOperarios()

        Dim Tabla As New DataTable

        ModuloComun.ConsultaSQL("SELECT NOperario, Nombre FROM Operarios", Tabla, -1)

        cbOperarioCobro.ValueMember = "NOperario"
        cbOperarioCobro.DisplayMember = "Nombre"

        cbOperarioCobro.DataSource = Tabla

        If cbOperarioCobro.Items.Count > 0 Then
            cbOperarioCobro.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds both bank combos. Each gets "&lt;NINGUNO&gt;" at index 0, then one "Codigo -
    ''' Nombre" item per row in code order. The selection is reset to index 0, so calling this again
    ''' discards any current choice in both combos.
    ''' </summary>
    Private Sub CargarEntidades()

        Dim Tabla As New DataSet
        Dim Fila As DataRow

        cbEntidad.Items.Clear()

        cbEntidad.Items.Add("<NINGUNO>")

        ModuloComun.ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", Tabla)

        For Each Fila In Tabla.Tables(0).Rows
            cbEntidad.Items.Add(ExtraeCampo(Fila.Item("Codigo") + " - " + _
                    Fila.Item("Nombre"), "", "dd/MM/yy"))
        Next

        cbEntidad.SelectedIndex = 0

        cbBancoEmisor.Items.Clear()
        cbBancoEmisor.Items.Add("<NINGUNO>")

        ModuloComun.ConsultaSQL("SELECT * FROM EntidadesEmisoras ORDER BY Codigo", Tabla)

        For Each Fila In Tabla.Tables(0).Rows
            cbBancoEmisor.Items.Add(ExtraeCampo(Fila.Item("Codigo") + " - " + _
                    Fila.Item("Nombre"), "", "dd/MM/yy"))
        Next

        cbBancoEmisor.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' None of the public fields are touched here, so the caller should read them only when ok is
    ''' True.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Full collection copies the formatted amount, so the comparison further down finds them
        ' equal.
        If opCobroTotal.Checked Then txtCantidad.Text = lbImporteVto.Text

        ' An empty box counts as 0. Any other text is converted implicitly to Double.
        CantidadCobrada = IIf(txtCantidad.Text = "", 0, txtCantidad.Text)

        ' Marking a Remesa as collected needs confirmation. Answering No leaves the dialog open.
        If cmbTipo.Text = "Remesa" And dtFechaCobro.Checked = True Then
            If MsgBox("Para marcar como cobrada una remesa debe proceder a la generación de la misma." + vbNewLine + _
            "¿Está seguro de marcar el vencimiento como cobrado?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        End If

        FechaCobro = IIf(dtFechaCobro.Checked, dtFechaCobro.Value.ToString("dd/MM/yy"), "")
        FechaVto = dtFechaVto.Value.ToString("dd/MM/yy")
        FechaRecepcionTalon = IIf(dpFechaRecepcionTalon.Checked, dpFechaRecepcionTalon.Value.ToString("dd/MM/yy"), "")
        ' When no reception date is checked, the Talón and Pagaré due dates revert to FechaVto.
        FechaVtoTalon = IIf(dpFechaRecepcionTalon.Checked, dtFechaVtoTalon.Value.ToString("dd/MM/yy"), FechaVto)
        FechaRecepcionPagare = IIf(dpFechaRecepcionPagare.Checked, dpFechaRecepcionPagare.Value.ToString("dd/MM/yy"), "")
        FechaVtoPagare = IIf(dpFechaRecepcionPagare.Checked, dtFechaVtoPagare.Value.ToString("dd/MM/yy"), FechaVto)
        Tipo = cmbTipo.SelectedIndex
        Cobrado = opCobroTotal.Checked

        ' The label text is converted to a number for the comparison. For example, an amount of
        ' 120.00 with 120 typed sets Cobrado even when partial collection was chosen. With no
        ' collection date, both values are then forced back to 0 and False.
        If CantidadCobrada = lbImporteVto.Text Then Cobrado = True
        If FechaCobro = "" Then CantidadCobrada = 0 : Cobrado = False

        Documento = txtDocumento.Text
        ' The first two characters of "Codigo - Nombre" are taken as the code, and "<NINGUNO>"
        ' maps to an empty code.
        BancoEmisor = IIf(cbBancoEmisor.Text = "<NINGUNO>", "", Mid(cbBancoEmisor.Text, 1, 2))

        ' A bank is required when any date is set, the type is not Contado or a remesa, and the
        ' bank group is visible. In that case the method exits without closing.
        If (FechaCobro <> "" Or FechaRecepcionPagare <> "" Or FechaRecepcionTalon <> "") And _
            cmbTipo.Text <> "Contado" And cmbTipo.Text <> "Remesa Exportación" And cmbTipo.Text <> "Remesa" And _
            cbEntidad.Text = "<NINGUNO>" And GroupBox2.Visible = True Then
            MsgBox("Debe elegir una entidad bancaria asociada al cobro", MsgBoxStyle.Exclamation)
            Exit Sub
        Else

            ' When no date is set or the type is Contado, NEntidad keeps its incoming value.
            If (FechaCobro <> "" Or FechaRecepcionPagare <> "" Or FechaRecepcionTalon <> "") And _
                cmbTipo.Text <> "Contado" Then NEntidad = IIf(cbEntidad.Text = "<NINGUNO>", "", Mid(cbEntidad.Text, 1, 2))
            NOperarioCobro = ExtraeCampo(cbOperarioCobro.SelectedValue, 0, "dd/MM/yy")
            Observaciones = txtObservaciones.Text

            ok = True

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Only acts while the dialog was opened without a collection date. Checking the date shows the
    ''' bank group, plus GroupBox4 for the listed types. Unchecking it hides both groups.
    ''' </summary>
    Private Sub dtFechaCobro_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaCobro.ValueChanged
        If FechaCobro = "" Then
            If dtFechaCobro.Checked Then
                GroupBox2.Visible = True


                If cmbTipo.Text = "Remesa Exportación" Or cmbTipo.Text = "Talón" Or cmbTipo.Text = "Pagaré" Or _
                    cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Remesa" Then GroupBox4.Visible = True
            Else
                GroupBox2.Visible = False
                GroupBox4.Visible = False

            End If
        End If

    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    ''' <summary>
    ''' Enter is passed on to SendEnter, and Escape behaves as Cancel.
    ''' </summary>
    Private Sub dlgCobrarVencimiento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)

        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Full collection fixes the amount to the due import and hides the amount box and its labels.
    ''' Partial collection shows them again.
    ''' </summary>
    Private Sub opCobroTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCobroTotal.CheckedChanged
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

    ''' <summary>
    ''' In the first branch GroupBox4 is only ever shown, never hidden. Only Talón shows PanelTalon,
    ''' and every branch other than Pagaré hides PanelPagare. Types outside the listed ones hide
    ''' both panels and GroupBox4.
    ''' </summary>
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged

        If cmbTipo.Text = "Talón" Or cmbTipo.Text = "Transferencia" Or cmbTipo.Text = "Remesa Exportación" Or _
            cmbTipo.Text = "Remesa" Then
            If dtFechaCobro.Checked = True Then GroupBox4.Visible = True

            If cmbTipo.Text = "Talón" Then
                If dpFechaRecepcionTalon.Checked = True Then GroupBox4.Visible = True

                PanelTalon.Visible = True
            End If
            PanelPagare.Visible = False
        Else

            If cmbTipo.Text = "Pagaré" Then
                PanelTalon.Visible = False
                If dpFechaRecepcionPagare.Checked = True Then GroupBox4.Visible = True

                PanelPagare.Visible = True

            Else
                GroupBox4.Visible = False
                PanelPagare.Visible = False
                PanelTalon.Visible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' After the bank maintenance dialog closes, both lists are reloaded, which resets the issuing
    ''' bank selection too. The entity returned by the dialog is then selected by its "Codigo -
    ''' Nombre" text.
    ''' </summary>
    Private Sub btnEntidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntidades.Click

        Dim Dialogo As New dlgEntidadesBancarias

        Dialogo.Owner = Me
        Dialogo.Origen = True
        Dialogo.ShowDialog()

        CargarEntidades()

        If Dialogo.Ok Then
            cbEntidad.Text = Dialogo.NEntidad + " - " + Dialogo.Nombre
        End If

    End Sub

    Private Sub txtBancoEmisor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' A checked reception date shows the Talón due-date panel and GroupBox4. When it is unchecked,
    ''' GroupBox4 stays visible only while a collection date is still checked.
    ''' </summary>
    Private Sub dpFechaRecepcionTalon_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFechaRecepcionTalon.ValueChanged
        If dpFechaRecepcionTalon.Checked = True Then
            PanelVtoTalon.Visible = True
            GroupBox4.Visible = True
        Else
            PanelVtoTalon.Visible = False
            If Not dtFechaCobro.Checked Then GroupBox4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as for the Talón reception date, applied to the Pagaré panel.
    ''' </summary>
    Private Sub dpFechaRecepcionPagare_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dpFechaRecepcionPagare.ValueChanged
        If dpFechaRecepcionPagare.Checked = True Then
            PanelVtoPagare.Visible = True
            GroupBox4.Visible = True
        Else
            PanelVtoPagare.Visible = False
            If Not dtFechaCobro.Checked Then GroupBox4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works like btnEntidades_Click for issuing banks. The reload also resets cbEntidad.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Dialogo As New dlgEntidadesEmisoras

        Dialogo.Owner = Me
        Dialogo.Origen = True
        Dialogo.ShowDialog()

        CargarEntidades()

        If Dialogo.Ok Then
            cbBancoEmisor.Text = Dialogo.NEntidad + " - " + Dialogo.Nombre
        End If
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub
End Class
