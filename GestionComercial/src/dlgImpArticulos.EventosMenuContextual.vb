Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

#Region "Evenmtos del menu contextual"

    ''' <summary>
    ''' Applies the chosen category to the selected rows and to every unselected row with the same
    ''' reference. The other four handlers follow the same steps for their own column.
    ''' </summary>
    Private Sub AsignarCategoríaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AsignarCategoríaToolStripMenuItem.Click
        'Compruebo que haya alguna linea seleccionada
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub

        'Obtenemos la Categoría aplicable a la las filas seleccionadas
        Dim d As New dlgBuscador
        ' With Owner set, the modal search dialog stays tied to this form.
        d.Owner = Me
        ' Set before ShowDialog so the search lists categories.
        d.TipoBuscador = dlgBuscador.Buscadores.Categorias
        d.ShowDialog()
        ' An empty Codigo leaves every row unchanged.
        If d.Codigo <> "" Then
            'Si hay seleccionada una Categoría, se la asignamos a las filas seleccionadas
            Dim Referencia As String = ""
            'Recorremos las lineas seleccionadas
            For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                'Asignamos la Categoría
                Fila.Cells(cCategoria.Name).Value = d.Nombre
                ' The cell Value shows the name while Tag keeps the code, so both must be set
                ' together. They are written before the grid pass because that pass compares other
                ' rows against this row's new name.
                Fila.Cells(cCategoria.Name).Tag = d.Codigo

                'Comprobamos si hay que añadir esta referencia
                If Referencia <> Fila.Cells(cReferencia.Name).Value Then
                    'Si hay que añadirla, aprovechamos el bucle
                    'Recorremos todas las filas
                    Referencia = Fila.Cells(cReferencia.Name).Value

                    ' This full pass runs only when the reference differs from the previous
                    ' selected row's. Consecutive selected rows with one reference share a single
                    ' pass.
                    For Each FilaDelGrid As DataGridViewRow In dgArticulos.Rows
                        ' Selected rows are skipped because the outer loop already sets them. And
                        ' evaluates all three comparisons, unlike AndAlso. Rows whose cell already
                        ' shows the new name are left as they are.
                        If ((FilaDelGrid.Selected = False) And _
                            (FilaDelGrid.Cells(cReferencia.Name).Value = Fila.Cells(cReferencia.Name).Value) And _
                            (FilaDelGrid.Cells(cCategoria.Name).Value <> Fila.Cells(cCategoria.Name).Value)) Then
                            FilaDelGrid.Cells(cCategoria.Name).Value = d.Nombre
                            FilaDelGrid.Cells(cCategoria.Name).Tag = d.Codigo
                        End If
                    Next
                End If
            Next
        End If
        d.Dispose()
    End Sub

    ''' <summary>
    ''' Same steps as the category handler, applied to the size group column.
    ''' </summary>
    Private Sub AsignarGrupoDeTallasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AsignarGrupoDeTallasToolStripMenuItem.Click
        'Compruebo que haya alguna linea seleccionada
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub

        'Obtenemos el Grupo de tallas aplicable a la las filas seleccionadas
        Dim d As New dlgBuscador
        d.Owner = Me
        ' Set before ShowDialog so the search lists size groups.
        d.TipoBuscador = dlgBuscador.Buscadores.GruposTallas
        d.ShowDialog()
        If d.Codigo <> "" Then
            'Si hay seleccionado un Grupo de Tallas, se lo asignamos a las filas seleccionadas
            Dim Referencia As String = ""
            'Recorremos las lineas seleccionadas
            For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                'Asignamos el Grupo de tallas
                Fila.Cells(cGrupoTallas.Name).Value = d.Nombre
                Fila.Cells(cGrupoTallas.Name).Tag = d.Codigo

                'Comprobamos si hay que añadir esta referencia
                If Referencia <> Fila.Cells(cReferencia.Name).Value Then
                    'Si hay que añadirla, aprovechamos el bucle
                    'Recorremos todas las filas
                    Referencia = Fila.Cells(cReferencia.Name).Value
                    ' The pass is skipped while consecutive selected rows keep the same reference.
                    For Each FilaDelGrid As DataGridViewRow In dgArticulos.Rows
                        If ((FilaDelGrid.Selected = False) And _
                            (FilaDelGrid.Cells(cReferencia.Name).Value = Fila.Cells(cReferencia.Name).Value) And _
                            (FilaDelGrid.Cells(cGrupoTallas.Name).Value <> Fila.Cells(cGrupoTallas.Name).Value)) Then
                            FilaDelGrid.Cells(cGrupoTallas.Name).Value = d.Nombre
                            FilaDelGrid.Cells(cGrupoTallas.Name).Tag = d.Codigo
                        End If
                    Next
                End If
            Next
        End If
        d.Dispose()
    End Sub

    ''' <summary>
    ''' Same steps as the category handler, applied to the colour group column.
    ''' </summary>
    Private Sub AsignarGrupoDeColoresToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AsignarGrupoDeColoresToolStripMenuItem.Click
        'Compruebo que haya alguna linea seleccionada
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub

        'Obtenemos el Grupo de colores aplicable a la las filas seleccionadas
        Dim d As New dlgBuscador
        d.Owner = Me
        ' Set before ShowDialog so the search lists colour groups.
        d.TipoBuscador = dlgBuscador.Buscadores.GruposColores
        d.ShowDialog()
        If d.Codigo <> "" Then
            'Si hay seleccionado un Grupo de colores, se lo asignamos a las filas seleccionadas
            Dim Referencia As String = ""
            'Recorremos las lineas seleccionadas
            For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                'Asignamos el Grupo de colores
                Fila.Cells(cGrupoColores.Name).Value = d.Nombre
                Fila.Cells(cGrupoColores.Name).Tag = d.Codigo

                'Comprobamos si hay que añadir esta referencia
                If Referencia <> Fila.Cells(cReferencia.Name).Value Then
                    'Si hay que añadirla, aprovechamos el bucle
                    'Recorremos todas las filas
                    Referencia = Fila.Cells(cReferencia.Name).Value

                    ' The pass is skipped while consecutive selected rows keep the same reference.
                    For Each FilaDelGrid As DataGridViewRow In dgArticulos.Rows
                        If ((FilaDelGrid.Selected = False) And _
                            (FilaDelGrid.Cells(cReferencia.Name).Value = Fila.Cells(cReferencia.Name).Value) And _
                            (FilaDelGrid.Cells(cGrupoColores.Name).Value <> Fila.Cells(cGrupoColores.Name).Value)) Then
                            FilaDelGrid.Cells(cGrupoColores.Name).Value = d.Nombre
                            FilaDelGrid.Cells(cGrupoColores.Name).Tag = d.Codigo
                        End If
                    Next
                End If
            Next
        End If
        d.Dispose()
    End Sub

    ''' <summary>
    ''' Same steps as the category handler, applied to the VAT type column.
    ''' </summary>
    Private Sub AsignarTipoDeIVAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AsignarTipoDeIVAToolStripMenuItem.Click
        'Compruebo que haya alguna linea seleccionada
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub

        'Obtenemos el Tipo de IVA aplicable a la las filas seleccionadas
        Dim d As New dlgBuscador
        d.Owner = Me
        ' Set before ShowDialog so the search lists VAT types.
        d.TipoBuscador = dlgBuscador.Buscadores.TiposIva
        d.ShowDialog()
        If d.Codigo <> "" Then
            'Si hay seleccionado un Tipo de IVA, se lo asignamos a las filas seleccionadas
            Dim Referencia As String = ""
            'Recorremos las lineas seleccionadas
            For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                'Asignamos el Tipo de IVA
                Fila.Cells(cTipoIVA.Name).Value = d.Nombre
                Fila.Cells(cTipoIVA.Name).Tag = d.Codigo

                'Comprobamos si hay que añadir esta referencia
                If Referencia <> Fila.Cells(cReferencia.Name).Value Then
                    'Si hay que añadirla, aprovechamos el bucle
                    'Recorremos todas las filas
                    Referencia = Fila.Cells(cReferencia.Name).Value

                    ' The pass is skipped while consecutive selected rows keep the same reference.
                    For Each FilaDelGrid As DataGridViewRow In dgArticulos.Rows
                        If ((FilaDelGrid.Selected = False) And _
                            (FilaDelGrid.Cells(cReferencia.Name).Value = Fila.Cells(cReferencia.Name).Value) And _
                            (FilaDelGrid.Cells(cTipoIVA.Name).Value <> Fila.Cells(cTipoIVA.Name).Value)) Then
                            FilaDelGrid.Cells(cTipoIVA.Name).Value = d.Nombre
                            FilaDelGrid.Cells(cTipoIVA.Name).Tag = d.Codigo
                        End If
                    Next
                End If
            Next
        End If
        d.Dispose()

    End Sub

    ''' <summary>
    ''' Same steps as the category handler, applied to the technical-sheet template column.
    ''' </summary>
    Private Sub AsignarPlantillaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AsignarPlantillaToolStripMenuItem.Click
        'Compruebo que haya alguna linea seleccionada
        If dgArticulos.SelectedRows.Count <= 0 Then Exit Sub

        'Obtenemos la Plantilla aplicable a las filas seleccionadas
        Dim d As New dlgBuscador
        d.Owner = Me
        ' Set before ShowDialog so the search lists technical-sheet templates.
        d.TipoBuscador = dlgBuscador.Buscadores.PlantillasFichasTecnicas
        d.ShowDialog()
        If d.Codigo <> "" Then
            'Si hay seleccionado una Plantilla, se la asignamos a las filas seleccionadas
            Dim Referencia As String = ""
            'Recorremos las lineas seleccionadas
            For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                'Asignamos la Plantilla
                Fila.Cells(cPlantilla.Name).Value = d.Nombre
                Fila.Cells(cPlantilla.Name).Tag = d.Codigo

                'Comprobamos si hay que añadir esta referencia
                If Referencia <> Fila.Cells(cReferencia.Name).Value Then
                    'Si hay que añadirla, aprovechamos el bucle
                    'Recorremos todas las filas
                    Referencia = Fila.Cells(cReferencia.Name).Value

                    ' The pass is skipped while consecutive selected rows keep the same reference.
                    For Each FilaDelGrid As DataGridViewRow In dgArticulos.Rows
                        If ((FilaDelGrid.Selected = False) And _
                            (FilaDelGrid.Cells(cReferencia.Name).Value = Fila.Cells(cReferencia.Name).Value) And _
                            (FilaDelGrid.Cells(cPlantilla.Name).Value <> Fila.Cells(cPlantilla.Name).Value)) Then
                            FilaDelGrid.Cells(cPlantilla.Name).Value = d.Nombre
                            FilaDelGrid.Cells(cPlantilla.Name).Tag = d.Codigo
                        End If
                    Next
                End If
            Next
        End If
        d.Dispose()

    End Sub
#End Region

End Class
