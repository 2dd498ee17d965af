''' <summary>
''' Lists the day's order preparations that match a description prefix and a code fragment, colours
''' each row by its status, and opens the chosen one in frmPreparacion. CargarAlbaranes builds the
''' query from dtFecha, txtNombre, txtCodigo and Tipo, then fills Tabla. Aceptar reads the row's
''' back colour to recover the status text, so the colours in both methods must stay matched. Key
''' handling depends on ModoPda2: F21/F22 cancel and accept outside that mode, and Escape/Enter do
''' so inside it. After the form closes, callers read OK, NPreparacion and Estado.
''' </summary>
Public Class frmBuscadorPreparaciones

    Public NPreparacion As String
    Public OK As Boolean
    ''' <summary>
    ''' Selects the status filter in CargarAlbaranes: 0 lists status 2, and 1 lists status 0 or 1.
    ''' The Load handler sets it to 1, replacing any value assigned before the form was shown.
    ''' </summary>
    Public Tipo As Integer
    Public Devoluciones As Boolean = False
    ''' <summary>
    ''' Set by Aceptar from the selected row's colour, as "PENDIENTE", "EN CURSO" or "PREPARADO".
    ''' </summary>
    Public Estado As String

    Private Sub frmBuscadorPreparaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Accept runs only while Tabla has focus, so it always acts on a listed row.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then 'Cancelar
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            If Tabla.Focused Then
                Aceptar()
            End If
        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Cancelar()
        ' OK = False tells the caller that no preparation was chosen.
        OK = False
        Me.Close()
    End Sub

    Private Sub Aceptar()
        ' With no row selected nothing happens and the form stays open.
        If Tabla.SelectedIndices.Count > 0 Then

            NPreparacion = Tabla.Items(Tabla.SelectedIndices(0)).Text


            ' A colour outside these three cases leaves Estado at its previous value.
            Select Case Tabla.Items(Tabla.SelectedIndices(0)).BackColor
                Case Color.LightCoral
                    Estado = "PENDIENTE"
                Case Color.FromArgb(252, 250, 148)
                    Estado = "EN CURSO"
                Case Color.LightSteelBlue
                    Estado = "PREPARADO"
            End Select

            Dim frmP As New frmPreparacion
            Dim dt As New dsAplicacion.PedidosDataTable

            frmP.NPreparacion = NPreparacion
            ' A pending preparation is switched to in-progress before it opens, so it is already
            ' marked taken while the modal form is shown; Estado keeps the text "PENDIENTE".
            If clsPreparacionPedidos.NumeroEstado(Estado) = clsPreparacionPedidos.EstadosPreparacion.Pendiente Then
                clsPreparacionPedidos.CambiarEstadoPreparacion(NPreparacion, clsPreparacionPedidos.EstadosPreparacion.EnCurso)
            End If
            frmP.ShowDialog()


            ' OK becomes True only after frmPreparacion has been closed.
            OK = True
            Me.Close()
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        CargarAlbaranes()
    End Sub

    Private Sub CargarAlbaranes()
        Dim Desc As String
        Dim Fecha As String
        Dim Dts As DataSet
        Dim dr As DataRow
        Dim li As ListViewItem
        Dim codEstado As String


        Select Case Tipo
            Case 0 'Albaranes de salida
                codEstado = " isNull(PreparacionesPedidos.Estado,0)=2 "
            Case 1 'Albaranes de entrada
                codEstado = " (isNull(PreparacionesPedidos.Estado,0)=0 " & _
                            " or isNull(PreparacionesPedidos.Estado,0)=1) "

        End Select


        ' Covers the whole day of dtFecha, from 00:00:00 to 23:59:59. The description must start
        ' with txtNombre, ignoring case and accents through the collation, and the code must
        ' contain txtCodigo. Quotes are doubled, so o'b becomes LIKE 'o''b%'.
        ConsultaSQL("SELECT PreparacionesPedidos.NPreparacion, " & _
                    "PreparacionesPedidos.Fecha," & _
                    "PreparacionesPedidos.Descripcion, " & _
                    "PreparacionesPedidos.Estado " & _
                    " FROM PreparacionesPedidos " & _
                    " WHERE " & codEstado & _
                    " and isNull(PreparacionesPedidos.Archivado,'False')='False'" & _
                    " and PreparacionesPedidos.Fecha between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59' " & _
                    "AND PreparacionesPedidos.Descripcion COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '" & Replace(Trim(txtNombre.Text), "'", "''") & "%' " & _
                    "AND PreparacionesPedidos.NPreparacion LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' " & _
                    "ORDER BY PreparacionesPedidos.NPreparacion", Dts)

        ' BeginUpdate/EndUpdate stop the list from repainting while it is cleared and refilled.
        Tabla.BeginUpdate()
        Tabla.Items.Clear()
        For Each dr In Dts.Tables(0).Rows
            li = New ListViewItem
            li.Text = ExtraeCampo(dr.Item("NPreparacion"), "", "dd/MM/yy")
            Fecha = ExtraeCampo(dr.Item("Fecha"), "", "dd/MM/yy")
            Desc = ExtraeCampo(dr.Item("Descripcion"), "", "dd/MM/yy")

            li.SubItems.Add(Fecha)
            li.SubItems.Add(Desc)

            ' A null Estado counts as 0, the same as isNull(...,0) in the query, so that row is
            ' shown as pending in LightCoral.
            Dim valorEstado As Object = ExtraeCampo(dr.Item("Estado"), 0, "dd/MM/yy")

            If valorEstado = 0 Then
                li.BackColor = Color.LightCoral
            ElseIf valorEstado = 1 Then
                li.BackColor = Color.FromArgb(252, 250, 148)
            ElseIf valorEstado = 2 Then
                li.BackColor = Color.LightSteelBlue
            End If

            Tabla.Items.Add(li)
        Next
        Tabla.EndUpdate()
        ' The first row is focused and selected so that the accept key works at once.
        Tabla.Focus()
        If Tabla.Items.Count > 0 Then
            Tabla.Items(0).Selected = True
        End If

    End Sub

    Private Sub btnMas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMas.Click
        ' Passing the date through ToShortDateString drops the time of day, so 10/05 14:30 becomes
        ' 11/05 00:00.
        dtFecha.Value = CType(dtFecha.Value.AddDays(1).ToShortDateString, Date)
        PasaFoco(txtNombre)
    End Sub

    Private Sub btnMenos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenos.Click
        dtFecha.Value = CType(dtFecha.Value.AddDays(-1).ToShortDateString, Date)
        PasaFoco(txtNombre)
    End Sub

    Private Sub frmBuscadorPreparaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tipo = 1
        dtFecha.Value = CType(Now.ToShortDateString, Date)
        dtFecha.Focus()
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        ' Enter searches when a name is typed and otherwise moves on to the code box. F22 always
        ' searches.
        If txtNombre.Text <> "" And e.KeyCode = Keys.Enter Then
            CargarAlbaranes()
        ElseIf txtNombre.Text = "" And e.KeyCode = Keys.Enter Then
            PasaFoco(txtCodigo)
        ElseIf e.KeyCode = Keys.F22 Then
            CargarAlbaranes()
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        ' In ModoPda2 this box ignores these keys.
        If (Not ModoPda2 And txtCodigo.Text <> "" And e.KeyCode = Keys.Enter) Then
            CargarAlbaranes()
        ElseIf (Not ModoPda2 And txtCodigo.Text = "" And e.KeyCode = Keys.Enter) Then
            dtFecha.Focus()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Then
            CargarAlbaranes()
        End If
    End Sub

    Private Sub dtFecha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFecha.KeyDown
        ' Enter moves on to the name box, and F22 searches from the date picker.
        If (Not ModoPda2 And e.KeyCode = Keys.Enter) Then
            PasaFoco(txtNombre)
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Then
            CargarAlbaranes()
        End If
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged

    End Sub

    ''' <summary>
    ''' Moves the focus to the control and selects its text.
    ''' </summary>
    Private Sub PasaFoco(ByVal Control As Control)
        SetFocus2(Control)
    End Sub
End Class
