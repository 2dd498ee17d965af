' Sets up the supplier form and maps its keyboard shortcuts. On load, module flags decide which
' panels and grid columns are shown, and the operation type, VAT, retention, account and expense
' combos are filled from database queries. The editing groups are then disabled and default
' selections are set. Function keys and Escape reach the same actions as the toolbar buttons, but
' only while that button is enabled and visible. The button state therefore decides what the
' keyboard can do.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each shortcut first checks its toolbar button, so a key cannot start an action that the
    ''' current button state forbids.
    ''' </summary>
    Private Sub frmProveedores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim ctrl As ToolStripButton = Nothing

        Select Case e.KeyCode
            Case Keys.F2
                ctrl = btnNuevo
                If Not ctrl Is Nothing Then
                    If ctrl.Enabled And ctrl.Visible Then
                        Nuevo()
                    End If
                End If
            Case Keys.F3
                ctrl = btnModificar
                If Not ctrl Is Nothing Then
                    If ctrl.Enabled And ctrl.Visible Then
                        Modificar()
                    End If
                End If
            ' Escape does two jobs. While an edit can be cancelled it cancels the edit, and
            ' otherwise it closes the form, but only if the close button is usable.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    ctrl = btnCancelar
                    If Not ctrl Is Nothing Then
                        If ctrl.Enabled And ctrl.Visible Then
                            Cancelar()
                        End If
                    End If
                Else
                    ctrl = btnCerrar
                    If Not ctrl Is Nothing Then
                        If ctrl.Enabled And ctrl.Visible Then
                            Me.Close()
                        End If
                    End If
                End If
            Case Keys.F4
                ctrl = btnGuardar
                If Not ctrl Is Nothing Then
                    If ctrl.Enabled And ctrl.Visible Then
                        Guardar()
                    End If
                End If
            Case Keys.F5
                ctrl = btnEliminar
                If Not ctrl Is Nothing Then
                    If ctrl.Enabled And ctrl.Visible Then
                        Eliminar()
                    End If
                End If
            Case Keys.F6
                ctrl = btnBuscar
                If Not ctrl Is Nothing Then
                    If ctrl.Enabled And ctrl.Visible Then
                        Buscar()
                    End If
                End If
            ' Enter is passed on through SendEnter, except in txtObservaciones, where it is left
            ' alone so the observations field can take line breaks.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                Call SendEnter(Me)
        End Select

    End Sub

    Private Sub frmProveedores_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Character 13 is the carriage return. Marking it handled stops the Enter keystroke from
        ' also being processed as a character, with the same exception for txtObservaciones.
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If

    End Sub

    Private Sub CargarConfiguracion()

        If moduloProduccion = False Then
            PanelOrigenCompras.Visible = False
        End If

        If moduloProduccion = False Then
            PanelOrigenArticulos.Visible = False
        End If

        If moduloEDI Then
            pEDI.Visible = True
        Else
            pEDI.Visible = False
        End If


        ' Columns are looked up by the Name of the designer column objects, so the colour and size
        ' columns are hidden in both grids whatever their header text is.
        If moduloSinTallaColor Then

            dgCompras.Columns(cColorCompras.Name).Visible = False
            dgCompras.Columns(cTallaCompras.Name).Visible = False
            dgArticulos.Columns(cColorArticulos.Name).Visible = False
            dgArticulos.Columns(cTallaArticulos.Name).Visible = False

        End If

    End Sub

    Private Sub frmProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Configuration runs first, so panel and column visibility is settled before any data is
        ' loaded.
        CargarConfiguracion()

        CargarComboTiposOperacion()
        Call CargarComboIVA()
        Call CargarComboRetencion()

        Call CargarCuentas()

        CargarComboGastos()


        ' The data groups start disabled, so fields cannot be edited until Habilitar(True) is
        ' called.
        Call Habilitar(False)

        Me.cbMesNoPago.SelectedIndex = 0

        Me.cbFormaPago.SelectedIndex = 0

        Me.dgCompras.AutoGenerateColumns = False
        Me.dgArticulos.AutoGenerateColumns = False

        Me.cbOrigenCompras.SelectedIndex = 0
        Me.cbOrigenArticulos.SelectedIndex = 0

        ' The purchases start date defaults to 1 January of the current year. For example, in any
        ' year Y it becomes 1/1/Y.
        dtComprasInicio.Value = New Date(Now.Year, 1, 1)

    End Sub

    Private Sub CargarComboGastos()

        Dim dt As New Data.DataSet
        Dim dr As DataRow


        Me.cbTipoGasto.Items.Clear()

        ConsultaSQL("SELECT * FROM TiposGastos ORDER BY Nombre", dt)

        ' The "<NINGUNO>" placeholder is added before the query rows, so index 0 always means no
        ' expense type.
        Me.cbTipoGasto.Items.Add("<NINGUNO>")

        For Each dr In dt.Tables(0).Rows

            Me.cbTipoGasto.Items.Add(dr.Item("Nombre"))

        Next

        If Me.cbTipoGasto.Items.Count > 0 Then Me.cbTipoGasto.SelectedIndex = 0

    End Sub

    Private Sub Habilitar(ByVal activo As Boolean)

        GroupBox1.Enabled = activo
        GroupBox3.Enabled = activo
        GroupBox5.Enabled = activo
        GroupBox8.Enabled = activo
        Tabla1.Enabled = activo


    End Sub

    Private Sub CargarCuentas()

        Dim dt As New Data.DataSet
        Dim dr As DataRow

        Me.cbCuentas.Items.Clear()
        ' As with the other combos, index 0 is the "<NINGUNO>" entry and real accounts start at
        ' index 1, in Codigo order.
        Me.cbCuentas.Items.Add("<NINGUNO>")

        ConsultaSQL("SELECT * FROM Entidades ORDER BY Codigo", dt)

        For Each dr In dt.Tables(0).Rows

            Me.cbCuentas.Items.Add(ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"))

        Next

        Me.cbCuentas.SelectedIndex = 0

    End Sub

    Private Sub CargarComboIVA()

        Dim dt As New Data.DataSet
        Dim dr As DataRow

        Me.cbTipoIVA.Items.Clear()
        Me.cbTipoIVA.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT Nombre FROM TiposIVA", dt)
        For Each dr In dt.Tables(0).Rows
            Me.cbTipoIVA.Items.Add(ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"))
        Next
        Me.cbTipoIVA.SelectedIndex = 0

    End Sub

    Private Sub CargarComboTiposOperacion()

        Dim dt As DataTable = New DataTable

        ' The ORDER BY applies to the whole UNION ALL result, so the placeholder row is sorted by
        ' TipoOperacion along with the real rows instead of being forced to the top.
        ConsultaSQL("SELECT  '<NINGUNO>' AS TipoOperacion,'' as NTipoOperacion UNION ALL SELECT TipoOperacion,NTipoOperacion FROM TiposOperacion  ORDER BY TipoOperacion", dt, -1)

        ' ValueMember and DisplayMember are set before DataSource, so the binding uses
        ' NTipoOperacion as the value and TipoOperacion as the text from the start.
        cbTipoOperacion.ValueMember = "NTipoOperacion"
        cbTipoOperacion.DisplayMember = "TipoOperacion"

        cbTipoOperacion.DataSource = dt

        cbTipoOperacion.SelectedIndex = 0


    End Sub

End Class
