''' <summary>
''' Shows the shared raw-material label print queue in an editable grid, lets the user delete rows
''' and edit quantities, then prints the rows with a chosen label design and printer. On load the
''' grid is filled from Aplicacion.ColaImpresionEtiquetasMateriasPrimas sorted by Color, then the
''' design and printer combos are filled and the printer saved in local data is preselected. Accept
''' empties that shared queue, passes every remaining grid row to
''' clsDiseñosEtiquetas.AñadirMateriaPrimaAlBuffer, and hands the queue to the print call. The
''' quantity editor gets a formatting handler while it is open, and the handler is removed when
''' editing ends.
''' </summary>
Public Class dlgColaImpresionEtiquetasMateriasPrimas
    Private Sub CargarConfiguracionModulos()
        ' Only the column is hidden: lot values are still copied into it on load and still sent
        ' when printing.
        If Not ModuloControlLotes Then
            cNLote.Visible = False
        End If
    End Sub
    Private Sub dlgColaImpresionEtiquetasMateriasPrimas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracionModulos()

        'Añadimos los articulos al Tabla
        Dim Tabla AS DataTable                  'Tabla temporal para que almacene los datos de la consulta a la BBDD.
        Dim Vista As DataView                   'Vista que nos ayudará a dar el orden necesario a la tabla.
        Dim Fila As Integer                     'Entero que usaremos para definir la fila que recorremos.

        'Guardamos los datos de la cola de impresión de materias primas en la Tabla.
        Vista = New DataView(Aplicacion.ColaImpresionEtiquetasMateriasPrimas, "", "Color ASC", DataViewRowState.CurrentRows)
        Tabla = Vista.ToTable

        'Mientras le queden filas en el datatable repetimos.
        For Each resultado AS DataRow IN Tabla.Rows
            ' Rows.Add() returns the index of the new row, and that index is used to address its
            ' cells.
            Fila = Me.Tabla.Rows.Add()

            Me.Tabla.Rows(Fila).Cells(cNArticulo.Index).Value = resultado("NMateriaPrima")
            Me.Tabla.Rows(Fila).Cells(cArticulo.Index).Value = resultado("MateriaPrima")
            Me.Tabla.Rows(Fila).Cells(cReferencia.Index).Value = resultado("Referencia")
            Me.Tabla.Rows(Fila).Cells(cColor.Index).Value = resultado("Color")
            Me.Tabla.Rows(Fila).Cells(cCodBarras.Index).Value = resultado("CodBarras")
            Me.Tabla.Rows(Fila).Cells(cNLote.Index).Value = resultado("NLote")
            Me.Tabla.Rows(Fila).Cells(cCantidad.Index).Value = resultado("Cantidad")

        Next

        CargarCombosDiseños()

        Dim datosLocales As New clsDatosLocales
        ' Reads the first saved printer row; this fails if the local printer table has no rows.
        Dim filaDatos As GestionComercial.dsDatosLocales.ImpresoraEtiquetasRow = datosLocales.DatosLocales.ImpresoraEtiquetas.Item(0)

        ' The printer combo must be filled before the saved name is set; if reading that name
        ' fails, the Catch keeps the first installed printer.
        CargarComboImpresoras()
        Try
            cbImpresoraEtiquetas.Text = filaDatos.NombreImpresora
        Catch
        End Try
    End Sub

    Private Sub CargarComboImpresoras()
        Dim NombreImpresora As String

        For Each NombreImpresora In Drawing.Printing.PrinterSettings.InstalledPrinters
            Me.cbImpresoraEtiquetas.Items.Add(NombreImpresora)
        Next
        ' The first installed printer is the default when nothing else is chosen.
        If Me.cbImpresoraEtiquetas.Items.Count > 0 Then
            Me.cbImpresoraEtiquetas.SelectedItem = Me.cbImpresoraEtiquetas.Items(0)
        End If
    End Sub

    Private Sub CargarCombosDiseños()
        Dim datosLocales As New clsDatosLocales
        Dim filaDatos As GestionComercial.dsDatosLocales.ImpresoraEtiquetasRow = datosLocales.DatosLocales.ImpresoraEtiquetas.Item(0)

        ' Design names come from TablaDocumentos, and the first one is preselected so the
        ' empty-design check on Accept normally passes.
        Dim diseñosetiquetas As New clsDiseñosEtiquetas("4")

        For Each fila As DataRow In diseñosetiquetas.TablaDocumentos.Rows
            Me.cbDiseñosEtiquetadora.Items.Add(fila("Nombre"))
        Next

        If Me.cbDiseñosEtiquetadora.Items.Count > 0 Then
            Me.cbDiseñosEtiquetadora.SelectedIndex = 0
        End If

    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The queue is emptied before the design check, so this happens even when the user is sent
        ' back to pick a design.
        Aplicacion.ColaImpresionEtiquetasMateriasPrimas.Clear()

        If Me.cbDiseñosEtiquetadora.Text = "" Then
            MsgBox("Debe seleccionar un diseño de etiqueta", MsgBoxStyle.Information)
            Me.cbDiseñosEtiquetadora.Focus()
        Else
            'Para cada fila del datagrid
            For Each Fila As DataGridViewRow In Me.Tabla.Rows
                ' Cells are read by column Name here and by Index on load; both point to the same
                ' columns.
                clsDiseñosEtiquetas.AñadirMateriaPrimaAlBuffer(Fila.Cells(cNArticulo.Name).Value, Fila.Cells(cColor.Name).Value _
                                            , Fila.Cells(cCodBarras.Name).Value, TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0", -1, False), Fila.Cells(cNLote.Name).Value)
            Next

            clsDiseñosEtiquetas.ImprimirMateriaPrimaEtiquetadora(Me.cbDiseñosEtiquetadora.Text, Aplicacion.ColaImpresionEtiquetasMateriasPrimas, Me.cbImpresoraEtiquetas.Text)
            Me.Close()

        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Row As DataGridViewRow

        For Each Row In Tabla.SelectedRows
            Tabla.Rows.Remove(Row)
        Next
    End Sub

    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Me.Tabla.SelectedCells.Count > 0 Then
            ' The handler is attached only when the first selected cell is in the quantity column.
            If Me.Tabla.SelectedCells(0).ColumnIndex = Me.cCantidad.Index Then
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If EditingControlNum IsNot Nothing Then
            ' Removing the handler stops it from being added again each time the reused editing
            ' control opens, which would make FormatoTextBox run several times per change.
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    Private Sub Tabla_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles Tabla.RowValidating
        If Tabla.SelectedCells.Count > 0 Then
            ' A DBNull quantity cancels validation, so the user stays on the row until a quantity
            ' is entered.
            If IsDBNull(Tabla.Rows(e.RowIndex).Cells(cCantidad.Index).Value) Then
                MsgBox("Debe especificar una cantidad", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        End If
    End Sub
End Class
