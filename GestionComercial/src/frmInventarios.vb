' Lists stock counts ("inventarios"), shows the header and detail lines of the selected one, and
' can overwrite location stock with a count's quantities. On load the form goes into browse mode
' and fills the list. Selecting a list item reloads that inventory from the database into the
' panel and grid. Nuevo and Modificar switch to edit mode, and Guardar, Cancelar and Eliminar
' switch back to browse mode and reload. btnRegularizar runs one transaction that empties
' StockUbicacion, inserts the counted quantities and marks the inventory finished, and it commits
' only if every statement returned empty text.
Imports System.Data.SqlClient

Public Class frmInventarios
    ''' <summary>
    ''' True when edit mode was entered through Modificar, False when entered through Nuevo.
    ''' </summary>
    Dim Modificado As Boolean
    ''' <summary>
    ''' The text editor the grid shows for a cell in the cStockAct column, kept so that its
    ''' TextChanged handler can be detached in CellEndEdit.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Bloquear runs first and disables Modificar and Eliminar. CargaTablaInventarios then selects
    ''' the first row, and that selection turns them back on when the row exists.
    ''' </summary>
    Private Sub frmInventarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bloquear()
        CargaTablaInventarios()
    End Sub

    ''' <summary>
    ''' Browse mode: the edit panel is disabled, and only the list, Nuevo and Cerrar are usable.
    ''' Modificar and Eliminar stay off until a list selection enables them, and counted stock
    ''' cannot be typed.
    ''' </summary>
    Private Sub Bloquear()
        Panel1.Enabled = False
        lstInventarios.Enabled = True
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnCancelar.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnCerrar.Enabled = True
        cStockAct.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Edit mode, the inverse of Bloquear. The list, Nuevo and Cerrar are locked, so the user has
    ''' to leave through Guardar or Cancelar, and the cStockAct column becomes editable. Both
    ''' callers switch btnEliminar back off right after.
    ''' </summary>
    Private Sub DesBloquear()
        Panel1.Enabled = True
        lstInventarios.Enabled = False
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnCancelar.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = True
        btnCerrar.Enabled = False
        cStockAct.ReadOnly = False

    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        Return Convert.ToString(Valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' The next number is the current maximum plus one, e.g. a maximum of 41 gives "42". MAX
    ''' returns NULL on an empty table, so the first inventory gets "1".
    ''' </summary>
    Private Function AsignarCodigo() As String
        Dim tbl As New DataSet
        AsignarCodigo = ""
        ConsultaSQL("SELECT MAX(NInventario)+1 FROM Inventarios", tbl)

        For Each reg As DataRow In tbl.Tables(0).Rows
            If IsDBNull(reg.Item(0)) Then
                AsignarCodigo = "1"
            Else
                AsignarCodigo = ExtraeCampo(reg.Item(0), "1", "dd/MM/yy")
            End If
        Next
    End Function


    ''' <summary>
    ''' Rebuilds the list newest first, with the number as item text and name, start date and
    ''' regularization date as subitems. Unfinished inventories are coloured salmon and finished
    ''' ones green.
    ''' </summary>
    Private Sub CargaTablaInventarios()
        Dim tbl As DataSet

        ConsultaSQL("Select * from Inventarios Order By NInventario Desc", tbl)

        lstInventarios.Items.Clear()

        For Each reg As DataRow In tbl.Tables(0).Rows
            lstInventarios.Items.Add(ExtraeCampo(reg.Item("NInventario"), "", "dd/MM/yy"))
            lstInventarios.Items(lstInventarios.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("Nombre"), "", "dd/MM/yy"))
            lstInventarios.Items(lstInventarios.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("Fecha"), "", "dd/MM/yy"))
            lstInventarios.Items(lstInventarios.Items.Count - 1).SubItems.Add(ExtraeCampo(reg.Item("FechaRegularizacion"), "", "dd/MM/yy"))
            If ExtraeCampo(reg.Item("Finalizado"), False, "dd/MM/yy") = False Then
                lstInventarios.Items(lstInventarios.Items.Count - 1).BackColor = Color.LightSalmon
            Else
                lstInventarios.Items(lstInventarios.Items.Count - 1).BackColor = Color.LightGreen
            End If
        Next
        ' Selecting the first item, the highest number, raises SelectedIndexChanged, which loads
        ' its data and enables Modificar and Eliminar.
        If lstInventarios.Items.Count > 0 Then
            lstInventarios.Items(0).Selected = True
            lstInventarios.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the header fields and the grid. lbOperario and lbTotalInventario keep their previous
    ''' text.
    ''' </summary>
    Private Sub Limpiar()
        lbId.Text = ""
        txtNombre.Text = ""
        txtObservaciones.Text = ""
        lbFechaIni.Text = ""
        lbFechaFin.Text = ""
        TablaArticulos.Rows.Clear()
 
    End Sub

    ''' <summary>
    ''' The title-bar control box is hidden on every resize. btnCerrar, which is disabled during
    ''' edit mode, remains as the close button.
    ''' </summary>
    Private Sub frmInventarios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Both text boxes are passed to FormatoTextBox with 55 on every change.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtObservaciones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtObservaciones.TextChanged
        FormatoTextBox(sender, 55)
    End Sub


    ''' <summary>
    ''' Re-queries the selected number to confirm it still exists before loading it. If it is gone,
    ''' the panel is cleared and Modificar and Eliminar are disabled. With no selection nothing
    ''' changes. Cancelar also calls this to reload.
    ''' </summary>
    Private Sub lstInventarios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstInventarios.SelectedIndexChanged
        Dim tbl As DataSet

        If lstInventarios.SelectedItems.Count > 0 Then
            ConsultaSQL("SELECT * FROM Inventarios WHERE NInventario='" & TextoSQL(lstInventarios.SelectedItems(0).Text) & "'", tbl)
            If tbl.Tables(0).Rows.Count > 0 Then
                CargaDatosInventario(lstInventarios.SelectedItems(0).Text)
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
            Else
                Limpiar()
                btnEliminar.Enabled = False
                btnModificar.Enabled = False
            End If
        End If
    End Sub

    Private Sub CargaDatosInventario(ByVal NInventario As String)
        '-----------------------------------------------------------
        '   Funcion que rellena las tablas con los datos del
        '   Inventario indicado
        '   IN: - NInventario: Numero del inventario a cargar
        '-----------------------------------------------------------

        Dim tbl As DataSet

        'Datos principales del Inventario
        ConsultaSQL("Select Inventarios.*,Operarios.Nombre As Operario from Inventarios LEFT OUTER JOIN Operarios ON Operarios.NOperario=Inventarios.NOperario Where NInventario='" & TextoSQL(NInventario) & "'", tbl)
        ' Header fields come from the first matching row. The operator is shown as "number -
        ' name", and the LEFT JOIN leaves the name blank when no operario matches.
        If tbl.Tables(0).Rows.Count > 0 Then
            lbId.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("NInventario"), "", "dd/MM/yy")
            lbFechaIni.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("Fecha"), "", "dd/MM/yy")
            lbFechaFin.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("FechaRegularizacion"), "", "dd/MM/yy")
            lbOperario.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("NOperario"), "", "dd/MM/yy") & " - " & ExtraeCampo(tbl.Tables(0).Rows(0).Item("Operario"), "", "dd/MM/yy")
            txtNombre.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(tbl.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
        End If
        'Detalle de Inventario
        ConsultaSQL("Select DetalleInventario.*,Articulos.Referencia, Articulos.Nombre As Articulo,Almacenes.Nombre As Almacen From DetalleInventario LEFT OUTER JOIN Articulos ON articulos.NArticulo=DetalleInventario.NArticulo LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=DetalleInventario.NAlmacen WHere  NINventario='" & TextoSQL(NInventario) & "' ORDER BY  DetalleInventario.NAlmacen, DetalleInventario.NPasillo, DetalleInventario.Hilera,Altura, DetalleInventario.NArticulo, DetalleInventario.Talla, DetalleInventario.Color", tbl)
        ' The detail query is ordered by warehouse, aisle, row, height, then article, size and
        ' colour, so grid lines follow physical location.
        Dim Filatabla As Integer
        Dim ImporteTotal As Double
        TablaArticulos.Rows.Clear()
        For Each reg As DataRow In tbl.Tables(0).Rows
            Filatabla = TablaArticulos.Rows.Add
            ' The location text is "warehouse name - warehouse number aisle.row.height", e.g.
            ' "Central - 1 3.2.4".
            TablaArticulos.Rows(Filatabla).Cells(cUbicacion.Name).Value = ExtraeCampo(reg.Item("Almacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(reg.Item("Nalmacen"), "", "dd/MM/yy") & " " & ExtraeCampo(reg.Item("NPasillo"), "", "dd/MM/yy") & "." & ExtraeCampo(reg.Item("Hilera"), "", "dd/MM/yy") & "." & ExtraeCampo(reg.Item("Altura"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cNArticulo.Name).Value = ExtraeCampo(reg.Item("NArticulo"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cReferencia.Name).Value = ExtraeCampo(reg.Item("Referencia"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cNombreArticulo.Name).Value = ExtraeCampo(reg.Item("Articulo"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cColor.Name).Value = ExtraeCampo(reg.Item("Color"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cTalla.Name).Value = ExtraeCampo(reg.Item("Talla"), "", "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cStockAnt.Name).Value = ExtraeCampo(reg.Item("CantidadAnt"), 0, "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cStockAct.Name).Value = ExtraeCampo(reg.Item("Cantidad"), 0, "dd/MM/yy")
            TablaArticulos.Rows(Filatabla).Cells(cPrecioCoste.Name).Value = ExtraeCampo(reg.Item("PrecioCoste"), 0, "dd/MM/yy")
            ' Line cost is cost price times counted quantity, shown with thousands separators and
            ' two decimals, e.g. 12.5 × 8 gives "100.00". The same product is added unformatted to
            ' ImporteTotal, so the total sums exact values, not rounded strings.
            TablaArticulos.Rows(Filatabla).Cells(cImpCoste.Name).Value = Format(CDbl(ExtraeCampo(reg.Item("PrecioCoste"), 0, "dd/MM/yy") * ExtraeCampo(reg.Item("Cantidad"), 0, "dd/MM/yy")), "#,##0.00")
            ImporteTotal += ExtraeCampo(reg.Item("PrecioCoste"), 0, "dd/MM/yy") * ExtraeCampo(reg.Item("Cantidad"), 0, "dd/MM/yy")
        Next
        lbTotalInventario.Text = Format(ImporteTotal, "#,##0.00")
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub Nuevo()
        '----------------------------------------------------
        '   Prepara el formulario para ingresar un
        '   Inventario nuevo
        '----------------------------------------------------
        Dim tbl As DataSet
        ' Only one open inventory may exist. Any row whose Finalizado is NULL or 'False' blocks
        ' creating another.
        ConsultaSQL("Select * from Inventarios Where isNull(Finalizado,'False')='False'", tbl)
        If tbl.Tables(0).Rows.Count > 0 Then
            MsgBox("No se puede crear un inventario nuevo hasta que no se cierre el inventario actual.", MsgBoxStyle.Information)
        Else
            Modificado = False
            DesBloquear()
            btnEliminar.Enabled = False
            txtNombre.Focus()
            ' Limpiar runs after DesBloquear so the panel starts empty. lbId then shows the
            ' proposed number, and nothing is written to the database here.
            Limpiar()
            lbId.Text = AsignarCodigo()
        End If
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        'Modificar el inventario seleccionado
        Modificar()
    End Sub

    Private Sub Modificar()
        '----------------------------------------------------
        '   Prepara el formulario para modificar
        '----------------------------------------------------
        Modificado = True
        ' Edit mode keeps the currently loaded data in the panel, and Eliminar is disabled while
        ' editing.
        DesBloquear()
        btnEliminar.Enabled = False
        txtNombre.Focus()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub Cancelar(ByVal sender As Object, ByVal e As Object)
        '----------------------------------------------------
        '   Se cancela a soperación de modificar o nuevo
        '   inventario que se este haciendo
        '----------------------------------------------------
        Bloquear()

        ' Re-running the selection handler reloads the selected inventory from the database, which
        ' replaces anything typed in the panel. If nothing is selected, the panel keeps its
        ' contents.
        lstInventarios_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Returns to browse mode and rebuilds the list. This reselects the first item and reloads its
    ''' data through the selection handler.
    ''' </summary>
    Private Sub Guardar()
        Bloquear()
        Limpiar()
        CargaTablaInventarios()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar(sender, e)
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub


    ''' <summary>
    ''' Asks for confirmation using the name currently in txtNombre. On Yes it returns to browse
    ''' mode, clears the panel and reloads the list.
    ''' </summary>
    Private Sub Eliminar()
        Dim tbl1 As New DataSet
        Dim Elegido As Object

        Elegido = MsgBox("¿Desea eliminar el inventario '" & txtNombre.Text & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Elegido = vbYes Then
            Bloquear()
            Limpiar()
            CargaTablaInventarios()
        End If
    End Sub

    ''' <summary>
    ''' Detaches the handler when editing ends. The grid can reuse the same editing control, and
    ''' without this each new edit would add another TextChanged subscription.
    ''' </summary>
    Private Sub TablaArticulos_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaArticulos.CellEndEdit
        ' Quitar el manejador del evento
        If EditingControlNum IsNot Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
    End Sub

    ''' <summary>
    ''' Only an editor for the cStockAct column, judged by the first selected cell, is captured and
    ''' hooked. DirectCast expects that column's editor to be a text box editing control.
    ''' </summary>
    Private Sub TablaArticulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaArticulos.EditingControlShowing
        If TablaArticulos.SelectedCells.Count > 0 Then
            If TablaArticulos.SelectedCells(0).ColumnIndex = cStockAct.Index Then
                ' Guardar control de edicion de texto
                EditingControlNum = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
                ' Añadir manejador de eventos
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies FormatoTextBox with 6 to the stock cell editor on every change while the cell is
    ''' being edited.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Regularization uses the inventory whose number is in lbId. It reads each detail line joined
    ''' to the current StockUbicacion quantity at the same warehouse, aisle, row, height, article,
    ''' size and colour, exposed as StViejo.
    ''' </summary>
    Private Sub btnRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegularizar.Click

        Dim tbl As DataSet, tblDet As DataSet
        Dim StNuevo As Double
        Dim TXSQL As String
        Dim Tran As SqlTransaction

        If MsgBox("Se va a regularizar el stock con los datos del inventario actual, esta operación es irreversible,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ConsultaSQL("select * from Inventarios Where NInventario='" & TextoSQL(lbId.Text) & "'", tbl)
            If tbl.Tables(0).Rows.Count > 0 Then
                ConsultaSQL("Select DetalleInventario.*,StockUbicacion.Cantidad As StViejo from DetalleInventario LEFT OUTER JOIN StockUbicacion ON StockUbicacion.NAlmacen=DetalleInventario.NAlmacen AND StockUbicacion.NPasillo=DetalleInventario.NPasillo AND StockUbicacion.Hilera=DetalleInventario.Hilera AND StockUbicacion.Altura=DetalleInventario.Altura AND StockUbicacion.NArticulo=DetalleInventario.NArticulo AND StockUbicacion.Talla=DetalleInventario.Talla  AND StockUbicacion.Color=DetalleInventario.Color Where NInventario='" & TextoSQL(lbId.Text) & "'", tblDet)

                ' The connection is opened only for this transaction and is closed on both the
                ' success and error branches below.
                Conexion.Open()
                TXSQL = ""
                'Iniciamos la transaccion
                IniciaTransaccion(Conexion, Tran)
                'Borrar todo el saldo actual en StockUbicacion
                TXSQL = EjecutaSQLTransaccion("Delete StockUbicacion", Tran)
                'Insertar los saldos del inventario
                StNuevo = 0
                ' StockUbicacion is emptied first, so after commit the only stock locations are
                ' the lines of this inventory. Each line is inserted with its counted quantity,
                ' and the loop stops at the first statement that returned error text.
                For Each reg As DataRow In tblDet.Tables(0).Rows
                    If TXSQL = "" Then
                        StNuevo = ExtraeCampo(reg.Item("Cantidad"), 0, "dd/MM/yy")
                        ' The quantity is turned into text with commas replaced by dots, so a
                        ' culture that writes 2,5 still produces the SQL literal 2.5.
                        TXSQL = EjecutaSQLTransaccion("Insert into StockUbicacion (NAlmacen,NPasillo,Hilera,Altura,NArticulo,Talla,Color,Cantidad) Values ('" & TextoSQL(ExtraeCampo(reg.Item("NAlmacen"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("NPasillo"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("Hilera"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("Altura"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("NArticulo"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("Talla"), "", "dd/MM/yy")) & "','" & TextoSQL(ExtraeCampo(reg.Item("Color"), "", "dd/MM/yy")) & "','" & Replace(StNuevo, ",", ".") & "')", Tran)
                    Else
                        Exit For
                    End If
                Next
                'Establecer el inventario como finalizado
                If TXSQL = "" Then TXSQL = EjecutaSQLTransaccion("Update Inventarios Set Finalizado='True', FechaRegularizacion='" & Now.ToShortDateString & "' Where NInventario='" & TextoSQL(lbId.Text) & "'", Tran)

                'Finalizamos la transaccion
                If TXSQL = "" Then
                    ' Commit happens only when the delete, every insert and the update all
                    ' returned empty text. Otherwise the connection is closed without committing
                    ' and the returned text is shown.
                    Tran.Commit()
                    Conexion.Close()
                    MsgBox("Regularización finalizada correctamente", MsgBoxStyle.Information)
                Else
                    Conexion.Close()
                    MsgBox("Error regularizando. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & TXSQL, MsgBoxStyle.Information)
                End If
            Else
                ' Reached when lbId matches no inventory, e.g. when it is empty after Limpiar.
                MsgBox("Debe seleccionar un inventario valido para poder regularizar.", MsgBoxStyle.Information)
            End If
        End If

    End Sub
End Class
