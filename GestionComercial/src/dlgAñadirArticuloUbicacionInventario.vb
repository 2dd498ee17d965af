''' <summary>
''' A dialog for choosing an article, its size, colour and lot, and a storage location, which it
''' hands back to the caller through its public fields. The caller can set NAlmacen, NPasillo,
''' Hilera, Altura and TerminalAlmacen before showing it, and Load uses them to preselect the
''' location. The location combos cascade: loading or changing one level's list raises
''' SelectedIndexChanged, which reloads the next level from the Alturas table (warehouse → aisle →
''' row → height). The article is chosen either with the search dialog or by pressing Enter in the
''' reference box, and both paths then reload sizes and colours. The caller should read the fields
''' only when OK is True.
''' </summary>
Public Class dlgAñadirArticuloUbicacionInventario
    ''' <summary>
    ''' Zero means no article has been chosen yet, and btnAceptar_Click refuses to close while it
    ''' stays zero.
    ''' </summary>
    Public NArticulo As Integer
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NAlmacen As String
    Public NPasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    Public OK As Boolean
    ''' <summary>
    ''' Read in Load, so it must be set before the form is shown to get the larger font.
    ''' </summary>
    Public TerminalAlmacen As Boolean


    Private Sub dlgAñadirArticuloUbicacionInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendEnter(Me)
    End Sub

    Private Sub dlgAñadirArticuloUbicacionInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TerminalAlmacen Then Me.Font = New Drawing.Font("Verdana", 12)

        'ESTABLECER CONFIGURACION
        Call CargarConfiguracionModulos()

        'CARGAR DATOS
        Call CargarAlmacenes()

        ' These values are assigned in cascade order on purpose. Each assignment reloads the next
        ' combo, so the aisle list for NAlmacen already exists when cbPasillo.SelectedValue is
        ' set, and likewise down to height.
        Me.cbAlmacen.SelectedValue = NAlmacen
        Me.cbPasillo.SelectedValue = NPasillo
        Me.cbHilera.SelectedValue = Hilera
        Me.cbAltura.SelectedValue = Altura
        Me.txtReferencia.Focus()

    End Sub

    Private Sub CargarConfiguracionModulos()
        ' The same global flag decides in btnAceptar_Click whether size and colour are validated
        ' or filled with fixed placeholders.
        If moduloSinTallaColor Then
            Me.pTallaColor.Visible = False
        Else
            Me.pTallaColor.Visible = True
        End If
    End Sub

    Private Sub CargarAlmacenes()
        Dim tabla As New DataTable

        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", tabla, -1)

        ' ValueMember and DisplayMember are set before DataSource, so the binding already uses
        ' these columns when DataSource selects the first row and fires the change that loads the
        ' aisles.
        Me.cbAlmacen.ValueMember = "NAlmacen"
        Me.cbAlmacen.DisplayMember = "Nombre"
        Me.cbAlmacen.DataSource = tabla

    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged

        Call CargarPasillos()

    End Sub

    Private Sub CargarPasillos()
        Dim tabla As New DataTable

        ' The numeric column is the value and the sort key, so aisles order as 2 before 10. The
        ' varchar copy is only the displayed text. Single quotes in the warehouse value are
        ' doubled inside the literal.
        ConsultaSQL("SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo " & _
                             "FROM Alturas " & _
                             "Where NAlmacen='" & Replace(Convert.ToString(Me.cbAlmacen.SelectedValue), "'", "''") & "' " & _
                             "ORDER BY Codigo", tabla, -1)

        Me.cbPasillo.ValueMember = "Codigo"
        Me.cbPasillo.DisplayMember = "NPasillo"
        Me.cbPasillo.DataSource = tabla
    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged

        Call CargarHileras()

    End Sub

    Private Sub CargarHileras()
        Dim tabla As New DataTable

        ' Rows depend on both the selected warehouse and aisle, so changing either level rebuilds
        ' this list and, through its own change event, the heights.
        ConsultaSQL("SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera " & _
                             "FROM Alturas " & _
                             "Where NAlmacen='" & Replace(Convert.ToString(Me.cbAlmacen.SelectedValue), "'", "''") & "' AND NPasillo='" & Replace(Convert.ToString(Me.cbPasillo.SelectedValue), "'", "''") & "' " & _
                             "ORDER BY Codigo", tabla, -1)

        Me.cbHilera.DisplayMember = "Hilera"
        Me.cbHilera.ValueMember = "Codigo"
        Me.cbHilera.DataSource = tabla

    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged

        Call CargarAlturas()

    End Sub

    Private Sub CargarAlturas()
        Dim tabla As New DataTable

        ' The last level filters on all three selections. Its value is what btnAceptar_Click
        ' stores in Altura.
        ConsultaSQL("SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura " & _
                             "FROM Alturas " & _
                             "Where NAlmacen='" & Replace(Convert.ToString(Me.cbAlmacen.SelectedValue), "'", "''") & "' AND NPasillo='" & Replace(Convert.ToString(Me.cbPasillo.SelectedValue), "'", "''") & "' AND Hilera='" & Replace(Convert.ToString(Me.cbHilera.SelectedValue), "'", "''") & "' " & _
                             "ORDER BY Codigo", tabla, -1)

        Me.cbAltura.DisplayMember = "Altura"
        Me.cbAltura.ValueMember = "Codigo"
        Me.cbAltura.DataSource = tabla
    End Sub


    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim Dlg As New dlgBuscadorArticulos
        Dim tabla As New DataSet

        Dlg.Owner = Me
        Dlg.ShowDialog()

        ' An empty Codigo means the search dialog closed without a pick, and the current article
        ' is left unchanged.
        If Dlg.Codigo <> "" Then
            Dim DatosArticulo As New clsDatosArticulo
            ' Exact match on the article number returned by the search, unlike the partial
            ' reference match in txtReferencia_KeyDown.
            DatosArticulo.CargarDatosDesdeColumna(Dlg.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            Me.txtReferencia.Text = DatosArticulo.Referencia
            Me.lbArticulo.Text = DatosArticulo.Nombre

            NArticulo = DatosArticulo.NArticulo

            ' The lot panel is shown only for lot-controlled articles. NLote is still read from
            ' txtNLote in btnAceptar_Click either way.
            If DatosArticulo.ControlLotes Then
                pNLote.Visible = True
            Else
                pNLote.Visible = False
            End If

            ' Sizes and colours are drawn only from existing StockArticulos rows of this article,
            ' so an article with no stock rows gets empty lists.
            Call CargarTallas()
            Call CargarColores()
        End If

    End Sub

    Private Sub CargarTallas()
        Dim tabla As New DataTable
        Dim Consulta As String

        ' NArticulo is an Integer, so the quoted literal holds only digits.
        Consulta = "SELECT DISTINCT Talla FROM StockArticulos WHERE NArticulo='" & NArticulo & "'"

        ConsultaSQL(Consulta, tabla, -1)

        Me.cbTalla.ValueMember = "Talla"
        Me.cbTalla.DisplayMember = "Talla"
        Me.cbTalla.DataSource = tabla
    End Sub

    Private Sub CargarColores()
        Dim tabla As New DataTable
        Dim Consulta As String

        Consulta = "SELECT DISTINCT Color FROM StockArticulos WHERE NArticulo='" & NArticulo & "'"

        ConsultaSQL(Consulta, tabla, -1)

        Me.cbColor.ValueMember = "Color"
        Me.cbColor.DisplayMember = "Color"
        Me.cbColor.DataSource = tabla

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' Checks run in screen order. The first failure shows a message, focuses that control and
        ' returns without closing, so OK stays False. Fields assigned by earlier checks keep their
        ' new values.
        If NArticulo = 0 Then
            MsgBox("Debe seleccionar el artículo", MsgBoxStyle.Information)
            Exit Sub
        End If

        If moduloSinTallaColor = False Then
            If Me.cbTalla.SelectedValue = "" Then
                MsgBox("Debe seleccionar la talla", MsgBoxStyle.Information)
                Me.cbTalla.Focus()
                Exit Sub
            Else
                Talla = Me.cbTalla.SelectedValue
            End If

            If Me.cbColor.SelectedValue = "" Then
                MsgBox("Debe seleccionar el color", MsgBoxStyle.Information)
                Me.cbColor.Focus()
                Exit Sub
            Else
                Color = Me.cbColor.SelectedValue
            End If
        Else
            ' With sizes and colours disabled, these fixed values are returned instead of combo
            ' selections.
            Talla = "NINGUNA"
            Color = "NINGUNO"
        End If

        NLote = txtNLote.Text

        If Me.cbAlmacen.SelectedValue = "" Then
            MsgBox("Debe seleccionar el almacén", MsgBoxStyle.Information)
            Me.cbAlmacen.Focus()
            Exit Sub
        Else
            NAlmacen = Me.cbAlmacen.SelectedValue
        End If

        ' For the numeric location levels, zero is treated as "nothing selected".
        If Me.cbPasillo.SelectedValue = 0 Then
            MsgBox("Debe seleccionar el pasillo", MsgBoxStyle.Information)
            Me.cbPasillo.Focus()
            Exit Sub
        Else

            NPasillo = Me.cbPasillo.SelectedValue
        End If

        If Me.cbHilera.SelectedValue = 0 Then
            MsgBox("Debe seleccionar la hilera", MsgBoxStyle.Information)
            Me.cbHilera.Focus()
            Exit Sub
        Else
            Hilera = Me.cbHilera.SelectedValue

        End If

        If Me.cbAltura.SelectedValue = 0 Then
            MsgBox("Debe seleccionar la altura", MsgBoxStyle.Information)
            Me.cbAltura.Focus()
            Exit Sub
        Else
            Altura = Me.cbAltura.SelectedValue
        End If

        ' Set only after every check has passed, so a closed dialog with OK False means cancel or
        ' an unfinished form.
        OK = True

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        OK = False

        Me.Close()
    End Sub


    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim DatosArticulo As New clsDatosArticulo
            ' "Contiene" finds a partial reference. On a hit, the box is overwritten with the
            ' article's full reference.
            DatosArticulo.CargarDatosDesdeColumna(Me.txtReferencia.Text, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Contiene, "", "", "", "", "", "", "", False, "", "")

            ' A zero article number means no match. In that case nothing changes, and any
            ' previously chosen article stays selected.
            If DatosArticulo.NArticulo <> 0 Then
                Me.lbArticulo.Text = DatosArticulo.Nombre
                Me.txtReferencia.Text = DatosArticulo.Referencia
                Me.lbArticulo.Text = DatosArticulo.Nombre
                NArticulo = DatosArticulo.NArticulo

                If DatosArticulo.ControlLotes Then
                    pNLote.Visible = True
                Else
                    pNLote.Visible = False
                End If

                Call CargarTallas()
                Call CargarColores()
            End If
        End If
    End Sub


    Private Sub txtNLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNLote.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
