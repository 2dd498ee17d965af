' Manages the warehouse screen's layout: the warehouse chosen in listaAlmacenes drives a one-row
' aisle grid (TablaPasillos), and clicking an aisle fills a grid of rows by levels (TablaHileras).
' Each grid column is named after the aisle or row code, and the handlers read that column Name
' back as the key for their SQL, so grid contents and database codes stay linked. Adding an aisle
' or row computes the next code from the stored maximum, inserts it and reloads the affected grid.
' An aisle is deleted only when it holds no located stock, and its rows and levels are deleted
' with it.
Partial Public Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    Friend WithEvents TablaPasillos As System.Windows.Forms.DataGridView
    Friend WithEvents TablaHileras As System.Windows.Forms.DataGridView
    Friend WithEvents lbCodigo As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs each time the warehouse selection changes. It refreshes the detail fields and the aisle
    ''' grid, and outside the warehouse module it also lists located stock in Tabla.
    ''' </summary>
    Private Sub listaAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listaAlmacenes.SelectedIndexChanged
        Dim tbAlmacen As New DataTable
        Dim dsStock As DataSet
        Dim dsStockUbicacion As DataSet
        Dim PrevCodigo As String
        If listaAlmacenes.SelectedItems.Count > 0 Then
            Tabla.Items.Clear()
            ' The warehouse code comes from the selected list item's text; doubling single quotes
            ' keeps a quote in the code from ending the SQL literal.
            ConsultaSQL("SELECT * FROM Almacenes WHERE NAlmacen='" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", tbAlmacen, -1)
            If tbAlmacen.Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(tbAlmacen.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(tbAlmacen.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ckDefecto.Checked = ExtraeCampo(tbAlmacen.Rows(0).Item("Defecto"), False, "dd/MM/yy")
                btnEliminar.Enabled = True
                btnModificar.Enabled = True

                ' The code passed here is the stored one, not the list text, so the aisle grid is
                ' keyed by the value held in the Almacenes row.
                CargarTablaPasillos(ExtraeCampo(tbAlmacen.Rows(0).Item("NAlmacen"), "", "dd/MM/yy"))
            Else
                ' If the selected item no longer matches a stored warehouse, the fields and both
                ' grids are emptied and edit and delete are disabled, so no action runs against a
                ' missing record.
                Limpiar()
                LimpiaHileras()
                CargarTablaPasillos("")
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If

            ' Outside the warehouse module the listview shows stock for one fixed position of the
            ' selected warehouse: aisle '01', row '01', level '01'. Only quantities above zero are
            ' included, ordered by article, colour and size.
            If moduloAlmacen = False Then
                PrevCodigo = lbCodigo.Text
                dsStock = New DataSet
                dsStockUbicacion = New DataSet
                Tabla.Items.Clear()
                If tbAlmacen.Rows.Count > 0 Then

                    ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* From StockUbicacion  INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)>0 and NAlmacen='" & Replace(ExtraeCampo(tbAlmacen.Rows(0).Item("NAlmacen"), "", "dd/MM/yy"), "'", "''") & "' and nPasillo='01' and hilera='01' and altura='01' order by StockUbicacion.NArticulo,StockUbicacion.Color,StockUbicacion.Talla", dsStockUbicacion)
                    ' Each stock row becomes one listview item with five subitems: the article
                    ' number as item text, then reference, article name, colour, size and
                    ' quantity. Each subitem is added to the item just appended, at index Count -
                    ' 1.
                    For Each rwStockUbicacion As DataRow In dsStockUbicacion.Tables(0).Rows
                        Tabla.Items.Add(ExtraeCampo(rwStockUbicacion.Item("NArticulo"), "", "dd/MM/yy"))
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rwStockUbicacion.Item("Referencia"), "", "dd/MM/yy"))
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rwStockUbicacion.Item("Art"), "", "dd/MM/yy"))

                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rwStockUbicacion.Item("Color"), "", "dd/MM/yy"))
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rwStockUbicacion.Item("Talla"), "", "dd/MM/yy"))
                        Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rwStockUbicacion.Item("Cantidad"), "", "dd/MM/yy"))
                    Next

                End If
            End If

        Else
            ' With nothing selected, the row grid is cleared and the aisle grid is rebuilt for an
            ' empty warehouse code, so neither grid keeps data from an earlier selection.
            LimpiaHileras()
            CargarTablaPasillos("")
        End If
    End Sub

#Region "PASILLOS"

#Region "Pasillos"
    ''' <summary>
    ''' Builds the aisle grid as one column per aisle, in NPasillo order, with a single data row.
    ''' Each column's Name and header are the aisle code; the add, delete and click handlers read
    ''' that Name back as the aisle key.
    ''' </summary>
    Private Sub CargarTablaPasillos(ByVal NAlmacen As String)
        Dim tbPasillos As New DataSet
        Dim tbHileras As New DataSet

        ConsultaSQL("Select * from Pasillos Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "' Order By NPasillo", tbPasillos)

        ' Columns are cleared as well as rows, because the set of aisles differs between
        ' warehouses.
        TablaPasillos.Rows.Clear()
        TablaPasillos.Columns.Clear()

        For Each Rw As DataRow In tbPasillos.Tables(0).Rows
            TablaPasillos.Columns.Add(ExtraeCampo(Rw.Item("NPasillo"), "", "dd/MM/yy"), ExtraeCampo(Rw.Item("NPasillo"), "", "dd/MM/yy"))
            TablaPasillos.Columns(TablaPasillos.Columns.Count - 1).Width = 50
            TablaPasillos.Columns(TablaPasillos.Columns.Count - 1).ReadOnly = True
            TablaPasillos.Columns(TablaPasillos.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' The data row is added only when at least one aisle exists; the loop below indexes
        ' Rows(0).
        If TablaPasillos.Columns.Count > 0 Then
            TablaPasillos.Rows.Add()
        End If

        ' One query per aisle checks whether it has any rows. An aisle with rows shows a green
        ' "0"; an empty aisle shows "X". btnAñadirHilera_Click makes the same switch from "X" to
        ' green "0" in place.
        For ind As Integer = 0 To TablaPasillos.Columns.Count - 1
            ConsultaSQL("Select * from Hileras Where NPasillo='" & Replace(TablaPasillos.Columns(ind).Name, "'", "''") & "' and NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", tbHileras)
            If tbHileras.Tables(0).Rows.Count > 0 Then
                TablaPasillos.Rows(0).Cells(ind).Style.BackColor = Color.LightGreen
                TablaPasillos.Rows(0).Cells(ind).Value = "0"
            Else
                TablaPasillos.Rows(0).Cells(ind).Value = "X"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts the next aisle code for the selected warehouse, then rebuilds the aisle grid so the
    ''' new column appears. Nothing happens without a selected warehouse.
    ''' </summary>
    Private Sub btnAñadirPasillo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirPasillo.Click

        If listaAlmacenes.SelectedItems.Count > 0 Then
            EjecutaSQL("Insert into Pasillos (NAlmacen,NPasillo) values ('" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "','" & Replace(AsignarCodigoPasillo(listaAlmacenes.SelectedItems(0).Text), "'", "''") & "')", True, Nothing, Nothing)
            CargarTablaPasillos(listaAlmacenes.SelectedItems(0).Text)
        End If

    End Sub

    ''' <summary>
    ''' Returns the highest stored aisle code for the warehouse plus one, so a maximum of 3 yields
    ''' "4". The stored maximum is converted to a number before adding. When the warehouse has no
    ''' aisles, MAX returns NULL and the first code is "1".
    ''' </summary>
    Private Function AsignarCodigoPasillo(ByVal NAlmacen As String) As String
        Dim dsCodigo As New DataSet
        ConsultaSQL("Select Max(NPasillo) from Pasillos Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "'", dsCodigo)

        If Not IsDBNull(dsCodigo.Tables(0).Rows(0).Item(0)) Then
            Return dsCodigo.Tables(0).Rows(0).Item(0) + 1
        Else
            Return "1"
        End If
    End Function

    ''' <summary>
    ''' Deletes the aisle of the selected cell together with its rows and levels, but only if no
    ''' located stock refers to that warehouse and aisle. It relies on a warehouse still being
    ''' selected in listaAlmacenes.
    ''' </summary>
    Private Sub btnEliminarPasillo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPasillo.Click
        Dim tbStockUbicacion As DataTable
        Dim NPasillo As String, NAlmacen As String
        If TablaPasillos.SelectedCells.Count > 0 Then
            NPasillo = TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name
            NAlmacen = listaAlmacenes.SelectedItems(0).Text
            ' The stock lookup is filtered only by warehouse and aisle; the empty strings leave
            ' the other filters open. Any returned row blocks the delete.
            tbStockUbicacion = clsDatosArticulo.CargarTablaArticulosUbicacionesStock("", "", "", _
                                                NAlmacen, _
                                                NPasillo, "", "", clsDatosArticulo.OrdenConsulta.Descendente)
            If tbStockUbicacion.Rows.Count > 0 Then
                MsgBox("El pasillo esta ocupado. Vacielo primero.", MsgBoxStyle.Information)
            Else
                ' The Pasillos, Hileras and Alturas records are deleted one after another, each
                ' filtered by the same aisle and warehouse pair.
                EjecutaSQL("Delete from Pasillos Where NPasillo='" & Replace(TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete from Hileras Where  NPasillo='" & Replace(TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("Delete from Alturas Where  NPasillo='" & Replace(TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)

                ' The row grid is cleared first because it showed the aisle that was just deleted;
                ' the aisle grid is then rebuilt without that column.
                LimpiaHileras()
                CargarTablaPasillos(listaAlmacenes.SelectedItems(0).Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both this handler and the content-click handler load the rows of the clicked aisle. With no
    ''' selected cell they clear the row grid instead.
    ''' </summary>
    Private Sub TablaPasillos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPasillos.CellClick
        If TablaPasillos.SelectedCells.Count <= 0 Then
            LimpiaHileras()
        Else
            CargarTablaHileras(listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        End If
    End Sub

    Private Sub TablaPasillos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPasillos.CellContentClick
        If TablaPasillos.SelectedCells.Count > 0 Then
            CargarTablaHileras(listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        Else
            LimpiaHileras()
        End If
    End Sub
#End Region

#Region "Hileras"
    ''' <summary>
    ''' Clears both rows and columns so the next load can rebuild the grid with a different number
    ''' of rows and levels.
    ''' </summary>
    Private Sub LimpiaHileras()
        TablaHileras.Rows.Clear()
        TablaHileras.Columns.Clear()
    End Sub


    ''' <summary>
    ''' Fills TablaHileras with one column per row (hilera) and one grid row per level (altura) of
    ''' the given aisle. The query returns one record per row/level pair with a count of stock
    ''' records at that level's EAN. The right outer join also returns rows with no levels, with
    ''' NULL level fields.
    ''' </summary>
    Private Sub CargarTablaHileras(ByVal NAlmacen As String, ByVal NPasillo As String)

        TablaHileras.Rows.Clear()
        TablaHileras.Columns.Clear()
        Dim dsStock As DataSet
        Dim HileraPrevia As String
        Dim NumeroHileras As Integer
        Dim NumeroAlturas As Integer

        dsStock = New DataSet
        Dim rwStock As DataRow
        Dim Hilera As String
        NumeroHileras = 0
        NumeroAlturas = 0
        Dim Altura As Integer = 0
        ConsultaSQL("SELECT HIleras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN, COUNT(StockUbicacion.Cantidad) AS nStock  FROM Alturas RIGHT OUTER JOIN  Hileras ON Alturas.nAlmacen = Hileras.nAlmacen AND Alturas.nPasillo = Hileras.nPasillo AND Alturas.Hilera = Hileras.Hilera LEFT OUTER JOIN  StockUbicacion ON Alturas.EAN = StockUbicacion.EAN WHERE (Hileras.nAlmacen = '" & _
                    Replace(NAlmacen, "'", "''") & "') AND (Hileras.nPasillo = '" & _
                    Replace(NPasillo, "'", "''") & "')  GROUP BY  Hileras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN  order by hileras.hilera,alturas.altura ", dsStock)


        ' Records arrive ordered by row and then level. A change of Hilera starts a new column and
        ' resets NumeroAlturas, which gives the grid row index for the current column.
        For Each rwStock In dsStock.Tables(0).Rows
            Hilera = rwStock.Item("Hilera")
            If Hilera <> HileraPrevia Then
                NumeroAlturas = 0
                NumeroHileras = NumeroHileras + 1
                TablaHileras.Columns.Add(ExtraeCampo(rwStock.Item("Hilera"), "", "dd/MM/yy"), ExtraeCampo(rwStock.Item("Hilera"), "", "dd/MM/yy"))
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).Width = 50
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).ReadOnly = True
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                HileraPrevia = rwStock.Item("Hilera")

                ' A new column takes its first level only when that level's number is 1. A row
                ' with no levels (NULL Altura) gets a column but no filled cell, because
                ' NumeroAlturas stays 0. Grid rows are added only when Altura exceeds the current
                ' count, so the grid grows to the tallest row.
                If Not IsDBNull(rwStock.Item("Altura")) And ExtraeCampo(rwStock.Item("Altura"), "", "dd/MM/yy") = "1" Then
                    Altura = 1
                    NumeroAlturas = NumeroAlturas + 1
                    If TablaHileras.Rows.Count < Altura Then
                        TablaHileras.Rows.Add()
                    End If
                End If
            Else
                ' Further levels of the same row go into the next grid row by position, not by
                ' their Altura value. For example, levels 1, 2 and 4 fill grid rows 1, 2 and 3.
                NumeroAlturas = NumeroAlturas + 1
                Altura = Altura + 1
                If TablaHileras.Rows.Count < Altura Then TablaHileras.Rows.Add()
            End If


            ' Cell states: an inactive level shows "X" with an empty Tag. An active level shows
            ' green with its stock count, or "0" when empty, and keeps its EAN in Tag.
            If NumeroAlturas > 0 Then
                If ExtraeCampo(rwStock.Item("Activo"), False, "dd/MM/yy") = False Then
                    TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ""
                    TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = "X"

                Else

                    ' nStock is COUNT of non-null StockUbicacion.Cantidad values for the EAN. It
                    ' is a number of stock records, not a summed quantity.
                    If rwStock.Item("nstock") > 0 Then
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Style.BackColor = Color.LightGreen
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = ExtraeCampo(rwStock.Item("nStock"), "0", "dd/MM/yy")
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ExtraeCampo(rwStock.Item("EAN"), "", "dd/MM/yy")

                    Else
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Style.BackColor = Color.LightGreen
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = "0"
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ExtraeCampo(rwStock.Item("EAN"), "", "dd/MM/yy")
                    End If
                End If
            End If
        Next
        TablaHileras.Focus()
    End Sub

    ''' <summary>
    ''' Uses the same query as CargarTablaHileras but orders levels from highest to lowest, and
    ''' sizes the grid from each record's level number.
    ''' </summary>
    Private Sub CargarTablaHileras2(ByVal NAlmacen As String, ByVal NPasillo As String)

        TablaHileras.Rows.Clear()
        TablaHileras.Columns.Clear()
        Dim dsStock As DataSet
        Dim HileraPrevia As String
        Dim NumeroHileras As Integer
        Dim NumeroAlturas As Integer

        dsStock = New DataSet
        Dim rwStock As DataRow
        Dim Hilera As String
        NumeroHileras = 0
        NumeroAlturas = 0
        Dim Altura As Integer = 0
        ConsultaSQL("SELECT HIleras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN, COUNT(StockUbicacion.Cantidad) AS nStock  FROM Alturas RIGHT OUTER JOIN  Hileras ON Alturas.nAlmacen = Hileras.nAlmacen AND Alturas.nPasillo = Hileras.nPasillo AND Alturas.Hilera = Hileras.Hilera LEFT OUTER JOIN  StockUbicacion ON Alturas.EAN = StockUbicacion.EAN WHERE (Hileras.nAlmacen = '" & _
                    Replace(NAlmacen, "'", "''") & "') AND (Hileras.nPasillo = '" & _
                    Replace(NPasillo, "'", "''") & "')  GROUP BY  Hileras.Hilera, Alturas.Altura, Alturas.activo, Alturas.EAN  order by hileras.hilera,alturas.altura DESC", dsStock)


        For Each rwStock In dsStock.Tables(0).Rows
            Hilera = rwStock.Item("Hilera")
            ' A NULL level is read as 1, so a row with no levels still requires at least one grid
            ' row.
            Altura = ExtraeCampo(rwStock.Item("Altura"), 1, "dd/MM/yy")
            If Hilera <> HileraPrevia Then
                NumeroAlturas = 0
                NumeroHileras = NumeroHileras + 1
                TablaHileras.Columns.Add(ExtraeCampo(rwStock.Item("Hilera"), "", "dd/MM/yy"), ExtraeCampo(rwStock.Item("Hilera"), "", "dd/MM/yy"))
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).Width = 50
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).ReadOnly = True
                TablaHileras.Columns(TablaHileras.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
                HileraPrevia = rwStock.Item("Hilera")
            Else
            End If

            ' Rows are added until the count reaches this level number. For example, level 4 on a
            ' grid with 2 rows adds 2 rows. Because levels arrive highest first, the grid reaches
            ' each row's full height on that row's first record.
            If Altura > TablaHileras.Rows.Count Then
                For interador As Integer = 1 To Altura - TablaHileras.Rows.Count
                    TablaHileras.Rows.Add()
                Next
            End If

            If NumeroAlturas > 0 Then
                If ExtraeCampo(rwStock.Item("Activo"), False, "dd/MM/yy") = False Then
                    TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ""
                    TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = "X"

                Else

                    If rwStock.Item("nstock") > 0 Then
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Style.BackColor = Color.LightGreen
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = ExtraeCampo(rwStock.Item("nStock"), "0", "dd/MM/yy")
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ExtraeCampo(rwStock.Item("EAN"), "", "dd/MM/yy")


                    Else

                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Style.BackColor = Color.LightGreen
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Value = "0"
                        TablaHileras.Rows(NumeroAlturas - 1).Cells(NumeroHileras - 1).Tag = ExtraeCampo(rwStock.Item("EAN"), "", "dd/MM/yy")
                    End If
                End If
            End If
        Next

        TablaHileras.Focus()
    End Sub

    ''' <summary>
    ''' Adds the next row to the selected aisle and creates as many active levels for it as
    ''' TablaHileras currently has grid rows. This assumes the grid shows the same aisle, which the
    ''' cell-click handlers load. If the grid is empty, no levels are created.
    ''' </summary>
    Private Sub btnAñadirHilera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirHilera.Click
        Dim NumeroHilera As Integer, CodigoEan As String
        If TablaPasillos.SelectedCells.Count > 0 Then
            NumeroHilera = AsignarCodigoHilera(listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name)
            EjecutaSQL("Insert into Hileras (NAlmacen,NPasillo,Hilera) values ('" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "','" & Replace(TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "','" & NumeroHilera & "')", True, Nothing, Nothing)
            For IndicePasillo As Integer = 1 To TablaHileras.Rows.Count
                ' The level EAN joins warehouse, aisle, row and level with hyphens. For example,
                ' warehouse A, aisle 2, row 3, level 1 gives "A-2-3-1". CargarTablaHileras uses
                ' this EAN to count stock per level.
                CodigoEan = listaAlmacenes.SelectedItems(0).Text & "-" & TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name & "-" & NumeroHilera & "-" & IndicePasillo
                EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "','" & Replace(TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "','" & NumeroHilera & "','" & IndicePasillo & "','True','" & Replace(CodigoEan, "'", "''") & "')", True, Nothing, Nothing)

            Next
            ' Reloading shows the new column. The aisle cell then changes from "X" to green "0",
            ' matching what CargarTablaPasillos shows for an aisle that now has rows, without
            ' rebuilding the aisle grid.
            CargarTablaHileras(listaAlmacenes.SelectedItems(0).Text, TablaPasillos.Columns.Item(TablaPasillos.SelectedCells(0).ColumnIndex).Name)
            If TablaPasillos.SelectedCells(0).Value = "X" Then
                TablaPasillos.SelectedCells(0).Style.BackColor = Color.LightGreen
                TablaPasillos.SelectedCells(0).Value = "0"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the highest row number in the aisle plus one, for example 5 after 4, or "1" when the
    ''' aisle has no rows and MAX returns NULL. The caller stores the result in an Integer.
    ''' </summary>
    Private Function AsignarCodigoHilera(ByVal NAlmacen As String, ByVal NPasillo As String) As String
        Dim dsCodigo As New DataSet
        ConsultaSQL("Select Max(Hilera) from Hileras Where NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and NPasillo='" & Replace(NPasillo, "'", "''") & "'", dsCodigo)

        If Not IsDBNull(dsCodigo.Tables(0).Rows(0).Item(0)) Then
            Return dsCodigo.Tables(0).Rows(0).Item(0) + 1


        Else
            Return "1"
        End If
    End Function
#End Region

#End Region



End Class
