' Lays out seven combination grids for the current article as a matrix, with one column per colour
' and one row per size, and wires article lookup and saving into the form.
' GeneraTablasCombinaciones reads the article's size and colour tables, rebuilds the columns of
' every grid identically, then inserts matching label rows. Each grid has the same shape, so a
' given row and column index refers to the same size and colour combination in all of them. Buscar
' is the entry point for choosing an article. It enables the record buttons and hands the chosen
' code to CargarArticulo. btnGuardar_Click simply forwards to Guardar.
Imports GestionComercial.clsDatosArticulo
Imports GestionComercial.clsInterface
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These toolbar and navigation buttons are enabled by Buscar only after a numeric article code
    ''' has been chosen, so that record-level actions have an article to work on.
    ''' </summary>
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDuplicar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Buscar writes the chosen article code into this label.
    ''' </summary>
    Friend WithEvents lbNArticulo As System.Windows.Forms.Label
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    ''' <summary>
    ''' Shares its row and column layout with the other combination grids built in
    ''' GeneraTablasCombinaciones.
    ''' </summary>
    Friend WithEvents dgCombinacionesStock As System.Windows.Forms.DataGridView
    Friend WithEvents dgCombinacionesNivelesSaldo As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Rebuilds all seven combination grids for article NArticulo. Column 0 holds the size labels,
    ''' and columns 1..n hold one colour each. When UsarTallas is False, a single unlabelled row
    ''' replaces the per-size rows. For example, 3 colours and 2 sizes give 4 columns (label plus 3
    ''' colours) and 2 rows in every grid.
    ''' </summary>
    Private Sub GeneraTablasCombinaciones(ByVal NArticulo As String, ByVal UsarTallas As Boolean)
        ' Both tables are loaded on every call, even when UsarTallas is False and the size rows
        ' are not used.
        Dim dtTallas As DataTable = clsDatosArticulo.CargarTablaTallas(NArticulo)
        Dim dtColores As DataTable = clsDatosArticulo.CargarTablaColores(NArticulo)

        Dim Col As Integer
        Dim dr As DataRow
        Dim dr2, drPrecios, drMatPrimas, drMedidas, drFT, drEscandallo, drNivelesSaldo As DataGridViewRow

        ' Ordering and resizing are turned off so that column positions stay tied to the colour
        ' order the other grids share.
        dgCombinacionesStock.AllowUserToOrderColumns = False
        dgCombinacionesStock.AllowUserToResizeColumns = False
        dgCombinacionesStock.AllowUserToResizeRows = False
        dgCombinacionesPrecios.AllowUserToOrderColumns = False
        dgCombinacionesPrecios.AllowUserToResizeColumns = False
        dgCombinacionesPrecios.AllowUserToResizeRows = False
        dgCombinacionesMatPrimas.AllowUserToOrderColumns = False
        dgCombinacionesMatPrimas.AllowUserToResizeColumns = False
        dgCombinacionesMatPrimas.AllowUserToResizeRows = False
        dgCombinacionesMedidas.AllowUserToOrderColumns = False
        dgCombinacionesMedidas.AllowUserToResizeColumns = False
        dgCombinacionesMedidas.AllowUserToResizeRows = False
        dgCombinacionesFT.AllowUserToOrderColumns = False
        dgCombinacionesFT.AllowUserToResizeColumns = False
        dgCombinacionesFT.AllowUserToResizeRows = False
        dgCombinacionesEscandallo.AllowUserToOrderColumns = False
        dgCombinacionesEscandallo.AllowUserToResizeColumns = False
        dgCombinacionesEscandallo.AllowUserToResizeRows = False
        dgCombinacionesNivelesSaldo.AllowUserToOrderColumns = False
        dgCombinacionesNivelesSaldo.AllowUserToResizeColumns = False
        dgCombinacionesNivelesSaldo.AllowUserToResizeRows = False

        ' Removing the previous article's columns lets the method be called repeatedly as the user
        ' moves between articles.
        dgCombinacionesStock.Columns.Clear()
        dgCombinacionesPrecios.Columns.Clear()
        dgCombinacionesMatPrimas.Columns.Clear()
        dgCombinacionesMedidas.Columns.Clear()
        dgCombinacionesFT.Columns.Clear()
        dgCombinacionesEscandallo.Columns.Clear()
        dgCombinacionesNivelesSaldo.Columns.Clear()
        ' Col starts at 1 because index 0 is taken by the label column added just below. Here it
        ' serves as a column index, and later it is reused as a row position.
        Col = 1

        ' The label column is frozen so the size labels stay visible while scrolling across many
        ' colours. It is read-only because it only names the rows.
        dgCombinacionesStock.Columns.Add("Colores", "")
        dgCombinacionesStock.Columns(0).Frozen = True
        dgCombinacionesStock.Columns(0).ReadOnly = True

        dgCombinacionesPrecios.Columns.Add("Colores", "")
        dgCombinacionesPrecios.Columns(0).Frozen = True
        dgCombinacionesPrecios.Columns(0).ReadOnly = True

        dgCombinacionesMatPrimas.Columns.Add("Colores", "")
        dgCombinacionesMatPrimas.Columns(0).Frozen = True
        dgCombinacionesMatPrimas.Columns(0).ReadOnly = True

        dgCombinacionesMedidas.Columns.Add("Colores", "")
        dgCombinacionesMedidas.Columns(0).Frozen = True
        dgCombinacionesMedidas.Columns(0).ReadOnly = True

        dgCombinacionesFT.Columns.Add("Colores", "")
        dgCombinacionesFT.Columns(0).Frozen = True
        dgCombinacionesFT.Columns(0).ReadOnly = True

        dgCombinacionesEscandallo.Columns.Add("Colores", "")
        dgCombinacionesEscandallo.Columns(0).Frozen = True
        dgCombinacionesEscandallo.Columns(0).ReadOnly = True

        dgCombinacionesNivelesSaldo.Columns.Add("Colores", "")
        dgCombinacionesNivelesSaldo.Columns(0).Frozen = True
        dgCombinacionesNivelesSaldo.Columns(0).ReadOnly = True

        ' Column headers are taken from the Color field of each colour row, in table order. Every
        ' grid receives the same header at the same index.
        If dtColores.Rows.Count > 0 Then
            For Each dr In dtColores.Rows

                ' The same extracted text is used for both the column name and its header text.
                ' ExtraeCampo is given the field value, an empty string and a "dd/MM/yy" format
                ' string.
                dgCombinacionesStock.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesPrecios.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesMatPrimas.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesMedidas.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesFT.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesEscandallo.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))
                dgCombinacionesNivelesSaldo.Columns.Add(ExtraeCampo(dr("Color"), "", "dd/MM/yy"), ExtraeCampo(dr("Color"), "", "dd/MM/yy"))

                ' Col matches the index of the column just added, since one column is appended per
                ' pass and the label column occupies 0. With 3 colours, Col takes the values 1, 2
                ' and 3 here.
                dgCombinacionesStock.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesPrecios.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesMatPrimas.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesMedidas.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesFT.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesEscandallo.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                dgCombinacionesNivelesSaldo.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                dgCombinacionesStock.Columns(Col).ReadOnly = True
                ' Sorting is disabled so a header click cannot reorder rows in one grid and break
                ' the row-to-size alignment across the grids.
                dgCombinacionesStock.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesPrecios.Columns(Col).ReadOnly = True
                dgCombinacionesPrecios.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesMatPrimas.Columns(Col).ReadOnly = True
                dgCombinacionesMatPrimas.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesMedidas.Columns(Col).ReadOnly = True
                dgCombinacionesMedidas.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesFT.Columns(Col).ReadOnly = True
                dgCombinacionesFT.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesEscandallo.Columns(Col).ReadOnly = True
                dgCombinacionesEscandallo.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable
                dgCombinacionesNivelesSaldo.Columns(Col).ReadOnly = True
                dgCombinacionesNivelesSaldo.Columns(Col).SortMode = DataGridViewColumnSortMode.NotSortable

                Col = Col + 1
            Next
        Else
            ' Without colours, each grid still gets one unnamed column at index 1, so the value
            ' cells have somewhere to go. At this point Col is still 1, so Columns(1) and
            ' Columns(Col) refer to the same column.
            dgCombinacionesStock.Columns.Add("", "")
            dgCombinacionesStock.Columns(1).ReadOnly = True
            dgCombinacionesStock.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesPrecios.Columns.Add("", "")
            dgCombinacionesPrecios.Columns(1).ReadOnly = True
            dgCombinacionesPrecios.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesMatPrimas.Columns.Add("", "")
            dgCombinacionesMatPrimas.Columns(1).ReadOnly = True
            dgCombinacionesMatPrimas.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesMedidas.Columns.Add("", "")
            dgCombinacionesMedidas.Columns(1).ReadOnly = True
            dgCombinacionesMedidas.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesFT.Columns.Add("", "")
            dgCombinacionesFT.Columns(1).ReadOnly = True
            dgCombinacionesFT.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesEscandallo.Columns.Add("", "")
            dgCombinacionesEscandallo.Columns(1).ReadOnly = True
            dgCombinacionesEscandallo.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            dgCombinacionesNivelesSaldo.Columns.Add("", "")
            dgCombinacionesNivelesSaldo.Columns(1).ReadOnly = True
            dgCombinacionesNivelesSaldo.Columns(Col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

        End If


        ' From here on, Col is reused as the row insertion position, starting at the top.
        Col = 0

        ' Rows are inserted at an increasing position, so they appear in the same order as
        ' dtTallas. If UsarTallas is True but the article has no sizes, no rows are added.
        If UsarTallas Then
            For Each dr In dtTallas.Rows


                dr2 = New DataGridViewRow
                dr2.CreateCells(dgCombinacionesStock)
                dr2.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                ' Shading the label cell with the system control colour makes it look like a row
                ' header instead of a data cell.
                dr2.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drPrecios = New DataGridViewRow
                drPrecios.CreateCells(dgCombinacionesPrecios)
                drPrecios.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drPrecios.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drMatPrimas = New DataGridViewRow
                drMatPrimas.CreateCells(dgCombinacionesMatPrimas)
                drMatPrimas.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drMatPrimas.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drMedidas = New DataGridViewRow
                drMedidas.CreateCells(dgCombinacionesMedidas)
                drMedidas.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drMedidas.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drFT = New DataGridViewRow
                drFT.CreateCells(dgCombinacionesFT)
                drFT.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drFT.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drEscandallo = New DataGridViewRow
                drEscandallo.CreateCells(dgCombinacionesFT)
                drEscandallo.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drEscandallo.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                drNivelesSaldo = New DataGridViewRow
                drNivelesSaldo.CreateCells(dgCombinacionesFT)
                drNivelesSaldo.Cells(0).Value = ExtraeCampo(dr("Talla"), "", "dd/MM/yy")
                drNivelesSaldo.Cells(0).Style.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)

                ' The rows for one size are inserted into all seven grids at the same position,
                ' which keeps row indices matched across them.
                dgCombinacionesStock.Rows.Insert(Col, dr2)
                dgCombinacionesPrecios.Rows.Insert(Col, drPrecios)
                dgCombinacionesMatPrimas.Rows.Insert(Col, drMatPrimas)
                dgCombinacionesMedidas.Rows.Insert(Col, drMedidas)
                dgCombinacionesFT.Rows.Insert(Col, drFT)
                dgCombinacionesEscandallo.Rows.Insert(Col, drEscandallo)
                dgCombinacionesNivelesSaldo.Rows.Insert(Col, drNivelesSaldo)

                Col = Col + 1
            Next
        Else
            ' When sizes are not used, every grid gets exactly one row with an empty label. Its
            ' cells then represent each colour without a size.
            dr2 = New DataGridViewRow
            dr2.CreateCells(dgCombinacionesStock)
            dr2.Cells(0).Value = ""

            drPrecios = New DataGridViewRow
            drPrecios.CreateCells(dgCombinacionesPrecios)
            drPrecios.Cells(0).Value = ""

            drMatPrimas = New DataGridViewRow
            drMatPrimas.CreateCells(dgCombinacionesMatPrimas)
            drMatPrimas.Cells(0).Value = ""

            drMedidas = New DataGridViewRow
            drMedidas.CreateCells(dgCombinacionesMedidas)
            drMedidas.Cells(0).Value = ""

            drFT = New DataGridViewRow
            drFT.CreateCells(dgCombinacionesFT)
            drFT.Cells(0).Value = ""

            drEscandallo = New DataGridViewRow
            drEscandallo.CreateCells(dgCombinacionesEscandallo)
            drEscandallo.Cells(0).Value = ""

            drNivelesSaldo = New DataGridViewRow
            drNivelesSaldo.CreateCells(dgCombinacionesEscandallo)
            drNivelesSaldo.Cells(0).Value = ""

            dgCombinacionesStock.Rows.Insert(Col, dr2)
            dgCombinacionesPrecios.Rows.Insert(Col, drPrecios)
            dgCombinacionesMatPrimas.Rows.Insert(Col, drMatPrimas)
            dgCombinacionesMedidas.Rows.Insert(Col, drMedidas)
            dgCombinacionesFT.Rows.Insert(Col, drFT)
            dgCombinacionesEscandallo.Rows.Insert(Col, drEscandallo)
            dgCombinacionesNivelesSaldo.Rows.Insert(Col, drNivelesSaldo)
            Col = Col + 1
        End If

    End Sub


    ''' <summary>
    ''' Opens the article search dialog and, if an article is picked, makes it the form's current
    ''' article.
    ''' </summary>
    Private Sub Buscar()
        Dim buscador As New dlgBuscadorArticulos
        buscador.Owner = Me
        ' ShowDialog blocks until the dialog closes. Setting Owner first keeps the dialog tied to
        ' this form while it is open.
        buscador.ShowDialog()

        ' The form is only updated when Codigo is numeric. A closed dialog or a non-numeric code
        ' leaves the current article and button states untouched.
        If IsNumeric(buscador.Codigo) Then
            lbNArticulo.Text = buscador.Codigo
            btnModificar.Enabled = True
            btnEliminar.Enabled = True
            btnAnterior.Enabled = True
            btnSiguiente.Enabled = True
            btnDuplicar.Enabled = True
            btnImprimir.Enabled = True
            ' The button states and the label are set before CargarArticulo loads the data for the
            ' chosen code.
            CargarArticulo(buscador.Codigo)
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after Codigo has been read.
        buscador.Dispose()


    End Sub
    ''' <summary>
    ''' All save logic lives in Guardar. This handler only connects the button click to it.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Guardar()
    End Sub

End Class
