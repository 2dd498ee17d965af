''' <summary>
''' A dialog for choosing one article and entering quantities for it in a grid of sizes (rows) by
''' colours (columns). The caller sets the public fields (code, reference, name, Tabla2, NUbicacion,
''' Almacen) and Owner before showing it. Load copies those fields into the controls, reloads the
''' article, and, when a code was given, copies existing quantities for that article from Tabla2
''' into the grid. The article can be chosen by typing a code or reference, by searching, or by
''' creating it. Accepting re-checks the code, sets Ok and writes the chosen values back into the
''' public fields, while the quantities stay in Grid.
''' </summary>
Public Class dlgAgregarArticuloPedido
    ''' <summary>
    ''' Set True only by btnAceptar after its checks pass. Cancel sets it False, and Escape closes
    ''' the form without touching it.
    ''' </summary>
    Public Ok As Boolean
    Public NArticulo As String
    Public Articulo As String
    Public Cantidad As Double
    Public CantidadServida As Double
    Public NOperario As String
    Public NCliente As String
    Public Operario As String
    Public Referencia As String
    Public UdsPaquete As Integer
    Public RefFab As String
    Public Unidad As String
    Public FechaFabricacion As String
    Public año As Integer
    Public Iva As Double
    Public uni As String
    ''' <summary>
    ''' Grid owned by the caller. CargaCantidades reads its rows whose Tag equals NArticulo and
    ''' copies their size, colour and quantity cells into Grid.
    ''' </summary>
    Public Tabla2 As DataGridView
    Private mostrado As Boolean
    ''' <summary>
    ''' Filled on accept from txtNArticulo.Tag, which CargarDatosArticulo and
    ''' CargarDatosArticuloPorRef set to the VAT type name from the TiposIva join.
    ''' </summary>
    Public TipoIva As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Ok = False
        Close()
    End Sub

    ''' <summary>
    ''' The search dialog allows only one selection, so a single Codigo comes back and is loaded
    ''' through the same prefix lookup as a typed code.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim DlgBuscarArt As New dlgBuscadorArticulos
        DlgBuscarArt.SeleccionMultiple = False
        DlgBuscarArt.Owner = Me
        DlgBuscarArt.ShowDialog()
        If DlgBuscarArt.OK Then
            CargarDatosArticulo(DlgBuscarArt.Codigo)
        Else
            txtNArticulo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the first article whose code starts with codArticulo, fills the labels, text boxes and
    ''' public fields, and rebuilds Grid for that article. The text box Tags carry extra values that
    ''' btnAceptar reads back: the VAT name on txtNArticulo and Referencia2 on txtReferencia. RefFab
    ''' is not set here; it is only taken from that Tag on accept.
    ''' </summary>
    Private Sub CargarDatosArticulo(ByVal codArticulo As String)
        Dim Ds As New DataSet
        ' This is a prefix match: "AB" finds "AB1" and "AB20". Ordered by NArticulo, so an exact
        ' code comes before the longer codes that start with it.
        ' The query runs even for an empty code, but its result is then ignored.
        ConsultaSQL("SELECT Articulos.*,TiposIva.Nombre as NomIva FROM Articulos LEFT OUTER JOIN TiposIva ON TiposIva.NIva=Articulos.NIva  WHERE NArticulo LIKE '" & Replace(Trim(codArticulo), "'", "''") & "%' order by NArticulo", Ds)
        If codArticulo <> "" Then
            If Ds.Tables(0).Rows.Count > 0 Then
                txtNArticulo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtNArticulo.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NomIva"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtReferencia.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia2"), "", "dd/MM/yy")
                NArticulo = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                Referencia = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                UdsPaquete = ExtraeCampo(Ds.Tables(0).Rows(0).Item("UdsPaquete"), 0, "dd/MM/yy")
                Unidad = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Unidad"), "", "dd/MM/yy")
                lbArticulo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ' The article's Tallas flag chooses the grid shape: one row per size of its size
                ' group, or a single unlabelled row. Both branches pass both group codes and then
                ' focus the grid.
                If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Tallas"), False, "dd/MM/yy") Then
                    GeneraTablaTallasColores(NArticulo, True, ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy"))
                    Grid.Focus()
                Else
                    GeneraTablaTallasColores(NArticulo, False, ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy"))
                    Grid.Focus()
                End If
            Else
                ' No article matches. Clearing the name and code makes btnAceptar refuse the
                ' dialog. UdsPaquete, Unidad and NArticulo keep their previous values.
                lbArticulo.Text = ""
                txtNArticulo.Text = ""
                txtReferencia.Tag = ""
                Referencia = ""
                ' Rows are removed before columns, and the grid is left completely empty, so no
                ' quantity cells remain for a code that does not exist.
                Grid.Rows.Clear()
                Grid.Columns.Clear()
                txtNArticulo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the text box the grid uses to edit a quantity cell. The TextChanged handler is
    ''' attached in Grid_EditingControlShowing and removed in Grid_CellEndEdit. The grid can hand
    ''' back the same editing control for the next cell, so without the removal the handlers would
    ''' stack.
    ''' </summary>
    Dim editingControlNum As DataGridViewTextBoxEditingControl
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub
    Dim editingControlCar As DataGridViewTextBoxEditingControl
    Public Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Public TablaCargada As Boolean
    ''' <summary>
    ''' Rebuilds Grid from scratch. Column 0 is a frozen, read-only size label. Each colour of
    ''' pGrupoColores, ordered by Color, adds one column whose Name and HeaderText are the colour
    ''' text. CargaCantidades and Grid_CellEnter rely on this, because they look up columns by
    ''' colour name and rows by the size in cell 0.
    ''' </summary>
    Private Sub GeneraTablaTallasColores(ByVal pNArticulo As String, ByVal pTallas As Boolean, ByVal pGrupoTallas As String, ByVal pGrupoColores As String)
        TablaCargada = False
        Dim DsTallas As New DataSet
        Dim DsTStock As New DataSet
        Dim DsColores As New DataSet
        Dim drTmp As DataRow

        Grid.AllowUserToOrderColumns = False
        Grid.AllowUserToResizeColumns = False
        Grid.AllowUserToResizeRows = False
        Grid.Columns.Clear()

        'Creamos una columna
        Dim i As Integer = 1
        ' Column 0 is created after this query but before the colour columns, so colour columns
        ' start at index 1, which is the starting value of i.
        ConsultaSQL("Select * from Colores Where NGrupoColores='" & Replace(pGrupoColores, "'", "''") & "' Order BY Color", DsColores)
        Grid.Columns.Add("Colores", "")

        Grid.Columns(0).ReadOnly = True
        Grid.Columns(0).Frozen = True
        Grid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

        If DsColores.Tables(0).Rows.Count > 0 Then
            For Each drTmp In DsColores.Tables(0).Rows
                Grid.Columns.Add(ExtraeCampo(drTmp("Color"), "", "dd/MM/yy"), ExtraeCampo(drTmp("Color"), "", "dd/MM/yy"))
                If i > 0 Then
                    Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                Else
                    Grid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
                End If
                Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                i = i + 1
            Next
        Else
            ' A colour group with no colours still gets one quantity column, with an empty name
            ' and header. Its empty header makes the stock queries use "Color is null".
            Grid.Columns.Add("", "")
            Grid.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        End If
        ' The last column gets a fixed width and right alignment. With no colours, this is the
        ' single unnamed quantity column.
        Grid.Columns(Grid.Columns.Count - 1).Width = 70
        Grid.Columns(Grid.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        i = 0

        Dim StCells As New DataGridViewCellStyle
        ' Shared style that gives the size-label cells a fixed background so they stand apart from
        ' the quantity cells.
        StCells.BackColor = Color.FromArgb(255, 226, 227, 204)
        Dim DsColorStock As New DataSet

        If pTallas Then 'Columna de Tallas?
            'Cargamos los tipos de Tallas
            ConsultaSQL("Select * from Tallas Where NGrupoTallas='" & Replace(pGrupoTallas, "'", "''") & "' Order by Orden", DsTallas)
            'Recorremos todas las filas a añadir
            For Each drTmp In DsTallas.Tables(0).Rows
                'Creamos una fila nueva
                Dim rFila As New DataGridViewRow
                rFila.CreateCells(Grid)
                rFila.Cells(0).Value = ExtraeCampo(drTmp("Talla"), "", "dd/MM/yy")
                rFila.Cells(0).Style = StCells
                'Añadimos la fila
                For n As Integer = 1 To Grid.Columns.Count - 1
                    ' Runs one query per size and colour pair, so 5 sizes and 4 colours issue 20
                    ' queries. An empty size or header becomes "is null" instead of "= ''". For
                    ' example, size M and colour Rojo give "Talla='M' and Color='Rojo'".
                    ConsultaSQL("Select * from StockArticulos WHere NArticulo='" & Replace(pNArticulo, "'", "''") & _
                            "' and Talla" & _
                            IIf(ExtraeCampo(drTmp("Talla"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(drTmp("Talla"), "", "dd/MM/yy"), "'", "''") & "'") & _
                            " and Color" & _
                            IIf(Grid.Columns(n).HeaderText = "", " is null", "='" & Replace(Grid.Columns(n).HeaderText, "'", "''") & "'") & "", DsColorStock)
                    ' A pair that has a StockArticulos row becomes an editable 0. A missing pair
                    ' shows X and is locked, so quantities can only be entered for combinations
                    ' that exist in stock records.
                    If DsColorStock.Tables(0).Rows.Count > 0 Then
                        rFila.Cells(n).Value = 0
                    Else
                        rFila.Cells(n).Value = "X"
                        rFila.Cells(n).ReadOnly = True
                    End If
                Next

                Grid.Rows.Insert(i, rFila)
                i = i + 1
            Next
        Else 'No se está utilizando el tallaje
            'Creamos una fila nueva
            Dim rFila As New DataGridViewRow
            rFila.CreateCells(Grid)
            rFila.Cells(0).Value = ""
            rFila.Cells(0).Style = StCells
            'Añadimos la fila
            For n As Integer = 1 To Grid.Columns.Count - 1
                rFila.Cells(n).Value = 0
            Next
            Grid.Rows.Insert(i, rFila)
            i = i + 1
        End If

        ' Puts the first quantity cell (row 0, column 1) into edit mode, so the user can type
        ' straight away after the article loads.
        If Grid.Rows.Count > 0 Then
            If Grid.Rows(0).Cells.Count > 1 Then 'Ha de ser mayor que 1 pq cuando no tiene tallas sólo existe a la izquierda la columna de colores
                With Grid
                    .CurrentCell = .Rows(0).Cells(1)
                    .BeginEdit(True)
                End With
            End If
        End If
        TablaCargada = True
    End Sub

    ''' <summary>
    ''' Same as CargarDatosArticulo, but the prefix match is on Referencia, ordered by Referencia,
    ''' and RefFab is also set from Referencia2. When nothing matches, only the name and code are
    ''' cleared, and that is enough for btnAceptar to refuse the dialog.
    ''' </summary>
    Private Sub CargarDatosArticuloPorRef(ByVal Referencia As String)
        Dim Ds As New DataSet
        ConsultaSQL("SELECT Articulos.*,TiposIva.Nombre as NomIva FROM Articulos LEFT OUTER JOIN TiposIVa ON TiposIva.NIva=Articulos.NIva WHERE Referencia LIKE '" & Replace(Trim(Referencia), "'", "''") & "%' order by Referencia", Ds)
        If Referencia <> "" Then
            If Ds.Tables(0).Rows.Count > 0 Then
                txtNArticulo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                txtNArticulo.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NomIva"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtReferencia.Tag = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia2"), "", "dd/MM/yy")
                NArticulo = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                Referencia = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                RefFab = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia2"), "", "dd/MM/yy")
                UdsPaquete = ExtraeCampo(Ds.Tables(0).Rows(0).Item("UdsPaquete"), 0, "dd/MM/yy")
                Unidad = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Unidad"), "", "dd/MM/yy")
                lbArticulo.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                If ExtraeCampo(Ds.Tables(0).Rows(0).Item("Tallas"), False, "dd/MM/yy") Then
                    GeneraTablaTallasColores(NArticulo, True, ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy"))
                    Grid.Focus()
                Else
                    GeneraTablaTallasColores(NArticulo, False, ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(Ds.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy"))
                    Grid.Focus()
                End If
            Else
                lbArticulo.Text = ""
                txtNArticulo.Text = ""
                txtNArticulo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: name label, code text, then an exact lookup of the code as it is
    ''' now typed. The load uses a prefix match and the user may edit the box afterwards, so the
    ''' exact query confirms the code really exists before Ok is set.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If lbArticulo.Text = "" Then
            MsgBox("Debe introducir un nombre para el artículo", MsgBoxStyle.Exclamation)
            txtNArticulo.Focus()
        ElseIf txtNArticulo.Text = "" Then
            MsgBox("Debe indicar un articulo valido para poder continuar", MsgBoxStyle.Exclamation)
        Else
            Dim Ds As New DataSet
            ConsultaSQL("Select * from Articulos Where NArticulo='" & Replace(txtNArticulo.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count = 0 Then
                MsgBox("Debe indicar un artículo válido para poder continuar", MsgBoxStyle.Exclamation)
            Else
                Ok = True
                ' The public fields are taken from the controls, not from the last load, so
                ' Referencia, RefFab and TipoIva follow what is shown and what the Tags hold.
                NArticulo = txtNArticulo.Text
                Referencia = txtReferencia.Text
                RefFab = txtReferencia.Tag
                Articulo = lbArticulo.Text
                TipoIva = txtNArticulo.Tag
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Owner must be set before showing, because Owner.Name is read here and in CargaCantidades. An
    ''' Owner of Nothing would throw. Owners with other names keep the designer title.
    ''' </summary>
    Private Sub dlgAgregarArticuloPedido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Owner.Name = "frmDetalleAlbaran" Then
            Me.Text = "Agregar Articulo Albarán"
        ElseIf Owner.Name = "frmDetalleFactura" Then
            Me.Text = "Agregar Articulo Factura"
        ElseIf Owner.Name = "dlgOrden" Then
            Me.Text = "Agregar Articulo Orden Producción"
        End If

        ' The preset fields go into the controls first. CargarDatosArticulo then overwrites them
        ' from the database when NArticulo matches an article. With an empty NArticulo the query
        ' result is ignored and the preset values stay.
        txtReferencia.Text = Referencia
        txtNArticulo.Text = NArticulo
        txtReferencia.Tag = RefFab
        lbArticulo.Text = Articulo

        CargarDatosArticulo(NArticulo)

        ' Existing quantities are only copied for an article given by the caller, after the grid
        ' for that article has been built.
        If NArticulo <> "" Then
            CargaCantidades()
        End If

        ' The location labels appear only when the caller gave a location. lbUbicacion shows the
        ' caller's Almacen text, and lbStock is filled by CargaDatosStock as cells are entered.
        If NUbicacion <> "" Then

            lbUbicacion.Visible = True
            Label2.Visible = True
            lbStock.Visible = True
            lbUbicacion.Text = Almacen
        Else
            lbUbicacion.Visible = False
            Label2.Visible = False
            lbStock.Visible = False
        End If


        txtNArticulo.Focus()
    End Sub

    Public NUbicacion As String
    Public Almacen As String

    ''' <summary>
    ''' Each owner's Tabla2 has a different layout, so the owner name selects which cells hold the
    ''' size, colour and quantity. The colour value is used as a column name in Grid, so it must
    ''' equal a colour header built by GeneraTablaTallasColores.
    ''' </summary>
    Private Sub CargaCantidades()
        If Me.Owner.Name = "dlgPedido" Then
            For Each FilaAnt As DataGridViewRow In Tabla2.Rows
                If FilaAnt.Tag = NArticulo Then
                    For Each Fila As DataGridViewRow In Grid.Rows

                        If CStr(Fila.Cells(0).Value) = CStr(FilaAnt.Cells("cTalla").Value) Then
                            ' For orders, the served quantity (cCantServ) is kept in the cell Tag
                            ' beside the ordered quantity, so it travels with the cell without
                            ' being shown.
                            Fila.Cells.Item(FilaAnt.Cells("cColor").Value).Value = FilaAnt.Cells("cCant").Value
                            Fila.Cells.Item(FilaAnt.Cells("cColor").Value).Tag = FilaAnt.Cells("cCantServ").Value
                        End If
                    Next
                End If
            Next
        ElseIf Me.Owner.Name = "frmDetalleFactura" Then
            For Each FilaAnt As DataGridViewRow In Tabla2.Rows

                If FilaAnt.Tag = NArticulo Then
                    For Each Fila As DataGridViewRow In Grid.Rows
                        If CStr(Fila.Cells(0).Value) = CStr(FilaAnt.Cells("cTalla").Value) Then
                            Fila.Cells.Item(FilaAnt.Cells("cColor").Value).Value = FilaAnt.Cells("cCant").Value
                        End If
                    Next
                End If
            Next
        ElseIf Me.Owner.Name = "dlgOrden" Then
            For Each FilaAnt As DataGridViewRow In Tabla2.Rows
                If CStr(FilaAnt.Tag) = NArticulo Then
                    For Each Fila As DataGridViewRow In Grid.Rows
                        ' Orden rows are read by position: cell 3 is the size, cell 2 the colour
                        ' and cell 4 the quantity. The Tag is compared with CStr.
                        If CStr(Fila.Cells(0).Value) = CStr(FilaAnt.Cells(3).Value) Then
                            Fila.Cells.Item(FilaAnt.Cells(2).Value).Value = FilaAnt.Cells(4).Value
                        End If
                    Next
                End If
            Next
        Else

            For Each FilaAnt As DataGridViewRow In Tabla2.Rows
                If FilaAnt.Tag = NArticulo Then
                    For Each Fila As DataGridViewRow In Grid.Rows
                        If CStr(Fila.Cells(0).Value) = CStr(FilaAnt.Cells("cTalla").Value) Then
                            ' For any other owner, the quantity is taken from the first cell of
                            ' the caller's row.
                            Fila.Cells.Item(FilaAnt.Cells("cColor").Value).Value = FilaAnt.Cells(0).Value
                        End If
                    Next
                End If
            Next
        End If

        ' Ends the edit that GeneraTablaTallasColores started on the first quantity cell, so the
        ' prefilled values are committed and shown.
        Grid.EndEdit()
    End Sub

    ''' <summary>
    ''' Keys are only handled when Shift is not held. Escape closes the form without setting Ok, and
    ''' Enter is passed to SendEnter with this form.
    ''' </summary>
    Private Sub dlgAgregarArticuloPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim ToolBarButton2 As System.Windows.Forms.ToolBarButton = Nothing
        If Not (e.Shift) Then
            Select Case e.KeyCode
                Case Keys.Escape : Me.Close()
                Case Keys.Enter : SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub txtNArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNArticulo.KeyDown
        ' Enter with text loads the first article whose code starts with that text. Enter on an
        ' empty box opens the search dialog instead.
        If e.KeyCode = Keys.Enter Then
            If txtNArticulo.Text <> "" Then
                CargarDatosArticulo(txtNArticulo.Text)
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a new article is saved in frmArticulos, its code is read from that form's txtCodigo
    ''' and loaded like a typed code, which builds its grid.
    ''' </summary>
    Private Sub btnCrearArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearArticulo.Click
        Dim dlg As New frmArticulos
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Ok Then
            txtNArticulo.Text = dlg.txtCodigo.Text
            CargarDatosArticulo(dlg.txtCodigo.Text)
        End If
    End Sub

    Private Sub txtNArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNArticulo.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCantidadFabricada_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    ''' <summary>
    ''' A single click puts the cell straight into edit mode, without waiting for a second click or
    ''' a keystroke.
    ''' </summary>
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        Grid.BeginEdit(True)
    End Sub

    ''' <summary>
    ''' Color and Talla arrive as ready-made SQL endings (" is null" or "='x'") from Grid_CellEnter.
    ''' NUbicacion is split into four two-character parts: "01A203B4" gives warehouse 01, aisle A2,
    ''' row 03 and height B4. The local Almacen holds only those two characters, not the public
    ''' Almacen field.
    ''' </summary>
    Private Sub CargaDatosStock(ByVal NArticulo As String, ByVal Color As String, ByVal Talla As String)
        Dim DsStock As New DataSet
        Dim Cadena As String = NUbicacion
        Dim Almacen As String = Mid(Cadena, 1, 2)
        Dim Pasillo As String = Mid(Cadena, 3, 2)
        Dim Hilera As String = Mid(Cadena, 5, 2)
        Dim Altura As String = Mid(Cadena, 7, 2)
        ConsultaSQL("Select Cantidad from StockUbicacion Where NAlmacen='" & Replace(Almacen, "'", "''") & "' and NPasillo='" & Replace(Pasillo, "'", "''") & "' and Altura='" & Replace(Altura, "'", "''") & "' and Hilera='" & Replace(Hilera, "'", "''") & "' and NArticulo='" & Replace(NArticulo, "'", "''") & "' and Color" & Color & " and Talla" & Talla, DsStock)
        If DsStock.Tables(0).Rows.Count > 0 Then
            lbStock.Text = ExtraeCampo(DsStock.Tables(0).Rows(0).Item("Cantidad"), "", "dd/MM/yy")
        Else
            ' A location with no stock row for this article, colour and size shows 0.00 instead of
            ' a blank.
            lbStock.Text = "0.00"
        End If
    End Sub

    Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellValueChanged

    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub

    ''' <summary>
    ''' Removing the handlers when editing ends keeps exactly one TextChanged handler on the shared
    ''' editing control.
    ''' </summary>
    Private Sub Grid_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        If Not editingControlNum Is Nothing Then
            RemoveHandler editingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If Not editingControlCar Is Nothing Then
            RemoveHandler editingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
        End If
    End Sub

    Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid.EditingControlShowing
        If Grid.SelectedCells.Count > 0 Then
            ' Only quantity columns (index 1 and up) get the handler. Column 0 is read-only, so it
            ' never opens an editor. Columns added by name and header are text box columns, so the
            ' CType cast matches the editing control.
            If Grid.SelectedCells(0).ColumnIndex > 0 Then
                editingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler editingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If

    End Sub

    Private Sub txtReferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        ' Mirrors txtNArticulo_KeyDown, but the prefix lookup is by reference.
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text <> "" Then
                CargarDatosArticuloPorRef(txtReferencia.Text)
            Else
                btnBuscar.PerformClick()
            End If
        End If
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Grid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEnter
        ' When a quantity cell is entered, the stock line is refreshed for that cell's colour (the
        ' column Name) and size (cell 0 of its row). Empty values become "is null". For example,
        ' column Azul in row L gives "Color='Azul'" and "Talla='L'".
        If Grid.SelectedCells.Count > 0 Then
            If Grid.SelectedCells(0).ColumnIndex >= 1 Then
                CargaDatosStock(txtNArticulo.Text, IIf(Grid.Columns(Grid.SelectedCells(0).ColumnIndex).Name = "", " is null", "='" & Replace(Grid.Columns(Grid.SelectedCells(0).ColumnIndex).Name, "'", "''") & "'"), IIf(Grid.Rows(Grid.SelectedCells(0).RowIndex).Cells(0).Value = "", " is null", "='" & Replace(Grid.Rows(Grid.SelectedCells(0).RowIndex).Cells(0).Value, "'", "''") & "'"))
            End If
        End If
    End Sub

    Private Sub lbArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbArticulo.TextChanged

    End Sub
End Class
