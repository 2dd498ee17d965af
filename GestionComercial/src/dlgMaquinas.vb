' Maintains machine records in a dialog: a grid lists every machine and the fields below show the
' selected one, which the user can create, edit, save or delete. Selecting a grid row loads that
' record into the shared Maquina instance, and saving, deleting and code assignment all act on
' that instance. Bloquear and Habilitar switch the form between browsing and editing, with
' Modificado recording whether the edit started as new or as a change. The dialog can also pick a
' machine, leaving its code in NMaquina and setting OK before it closes.
Imports GestionComercial.ModuloComun
Public Class dlgMaquinas

#Region " Constructor "

#End Region

#Region " Código "

#Region " Variables "
    ''' <summary>
    ''' True while editing an existing record and false for a new one; Guardar passes it on to
    ''' Maquina.Guardar, and Cancelar uses it to choose between reloading the row and clearing the
    ''' form.
    ''' </summary>
    Private Modificado As Boolean
    Private Bloqueado As Boolean
    ''' <summary>
    ''' The record currently shown. CargarDatosRegistro replaces it on every load, so Guardar,
    ''' Eliminar and AsignarCodigo always work on the last loaded record.
    ''' </summary>
    Private Maquina As New clsMaquina
    Private Codigo As Integer
    ''' <summary>
    ''' Results for the caller, to be read after the dialog closes; they are set only by Validar.
    ''' </summary>
    Public OK As Boolean
    Public NMaquina As Integer

#End Region

#Region " Métodos del sistema "
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The untyped parameter hides the public NMaquina field, so this method never changes the
    ''' value returned to the caller.
    ''' </summary>
    Private Sub CargarDatosRegistro(ByVal NMaquina)
        Maquina = New clsMaquina(NMaquina)

        txtCodigo.Text = Maquina.Codigo
        txtNombre.Text = Maquina.Nombre
        chParos.Checked = Maquina.ControlarParos
        txtMinutosParo.Text = Maquina.MinutosParo
        txtObservaciones.Text = Maquina.Observaciones
    End Sub


    Private Sub dlgMaquinas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Habilitar(False)

        ' Turning off automatic columns keeps only the two designer columns, bound by name to the
        ' Codigo and Nombre columns of the listing table.
        Tabla.AutoGenerateColumns = False
        cCodigo.DataPropertyName = "Codigo"
        cDescripcion.DataPropertyName = "Nombre"

        ' Loads the first row after binding, so the form opens showing a record rather than empty
        ' fields.
        GeneraTabla()
        If Tabla.Rows.Count > 0 Then
            Tabla.Rows(0).Selected = True
            CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
        End If
    End Sub

#End Region

#Region " Métodos propios "
    Private Sub GeneraTabla()
        Dim Dt As New DataTable

        Dt = clsMaquina.ObtenerListado

        ' Rebinding replaces the grid rows; Modificar and Eliminar stay enabled only when at least
        ' one record exists.
        Tabla.DataSource = Dt
        If Dt.Rows.Count > 0 Then
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If

    End Sub

    Private Sub Nuevo()
        Modificado = False
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        ' The code box stays read-only and gets the code proposed by the current Maquina instance,
        ' since the user never types a code.
        txtCodigo.Enabled = False
        txtCodigo.Text = AsignarCodigo()
    End Sub

    Private Function AsignarCodigo() As Integer
        Return Maquina.AsignarCodigo
    End Function

    Private Sub Modificar()
        Modificado = True
        Bloquear(True)
        Habilitar(True)
        txtCodigo.Enabled = False
        txtNombre.Focus()
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
        Modificado = True
    End Sub


    Private Sub Guardar()
        ' Both checks exit early and leave the form in edit mode, so the user can correct the name
        ' and save again.
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir la descripción", vbInformation)
            SetFocus2(txtNombre)
            Exit Sub
        End If

        ' The record's own code is passed with the name, so the repository can tell which record
        ' is being checked.
        Dim Duplicado = Maquina.ComprobarNombreRepetido(txtNombre.Text, CInt(txtCodigo.Text))

        If Duplicado Then
            MsgBox("Ya existe otro registro con el mismo nombre", vbInformation)
            SetFocus2(txtNombre)
            Exit Sub
        End If


        Maquina.Nombre = txtNombre.Text
        Maquina.ControlarParos = chParos.Checked
        ' Val reads the leading digits and gives 0 for empty text, so "" saves 0 and "15" saves
        ' 15.
        Maquina.MinutosParo = CInt(Val(txtMinutosParo.Text))
        Maquina.Observaciones = txtObservaciones.Text

        Maquina.Guardar(Modificado)

        ' The code is saved before the grid is rebound, because selection events during the rebind
        ' may load another record into Maquina.
        Dim NM = Maquina.Codigo
        GeneraTabla()

        Bloquear(False)
        Habilitar(False)

        ' Selecting the saved row again reloads it into the fields and puts it back in view.
        Buscar(NM)

    End Sub

    Private Sub Buscar(ByVal Codigo As Integer)
        Tabla.ClearSelection()
        For Each rw As DataGridViewRow In Tabla.Rows
            ' Only the first row with a matching code is selected and scrolled to; if no row
            ' matches, the grid is left with no selection.
            If rw.Cells(cCodigo.Index).Value = Codigo Then
                rw.Selected = True
                Tabla.FirstDisplayedCell = rw.Cells(cCodigo.Index)
                Exit For
            End If
        Next
    End Sub

    Private Sub Cancelar()
        Bloquear(False)
        Habilitar(False)
        ' Cancelling a change reloads the selected row and throws away the edits. Cancelling a new
        ' record clears the form, because there is no row to go back to.
        If Modificado Then
            CargarDatosRegistro(Tabla.Rows(Tabla.SelectedRows(0).Index).Cells(cCodigo.Index).Value)
        Else
            Limpiar()
            Tabla.ClearSelection()
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If

    End Sub

    Private Sub Eliminar()
        Dim Pre As MsgBoxResult

        Pre = MsgBox("¿Desea eliminar los registros seleccionados?", vbYesNo + vbInformation)
        If Pre = vbYes Then
            ' Each selected row is deleted by its code, so a multi-row selection is removed in one
            ' confirmation.
            For Each rw As DataGridViewRow In Tabla.SelectedRows
                Maquina.Eliminar(rw.Cells(cCodigo.Index).Value)
            Next
            Limpiar()
            Bloquear(False)
            GeneraTabla()

            ' After a delete the first remaining row is shown, just as on load.
            If Tabla.Rows.Count > 0 Then
                Tabla.Rows(0).Selected = True
                CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
            End If
        End If
    End Sub


    Private Sub Habilitar(ByVal activo As Boolean)
        HabilitarControlesForm(TabControl1, activo)
        ' The grid is disabled while editing, so the selection, and with it the loaded record,
        ' cannot change mid-edit.
        Tabla.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Passing True enables only Guardar and Cancelar. Passing False enables every other button and
    ''' disables those two.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnEliminar.Enabled = Not activo
        btnValidar.Enabled = Not activo
    End Sub

    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        chParos.Checked = False
        txtMinutosParo.Text = ""
        ' The stop minutes always reset to "0" rather than empty.
        txtMinutosParo.Text = "0"
    End Sub
#End Region

#Region " Eventos "

#Region " Formulario "
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub dlgMaquinas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' PerformClick raises Click only when the button can be selected, so each shortcut follows
        ' the button states set by Bloquear.
        Select Case e.KeyCode
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    btnCancelar.PerformClick()
                Else
                    btnCerrar.PerformClick()
                End If
            Case Keys.F5
                btnGuardar.PerformClick()
            Case Keys.F6
                btnEliminar.PerformClick()
            Case Keys.Enter
                ' Enter is left to the observations box instead of moving to the next control.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting all the text on focus lets typing replace the existing name.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

#End Region

#Region " Botones "
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()

    End Sub

    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub dlgMaquinas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Hiding the control box leaves Cerrar, Escape and Validar as the ways to close the
        ' dialog.
        Me.ControlBox = False
    End Sub

#End Region

#Region " Tabla "

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Validar()
    End Sub

    Private Sub Tabla_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectionChanged
        ' Skips loading while Bloqueado is set, so the shown fields stay as they are.
        If Bloqueado Then Exit Sub
        If Tabla.SelectedRows.Count > 0 Then
            CargarDatosRegistro(CInt(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value))

            btnModificar.Enabled = True
            btnEliminar.Enabled = True
        End If
    End Sub
#End Region

#Region " Validar "

    Private Sub btnValidar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidar.Click
        Validar()
    End Sub

    Private Sub Validar()
        If Tabla.SelectedRows.Count > 0 Then
            ' The code is taken from the fields, which hold the record loaded from the selected
            ' row.
            NMaquina = CInt(txtCodigo.Text)
            OK = True
            Me.Close()
        End If
    End Sub

#End Region

#Region " Paros "

    Private Sub chParos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chParos.CheckedChanged
        ' The stop minutes and their labels show only while stop control is checked. Loading a
        ' record sets this box, so its visibility follows each record.
        If chParos.Checked Then
            txtMinutosParo.Visible = True
            Label2.Visible = True
            Label3.Visible = True
        Else
            txtMinutosParo.Visible = False
            Label2.Visible = False
            Label3.Visible = False
        End If

    End Sub

    Private Sub txtMinutosParo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinutosParo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

#End Region

#End Region


#End Region

End Class
