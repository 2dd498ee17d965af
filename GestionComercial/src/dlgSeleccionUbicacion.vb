''' <summary>
''' Lets the user split a given quantity of a product across stock locations, then hands the result
''' back through public fields. The caller sets the fields before showing the dialog and reads OK
''' and dtUbicaciones afterwards. On load the form sets lot-column visibility and office-mode
''' styling, then binds the grid to dtUbicaciones, loading locations first if none were supplied.
''' Quantities come from an on-screen keypad, direct cell editing or the assign-all column. New
''' locations come from a second dialog. Accept closes only when the entered amounts add up exactly
''' to Cantidad.
''' </summary>
Public Class dlgSeleccionUbicacion
  Public NProducto As Integer
  Public Talla As String
  Public Color As String
    Public NLote As String
  Public ControlarLotes As Boolean
  Public Cantidad As Decimal
  Public TipoProducto As Integer
  Public ValidacionOficina As Boolean
  Public OK As Boolean
  ''' <summary>
  ''' Input and output: a table supplied by the caller is bound as given, with no Cant column added,
  ''' and on accept it carries the added rows and entered quantities back.
  ''' </summary>
  Public dtUbicaciones As DataTable
  ''' <summary>
  ''' Holds the quantity cell's editing control so that CellEndEdit can detach the formatting
  ''' handler that EditingControlShowing attached.
  ''' </summary>
  Private texto As DataGridViewTextBoxEditingControl

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
    Dim CantTotal As Decimal
    For Each dtfila As DataGridViewRow In dgUbicaciones.Rows
      ' Cells that come back empty are skipped, so rows without a quantity count as zero.
      If CStr(ExtraeCampo(dtfila.Cells(cCantidad.Name).Value, "", "dd/MM/yy")) <> "" Then
        CantTotal += TextoNumerico(CStr(dtfila.Cells(cCantidad.Name).Value), "0", -1, False)
      End If
    Next
    ' The comparison is exact. For a Cantidad of 10, rows of 4 and 6 close the dialog, while rows
    ' of 4 and 5 show the message and the dialog stays open.
    If CantTotal <> Cantidad Then
      MsgBox("Atención: La suma de las cantidades de cada ubicación no coincide con la cantidad total a ubicar", MsgBoxStyle.Information)
    Else
      dtUbicaciones = dgUbicaciones.DataSource
      OK = True
      Me.Close()
    End If
  End Sub

  Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    OK = False
    Me.Close()
  End Sub

  Private Sub dlgSeleccionUbicacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    CargarConfiguracionModulos()
    lbCantidad.Text = Cantidad
    dgUbicaciones.AutoGenerateColumns = False
    ' Office mode enables direct typing in the quantity column; CellClick then skips the keypad.
    If ValidacionOficina Then
      Me.Font = New System.Drawing.Font("Verdana", 8)
      dgUbicaciones.Font = New System.Drawing.Font("Verdana", 8)
            dgUbicaciones.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 8)
            dgUbicaciones.RowTemplate.Height = 30
            lbCantidad.Font = New System.Drawing.Font("Verdana", 8)

            cCantidad.ReadOnly = False
            Me.BackColor = System.Drawing.SystemColors.Control
    End If
    GenerarTabla()
  End Sub


  Private Sub CargarConfiguracionModulos()
    ' The lot column is shown only when both the global lot module and the caller's ControlarLotes
    ' flag are on.
    If ModuloControlLotes And ControlarLotes Then
      cNLote.Visible = True
    Else
            cNLote.Visible = False
        End If
    End Sub

  Private Sub GenerarTabla()
    If IsNothing(dtUbicaciones) Then
      ' TipoProducto 0 loads article locations by size and color. Any other value loads
      ' raw-material locations by color and lot. Both are sorted by descending quantity.
      If TipoProducto = 0 Then
                dtUbicaciones = clsDatosArticulo.CargarUbicacionesStockDisponible(CStr(NProducto), Talla, Color, Nothing, "", clsDatosArticulo.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, True)
      Else
        dtUbicaciones = clsMateriasPrimas.CargarUbicacionesStockDisponible(CStr(NProducto), "", Color, NLote, "", clsMateriasPrimas.TiposOrdenUbicaciones.CantidadDescendente, True, Nothing, ControlarLotes)
      End If
      ' Columns.Add with only a name creates a String column, so entered quantities are stored as
      ' text and parsed on accept.
      dtUbicaciones.Columns.Add("Cant")
    End If
    dgUbicaciones.DataSource = dtUbicaciones
    dgUbicaciones.ClearSelection()
  End Sub

  Private Sub btnAñadirUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirUbicacion.Click
    Dim dlgAñadirUbicacion As New dlgAgregarUbicacionStock
    dlgAñadirUbicacion.Owner = Me
    If dlgAñadirUbicacion.ShowDialog = Windows.Forms.DialogResult.OK Then
      For Each dtfila As DataGridViewRow In dgUbicaciones.Rows
        ' A location counts as a duplicate only when warehouse, aisle, row and height all match an
        ' existing grid row; nothing is then added.
        If dtfila.Cells(cNAlmacen.Name).Value = dlgAñadirUbicacion.NAlmacen And _
                  dtfila.Cells(cNPasillo.Name).Value = dlgAñadirUbicacion.Pasillo And _
                dtfila.Cells(cHilera.Name).Value = dlgAñadirUbicacion.Hilera And _
                dtfila.Cells(cAltura.Name).Value = dlgAñadirUbicacion.Altura Then
          MsgBox("Atención: Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
          dlgAñadirUbicacion.Dispose()
          Exit Sub
        End If
      Next
      ' The new row gets only location fields; its quantity stays blank, and it appears in the
      ' grid through the binding.
      Dim dtfila1 As DataRow = dtUbicaciones.NewRow
      dtfila1("NomAlmacen") = dlgAñadirUbicacion.NomAlmacen
      dtfila1("NAlmacen") = dlgAñadirUbicacion.NAlmacen
      dtfila1("NPasillo") = dlgAñadirUbicacion.Pasillo
      dtfila1("Hilera") = dlgAñadirUbicacion.Hilera
      dtfila1("Altura") = dlgAñadirUbicacion.Altura
      dtUbicaciones.Rows.Add(dtfila1)
    End If
    dlgAñadirUbicacion.Dispose()
  End Sub

  Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
    ' Header clicks arrive with RowIndex -1 and are ignored.
    If e.RowIndex < 0 Then Exit Sub
    If dgUbicaciones.Columns(e.ColumnIndex).Name = cCantidad.Name And Not ValidacionOficina Then
      Dim dlgTeclado As New dlgTeclado
      dlgTeclado.Owner = Me
      dlgTeclado.numerico = True
      dlgTeclado.btnPunto.Visible = True
      dlgTeclado.ShowDialog()
      ' The keypad text is written whatever way the keypad was closed.
      dgUbicaciones.Item(e.ColumnIndex, e.RowIndex).Value = dlgTeclado.Texto.Text
      dlgTeclado.Dispose()
    ElseIf dgUbicaciones.Columns(e.ColumnIndex).Name = cAsignarCantidad.Name Then
      ' The assign column copies the full quantity shown in the label into that row, for example
      ' 12 when 12 units are to be placed.
      dgUbicaciones.Item(cCantidad.Index, e.RowIndex).Value = lbCantidad.Text
    End If
  End Sub

  Private Sub dgUbicaciones_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUbicaciones.EditingControlShowing
    If dgUbicaciones.SelectedCells.Count > 0 Then
      Dim selcolname As String = dgUbicaciones.Columns(dgUbicaciones.SelectedCells(0).ColumnIndex).Name

      ' Only the quantity column's editor is formatted; FormatoTextBox runs with 5 on every
      ' keystroke.
      If selcolname = cCantidad.Name Then
        'Referencia el control de edición

        texto = CType(e.Control, DataGridViewTextBoxEditingControl)
        texto.AutoCompleteMode = AutoCompleteMode.None
        AddHandler texto.TextChanged, AddressOf editingControlNum_TextChanged

      End If
    End If
  End Sub

  Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
    FormatoTextBox(sender, 5)
  End Sub

  Private Sub dgUbicaciones_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellEndEdit
    ' DataGridView reuses editing controls, so detaching here keeps the formatting off other
    ' columns and avoids stacking duplicate handlers.
    If Not texto Is Nothing Then
      RemoveHandler texto.TextChanged, AddressOf editingControlNum_TextChanged
    End If
  End Sub

  Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

  End Sub
End Class
