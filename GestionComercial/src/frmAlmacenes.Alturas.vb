Partial Public Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    Public NUbicacionAnt As String
    Public filas As ArticulosSel

    Private Sub btnEliminarHilera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarHilera.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            Dim nHilera As String = Me.TablaHileras.Columns(Me.TablaHileras.SelectedCells(0).ColumnIndex).Name
            Dim nPasillo As String = Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name
            ' This needs a selected warehouse, aisle cell and hilera cell. SelectedItems(0) and
            ' SelectedCells(0) throw if any is missing.
            Dim nAlmacen As String = Me.listaAlmacenes.SelectedItems(0).Text
            ' The altura is passed empty here, while btnEliminarAltura_Click passes a specific
            ' altura for its check.
            Dim dtStock As DataTable = clsDatosArticulo.CargarTablaArticulosUbicacionesStock("", "", "", nAlmacen, nPasillo, nHilera, "", clsDatosArticulo.OrdenConsulta.Descendente)
            ' Any stock row returned blocks the deletion, so a hilera is deleted only when the
            ' query finds nothing.
            If dtStock.Rows.Count > 0 Then
                MsgBox("La hilera esta ocupada. Vaciela primero.", MsgBoxStyle.Information)
            Else
                'Eliminar Hilera
                EjecutaSQL("Delete from Hileras Where Hilera='" & Replace(Me.TablaHileras.Columns(Me.TablaHileras.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NPasillo='" & Replace(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(Me.listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True)
                'Eliminar las alturas de esa hilera en ese almacén
                EjecutaSQL("Delete from Alturas Where Hilera='" & Replace(Me.TablaHileras.Columns(Me.TablaHileras.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NPasillo='" & Replace(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(Me.listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True)
                'Según las hileras de ese pasillo, crear x columnas
                CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
                'Si todas las hileras han sido eliminadas, marcar en la tabla pasillo
                If Me.TablaHileras.Columns.Count = 0 Then
                    ' When no hileras remain, the aisle cell is marked the same way a disabled
                    ' location is.
                    Me.TablaPasillos.SelectedCells(0).Value = "X"
                    Me.TablaPasillos.SelectedCells(0).Style.BackColor = Color.IndianRed
                End If
            End If
        End If
    End Sub


    Private Sub btnAñadirAltura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadirAltura.Click
        If Me.TablaHileras.Columns.Count > 0 Then
            ' One Alturas row is inserted per hilera so that every hilera in the aisle keeps the
            ' same number of levels and the grid stays rectangular.
            For i As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                'Añadir altura a BD, una por cada hilera creada
                Dim EAN As String = Me.listaAlmacenes.SelectedItems(0).Text & "-" & Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name & "-" & Me.TablaHileras.Columns(i).Name & "-" & (Me.TablaHileras.Rows.Count + 1)
                ' The new altura number is Rows.Count + 1 for every hilera. For example, with 3
                ' rows each hilera gets altura 4. The EAN built above uses the same dash format
                ' that TablaHileras_CellClick splits back into 4 parts.
                EjecutaSQL("Insert into Alturas (NAlmacen,NPasillo,Hilera,Altura,Activo,EAN) values ('" & Replace(Me.listaAlmacenes.SelectedItems(0).Text, "'", "''") & "','" & Replace(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "','" & Replace(Me.TablaHileras.Columns(i).Name, "'", "''") & "','" & (Me.TablaHileras.Rows.Count + 1) & "','1','" & Replace(EAN, "'", "''") & "')", True)
            Next
            CargarTablaHileras(Me.listaAlmacenes.SelectedItems(0).Text, Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name)
        End If
    End Sub

    Private Sub btnEliminarAltura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarAltura.Click
        'Eliminar última
        If Me.TablaHileras.Columns.Count > 0 Then
            Dim nHilera As String
            Dim dtStock As DataTable
            Dim sAltura As String
            Dim Ocupado As Boolean = False

            Dim sAlmacen = Me.listaAlmacenes.SelectedItems(0).Text
            Dim sPasillo = Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name
            ' This takes the last altura to be the row count, so it relies on alturas being
            ' numbered 1..N with row i showing altura i+1.
            Dim UltimaAltura = Me.TablaHileras.Rows.Count
            sAltura = UltimaAltura.ToString
            ' Every hilera is checked before anything is deleted. If a single hilera has stock on
            ' the last altura, no hilera loses it.
            For i As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                nHilera = Me.TablaHileras.Columns(i).Name
                dtStock = clsDatosArticulo.CargarTablaArticulosUbicacionesStock("", "", "", sAlmacen, sPasillo, nHilera, sAltura, clsDatosArticulo.OrdenConsulta.Descendente)
                If dtStock.Rows.Count > 0 Then
                    Ocupado = True
                End If
            Next
            If Not Ocupado Then
                'Se puede borrar: ninguna hilera tiene stock en la última altura
                For i As Integer = 0 To Me.TablaHileras.Columns.Count - 1
                    nHilera = Me.TablaHileras.Columns(i).Name
                    'Borrar última altura de cada hilera
                    EjecutaSQL("Delete Alturas where  Nalmacen='" & Replace(sAlmacen, "'", "''") & "' and  NPasillo='" & Replace(sPasillo, "'", "''") & "'and  Hilera='" & Replace(nHilera, "'", "''") & "'and  Altura='" & sAltura & "'", True)
                Next
            Else
                'Si no, no borrar
                MsgBox("La altura esta ocupada. Vaciela primero.", MsgBoxStyle.Information)
                ' Leaving here also skips the grid reload, because nothing was changed.
                Exit Sub
            End If
            CargarTablaHileras(sAlmacen, sPasillo)
        End If
    End Sub

    Private Sub TablaHileras_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaHileras.CellClick
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            Me.lbCodigo.Text = Me.TablaHileras.SelectedCells(0).Tag
        Else
            Me.lbCodigo.Text = ""
        End If

        Dim cod As String = Me.lbCodigo.Text
        Dim ubicacion As String() = cod.Split("-")
        ' The tag is the location code Almacen-Pasillo-Hilera-Altura, so it splits into exactly 4
        ' parts only if no name contains "-". Disabled cells carry an empty tag and land here. The
        ' stock list is then cleared so no previous location is shown.
        If ubicacion.GetLength(0) <> 4 Then
            'No se ha seleccionado una celda de la "Altura"
            Me.Tabla.Items.Clear()
        Else
            Dim NAlmacen As String = ubicacion(0)
            Dim NPasillo As String = ubicacion(1)
            Dim NHilera As String = ubicacion(2)
            Dim NAltura As String = ubicacion(3)

            Dim DSStock As New DataSet
            'TablaHileras estaría la datagridview con una hilera por columna y una altura por fila.
            'Para saber qué altura es en cada hilera se ve en la lista o por el color que tiene su celda
            'en la datagridview. El objetivo ahora es vaciar la Tabla (listview) y escribir en ella el stock
            'que tenga la celda seleccionada. Para saber eso hay que acceder a stock en la tabla stockubicaciones.
            Me.Tabla.Items.Clear()
            ' Only rows with a positive quantity are listed. Null quantities count as 0 and are
            ' hidden.
            ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* From StockUbicacion " & _
            " INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where " & _
            " isnull(cantidad,0)>0 and NAlmacen='" & Replace(NAlmacen, "'", "''") & "' and nPasillo='" & Replace(NPasillo, "'", "''") & "' and hilera='" & Replace(NHilera, "'", "''") & "' and altura='" & Replace(NAltura, "'", "''") & "' order by StockUbicacion.NArticulo,StockUbicacion.Color,StockUbicacion.Talla", DSStock)
            For Each Rw As DataRow In DSStock.Tables(0).Rows
                Me.Tabla.Items.Add(ExtraeCampo(Rw.Item("NArticulo"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("Referencia"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("Art"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("Color"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("Talla"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("Cantidad"), "", "dd/MM/yy"))
                Me.Tabla.Items(Me.Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Rw.Item("NLote"), "", "dd/MM/yy"))
            Next
        End If

    End Sub

    Private Sub btnHabilitarAltura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHabilitarAltura.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            'A cada celda seleccionada se le pondrá Activo-"O" en la tabla alturas
            For Each Celda As DataGridViewCell In Me.TablaHileras.SelectedCells
                'Controlar que sólo se puedan utilizar las celdas en blanco(no amarillas).
                If Celda.Style.BackColor <> Color.Yellow Then
                    ' The altura is RowIndex + 1, matching the numbering used when rows are added.
                    ' The EAN is rebuilt because disabling clears it.
                    Dim EAN As String = Me.listaAlmacenes.SelectedItems(0).Text & "-" & Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name & "-" & Me.TablaHileras.Columns(Celda.ColumnIndex).Name & "-" & (Celda.RowIndex + 1)
                    EjecutaSQL("Update Alturas set Activo='True', EAN='" & Replace(EAN, "'", "''") & "' Where Hilera='" & Replace(Me.TablaHileras.Columns(Celda.ColumnIndex).Name, "'", "''") & "' and Altura='" & (Celda.RowIndex + 1) & "' and NPasillo='" & Replace(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(Me.listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True)
                    'Cambiar letra de la(s) celdas como indicador
                    'Poner color verde la celda
                    Celda.Value = "O"
                    ' The tag gets the code back so that clicking this cell shows its stock again.
                    Celda.Tag = EAN
                    Celda.Style.BackColor = Color.LightGreen
                End If
            Next
            'Coger la celda seleccionada de la datagridview y parsear sus coordenadas: Hilera-Altura
            'Actualizar en la tabla Alturas la hilera y la altura para que sea "Activo"-True
        End If

    End Sub

    Private Sub btnDeshabilitarAltura_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeshabilitarAltura.Click
        If Me.TablaHileras.SelectedCells.Count > 0 Then
            'A cada celda seleccionada se le pondrá Activo-"X" en la tabla alturas
            For Each Celda As DataGridViewCell In Me.TablaHileras.SelectedCells
                'Controlar que sólo se puedan utilizar las celdas en blanco(no amarillas).
                If Celda.Style.BackColor <> Color.Yellow Then
                    EjecutaSQL("Update Alturas set Activo='False', EAN=null Where Hilera='" & Replace(Me.TablaHileras.Columns(Celda.ColumnIndex).Name, "'", "''") & "' and Altura='" & (Celda.RowIndex + 1) & "' and NPasillo='" & Replace(Me.TablaPasillos.Columns(Me.TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' and NAlmacen='" & Replace(Me.listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'", True)
                    'Cambiar letra de la(s) celdas como indicador
                    'Poner color rojo la celda
                    Celda.Value = "X"
                    ' An empty tag makes TablaHileras_CellClick show nothing for a disabled
                    ' location.
                    Celda.Tag = ""
                    Celda.Style.BackColor = Color.IndianRed
                End If
            Next
            'Coger la celda seleccionada de la datagridview y parsear sus coordenadas: Hilera-Altura
            'Actualizar en la tabla Alturas la hilera y la altura para que sea "Activo"-False
        End If

    End Sub
    Private Sub btnRegularizarStock_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If MsgBox("Esta operación actualizará el stock de los articulos según el indicado en el almacén, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim Rw As DataRow
        Dim dsStock As New DataSet
        ' This sums over every warehouse and location, so StockAct becomes the total for each
        ' article, colour and size.
        ConsultaSQL("SELECT NArticulo, Color, Talla, SUM(Cantidad) AS Cant FROM StockUbicacion " & _
            " GROUP BY NArticulo, Color, Talla", dsStock)
        For Each Rw In dsStock.Tables(0).Rows
            ' A comma decimal is turned into a point for the SQL literal, so 12,5 becomes 12.5. An
            ' empty size or colour matches NULL in StockArticulos. Articles with no StockUbicacion
            ' rows are not touched and keep their current StockAct.
            EjecutaSQL("Update StockArticulos Set StockAct='" & Replace(ExtraeCampo(Rw("Cant"), 0), ",", ".") & "'" & _
                " Where  NArticulo='" & Replace(ExtraeCampo(Rw("NArticulo")), "'", "''") & "' and  Talla" & IIf(ExtraeCampo(Rw("Talla")) = "", " is null", "='" & Replace(ExtraeCampo(Rw("Talla")), "'", "''") & "'") & " and " & _
                " Color" & IIf(ExtraeCampo(Rw("Color")) = "", " is null", "='" & Replace(ExtraeCampo(Rw("Color")), "'", "''") & "'"), True)
        Next
        MsgBox("Regularización realizada correctamente", MsgBoxStyle.Information)
    End Sub

    Private Sub tabla_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tabla.MouseMove

    End Sub

    Private Sub TablaHileras_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TablaHileras.DragDrop
    End Sub

    Private Sub TablaHileras_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TablaHileras.DragOver
    End Sub


    Private Sub tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
    End Sub

    Private Sub btnCopiar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.Tabla.SelectedItems.Count >= 1 Then
            ' ReDim without Preserve drops any earlier selection. The array holds exactly the
            ' selected items.
            ReDim filas.NArticulo(Me.Tabla.SelectedItems.Count - 1)
            Dim i As Integer = 0
            For Each item As ListViewItem In Tabla.SelectedItems
                filas.NArticulo(i) = item
                i = i + 1
            Next
            ' This keeps the location the items were copied from, in the same dash-separated
            ' format as lbCodigo.
            NUbicacionAnt = Me.lbCodigo.Text
        End If
    End Sub

End Class
