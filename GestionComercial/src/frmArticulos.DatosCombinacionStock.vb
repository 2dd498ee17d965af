' Edits the balance-level details and the stock data of one colour and size combination of the
' article open in the form, each through its own modal dialog. Each editor takes the colour from
' the grid column's name and the size from the first cell of the clicked row. It fills the dialog
' from queries filtered by article code, colour and size. On OK it rewrites that combination's
' rows by deleting and reinserting them, then rebuilds the matching combinations grid. A cell
' holding "X" marks a combination that does not exist.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Menu
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports System.Drawing.Text

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the balance-level dialog for the combination under the given column and row, and on OK
    ''' replaces every DetalleNivelesSaldoArticulo row of that combination with the dialog's table.
    ''' </summary>
    Private Sub CargarDatosCombinacionNivelesSaldo(ByVal Columna As Integer, ByVal Fila As Integer)
        ' A click on the column header arrives with row index -1, so nothing is opened.
        If Fila < 0 Then Exit Sub

        Dim Dialogo As New dlgNivelesSaldoCombinacion
        Dialogo.Owner = Me

        ' Column 0 holds the sizes, so the colour comes from the clicked column's Name and the
        ' size from cell 0 of the same row.
        Dim Color As String = dgCombinacionesNivelesSaldo.Columns(Columna).Name
        Dim Talla As String = dgCombinacionesNivelesSaldo.Rows(Fila).Cells(0).Value

        ' Balance levels can only be edited on existing combinations, so an "X" cell stops here
        ' before any query runs.
        If dgCombinacionesNivelesSaldo(Columna, Fila).Value = "X" Then
            MsgBox("No se pueden editar las medidas. Esta combinación no existe.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Both sides of the Color and Talla filters go through ISNULL, so an empty colour or size
        ' in the grid also matches rows stored with NULL. For example, an article without colours
        ' (Color = "") finds rows whose Color is NULL or ''.
        ConsultaSQL("SELECT DISTINCT isnull(Articulos.Nombre,'') AS Articulo, isnull(Articulos.Referencia,'') AS Referencia, DetalleNivelesSaldoArticulo.TallaNivelSaldo, DetalleNivelesSaldoArticulo.ColorNivelSaldo, DetalleNivelesSaldoArticulo.NArticuloNivelSaldo, NivelesSaldo.Nombre AS NivelSaldo, DetalleNivelesSaldoArticulo.NNivelSaldo FROM DetalleNivelesSaldoArticulo LEFT OUTER JOIN Articulos ON DetalleNivelesSaldoArticulo.NArticuloNivelSaldo = Articulos.NArticulo LEFT OUTER JOIN NivelesSaldo ON DetalleNivelesSaldoArticulo.NNivelSaldo = NivelesSaldo.Codigo  Where DetalleNivelesSaldoArticulo.NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' ORDER BY DetalleNivelesSaldoArticulo.NNivelSaldo ", Dialogo.dtNivelesSaldo)

        ' Each level row is copied into the dialog grid. The row Tag keeps the linked article code
        ' and the level cell's Tag keeps the level code, while the cells show the names.
        For Each Registros As dsAplicacion.NivelesSaldoRow In Dialogo.dtNivelesSaldo.Rows
            Dim fila1 As Integer = Dialogo.dgNivelesSaldo.Rows.Add()

            Dialogo.dgNivelesSaldo.Rows(fila1).Tag = Registros.NArticuloNivelSaldo
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cNivelSaldo.Name).Value = Registros.NivelSaldo
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cNivelSaldo.Name).Tag = Registros.NNivelSaldo
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cArticuloNivelesSaldo.Name).Value = Registros.Articulo
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cReferenciaNivelesSaldo.Name).Value = Registros.Referencia
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cTallaNivelesSaldo.Name).Value = Registros.TallaNivelSaldo
            Dialogo.dgNivelesSaldo.Rows(fila1).Cells(cColorNivelesSaldo.Name).Value = Registros.ColorNivelSaldo
        Next

        ' What gets saved is the content of Dialogo.dtNivelesSaldo, not the grid rows. The delete
        ' runs first, so rows removed in the dialog disappear, and on an empty table the
        ' combination is left with no levels.
        If Dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            'Eliminamos todos los registros para esta combinación de niveles de saldo.

            EjecutaSQL("Delete DetalleNivelesSaldoArticulo Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "'", True)

            'Recorremos cada registro para insertarlo en la tabla.
            For Each Registros As dsAplicacion.NivelesSaldoRow In Dialogo.dtNivelesSaldo.Rows

                ' Here an empty colour or size is written as '' rather than NULL. The ISNULL
                ' filters used on reads treat both forms alike.
                EjecutaSQL("Insert into DetalleNivelesSaldoArticulo (NArticulo,Color,Talla,NNivelSaldo,NArticuloNivelSaldo,TallaNivelSaldo,ColorNivelSaldo) values ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(Color) & "','" & TextoSQL(Talla) & "','" & TextoSQL(Registros.NNivelSaldo) & "','" & TextoSQL(Registros.NArticuloNivelSaldo) & "','" & TextoSQL(Registros.TallaNivelSaldo) & "','" & TextoSQL(Registros.ColorNivelSaldo) & "')", True)

            Next

            'Recargamos las combinaciones.
            GeneraTablaCombinacionesNivelesSaldo()
        End If
    End Sub

    ''' <summary>
    ''' Double-click entry point for stock editing of a combination cell.
    ''' </summary>
    Private Sub dgCombinacionesStock_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesStock.CellDoubleClick
        ' Column 0 holds the size labels, so only columns above 0 are colour cells. A numeric
        ' txtCodigo.Tag and an enabled save button are the conditions tested; And evaluates all
        ' three operands. Header-row clicks pass this test and are discarded inside the called
        ' method.
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionStock(e.ColumnIndex, e.RowIndex)
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Loads the stock dialog for one combination (warehouse stock, client and supplier references,
    ''' barcodes) and writes its result back, or deletes the combination's data when the
    ''' availability box is unchecked on OK.
    ''' </summary>
    Private Sub CargarDatosCombinacionStock(ByVal Columna As Integer, ByVal Fila As Integer)
        If Fila < 0 Then Exit Sub
        ' dtStock is replaced by a new DataTable before each query, so the columns of one result
        ' set never mix with the next.
        Dim dtStock As New DataTable
        Dim dsStock As DataSet

        Dim Dialogo As New dlgStockCombinacion
        Dialogo.Owner = Me

        Dim Color As String = dgCombinacionesStock.Columns(Columna).Name
        Dim Talla As String = dgCombinacionesStock.Rows(Fila).Cells(0).Value

        ' The dialog receives the article context it shows or uses; lot control comes from this
        ' form's checkbox.
        Dialogo.NArticulo = txtCodigo.Text
        Dialogo.Color = Color
        Dialogo.Talla = Talla
        Dialogo.Referencia = txtReferencia.Text
        Dialogo.Nombre = txtNombre.Text

        Dialogo.ControlLotes = ckControlLotes.Checked
        '-------------------------------------------------------------------

        'Si no hay almacenes,
        dtStock = New DataTable
        ' At least one warehouse must exist, because stock rows are kept per warehouse. Without
        ' one the dialog is never shown.
        ConsultaSQL("Select NAlmacen From Almacenes ", dtStock)

        If dtStock.Rows.Count <= 0 Then
            MsgBox("No hay almacenes. Cree un almacén como minimo para poder realizar operaciones de stock.", MsgBoxStyle.Information)
            Exit Sub
        End If

        cStockMinimo.ReadOnly = False

        'Si no existe esta combinación de colores y tallas se mostrará en blanco y se desactivará la casilla de combinación disponible.
        If dgCombinacionesStock(Columna, Fila).Value = "X" Then
            ' For a non-existent combination the dialog opens unchecked, with empty reference
            ' grids and barcodes. Every row already present in the warehouse grid gets 0 current
            ' and 0 minimum stock.
            Dialogo.ckCombinacionDisponible.Checked = False
            Dialogo.dgReferenciasClientes.Rows.Clear()
            Dialogo.dgReferenciasProveedores.Rows.Clear()

            For Each s As DataGridViewRow In Dialogo.dgStockAlmacenes.Rows
                s.Cells(Dialogo.cStockActual.Name).Value = "0"
                s.Cells(Dialogo.cStockMinimo.Name).Value = "0"
            Next

            Dialogo.txtCodBarras.Text = ""
            Dialogo.txtCodBarras2.Text = ""

        Else 'Si ya existe la combinación entonces se cargaran los datos que ya tenía.
            ' For an existing combination, client references, supplier references and barcodes are
            ' loaded from the database in that order.
            Dialogo.ckCombinacionDisponible.Checked = True
            Dialogo.dgReferenciasClientes.Rows.Clear()
            dtStock = New DataTable
            'Rellenamos las referencias con clientes.
            ConsultaSQL("Select *,Clientes.Nombre AS Cliente from ReferenciasClientes " & _
                         " INNER JOIN " & _
                         " Clientes ON ReferenciasClientes.NCliente = Clientes.NCliente " & _
                         " Where NArticulo='" & TextoSQL(txtCodigo.Text) & _
                         "' and ISNULL(Color,'')='" & TextoSQL(Color) & _
                         "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "'", dtStock)

            For Each FilaDatos As DataRow In dtStock.Rows
                Dim Indice As Integer = Dialogo.dgReferenciasClientes.Rows.Add()

                ' Each field passes through ExtraeCampo with an empty-string second argument
                ' before it reaches the cell.
                Dialogo.dgReferenciasClientes.Rows(Indice).Cells(Dialogo.cNClienteRefCli.Name).Value = ExtraeCampo(FilaDatos.Item("NCliente"), "", "dd/MM/yy")
                Dialogo.dgReferenciasClientes.Rows(Indice).Cells(Dialogo.cClienteRefCli.Name).Value = ExtraeCampo(FilaDatos.Item("Cliente"), "", "dd/MM/yy")
                Dialogo.dgReferenciasClientes.Rows(Indice).Cells(Dialogo.cReferenciaRefCli.Name).Value = ExtraeCampo(FilaDatos.Item("Referencia"), "", "dd/MM/yy")
                Dialogo.dgReferenciasClientes.Rows(Indice).Cells(Dialogo.cCodBarrasRefCli.Name).Value = ExtraeCampo(FilaDatos.Item("CodBarras"), "", "dd/MM/yy")
            Next

            'Rellenamos las referencias con proveedores.
            Dialogo.dgReferenciasProveedores.Rows.Clear()
            dtStock = New DataTable
            ConsultaSQL("Select *,Proveedores.Nombre AS Proveedor from ReferenciasProveedores " & _
                         " INNER JOIN " & _
                         " Proveedores ON ReferenciasProveedores.NProveedor = Proveedores.NProveedor " & _
                         " Where NArticulo='" & TextoSQL(txtCodigo.Text) & _
                         "' and ISNULL(Color,'')='" & TextoSQL(Color) & _
                         "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "'", dtStock)

            For Each FilaDatos As DataRow In dtStock.Rows
                Dim Indice As Integer = Dialogo.dgReferenciasProveedores.Rows.Add()

                Dialogo.dgReferenciasProveedores.Rows(Indice).Cells(Dialogo.cNProveedorRefPro.Name).Value = ExtraeCampo(FilaDatos.Item("NProveedor"), "", "dd/MM/yy")
                Dialogo.dgReferenciasProveedores.Rows(Indice).Cells(Dialogo.cProveedorRefPro.Name).Value = ExtraeCampo(FilaDatos.Item("Proveedor"), "", "dd/MM/yy")
                Dialogo.dgReferenciasProveedores.Rows(Indice).Cells(Dialogo.cReferenciaRefPro.Name).Value = ExtraeCampo(FilaDatos.Item("Referencia"), "", "dd/MM/yy")
                Dialogo.dgReferenciasProveedores.Rows(Indice).Cells(Dialogo.cCodBarrasRefPro.Name).Value = ExtraeCampo(FilaDatos.Item("CodBarras"), "", "dd/MM/yy")
            Next

            'Codigos de Barras A nivel de combinación.
            dtStock = New DataTable
            ' GROUP BY collapses identical barcode pairs repeated across warehouse rows. Only the
            ' first resulting pair is shown, so if warehouses hold different pairs, the others are
            ' not displayed.
            ConsultaSQL("Select CodBarras,CodBarras2 from StockArticulos Where NArticulo='" & TextoSQL(txtCodigo.Text) & _
                        "' and isnull(Color,'')='" & TextoSQL(Color) & _
                        "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' GROUP BY CodBarras,CodBarras2", dtStock)

            If dtStock.Rows.Count > 0 Then
                Dialogo.txtCodBarras.Text = ExtraeCampo(dtStock.Rows(0).Item("CodBarras"), "", "dd/MM/yy")
                Dialogo.txtCodBarras2.Text = ExtraeCampo(dtStock.Rows(0).Item("CodBarras2"), "", "dd/MM/yy")
            Else
                Dialogo.txtCodBarras.Text = ""
                Dialogo.txtCodBarras2.Text = ""
            End If
        End If

        ' With the warehouse module active, current stock is read-only and the locations button is
        ' shown. Otherwise current stock is editable only with the "MODIFICAR STOCK ACTUAL"
        ' permission, and the button is hidden.
        If moduloAlmacen Then
            Dialogo.cStockActual.ReadOnly = True
            Dialogo.btnUbicacionesStock.Visible = True

        Else
            If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL", False) Then
                Dialogo.cStockActual.ReadOnly = False
            Else
                Dialogo.cStockActual.ReadOnly = True
            End If
            Dialogo.btnUbicacionesStock.Visible = False
        End If

        If Dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A checked box means the combination should exist: stock rows, barcodes, minimums,
            ' stock quantities and references are written in that order.
            If Dialogo.ckCombinacionDisponible.Checked Then

                '--------------------------------traslado de codBarras-------------------------------------
                dtStock = New DataTable
                ' LEFT JOIN of every warehouse with this combination's stock rows. A NULL StockMin
                ' marks a warehouse with no row for the combination (or one whose minimum is
                ' NULL). That warehouse gets its row replaced by a zero-stock row carrying the
                ' dialog's barcodes, so the per-warehouse UPDATE that follows has a row to hit.
                ConsultaSQL("SELECT Almacenes.NAlmacen,T1.Color,T1.Talla,T1.StockMin FROM Almacenes LEFT OUTER JOIN (SELECT * FROM StockArticulos WHERE NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "') as T1 ON Almacenes.NAlmacen=T1.NAlmacen", dtStock)
                For Each FilaDatos As DataRow In dtStock.Rows
                    If IsDBNull(FilaDatos.Item("StockMin")) Then
                        EjecutaSQL("Delete StockArticulos Where NArticulo='" & TextoSQL(txtCodigo.Text) _
                                        & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) _
                                        & "' and ISNULL(Color,'')='" & TextoSQL(Color) _
                                        & "' AND NAlmacen='" & TextoSQL(ExtraeCampo(FilaDatos.Item("NAlmacen"), "", "dd/MM/yy")) & "'", True)
                        ' In this insert an empty colour or size is stored as SQL NULL, not as ''.
                        EjecutaSQL("Insert into StockArticulos (NArticulo,Color,Talla,NAlmacen,StockAct,StockMin,CodBarras,CodBarras2) values ('" & TextoSQL(txtCodigo.Text) _
                                        & "'," & (IIf(Color = "", "null", "'" & TextoSQL(Color) & "'")) _
                                        & "," & (IIf(Talla = "", "null", "'" & TextoSQL(Talla) & "'")) _
                                        & ",'" & TextoSQL(ExtraeCampo(FilaDatos.Item("NAlmacen"), "", "dd/MM/yy")) _
                                        & "','" & 0 _
                                        & "','" & 0 _
                                        & "','" & TextoSQL(Dialogo.txtCodBarras.Text) _
                                        & "','" & TextoSQL(Dialogo.txtCodBarras2.Text) & "')", True)
                    End If

                Next
                '------------------------------------------------------------------------------------------

                For Each AlmacenStock As DataGridViewRow In Dialogo.dgStockAlmacenes.Rows
                    'Primero Actualizamos los codigos de barras en todos los almacenes.
                    EjecutaSQL("UPDATE StockArticulos SET CodBarras='" & TextoSQL(Dialogo.txtCodBarras.Text) & _
                               "',CodBarras2='" & TextoSQL(Dialogo.txtCodBarras2.Text) & _
                               "', StockMin='" & TextoSQL(Replace(TextoNumerico(AlmacenStock.Cells(Dialogo.cStockMinimo.Name).Value, "0"), ",", ".")) & _
                               "' WHERE NArticulo='" & TextoSQL(txtCodigo.Text) & _
                               "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & _
                               "' and ISNULL(Color,'')='" & TextoSQL(Color) & _
                               "' and NAlmacen='" & TextoSQL(AlmacenStock.Cells(Dialogo.cNAlmacenStock.Name).Value) & "'", True)

                    ' After the UPDATE has set barcodes and the minimum stock (its comma turned
                    ' into a dot, e.g. "2,5" becomes 2.5), current stock is rewritten. This only
                    ' happens outside the warehouse module and with the permission. The quantity
                    ' at location 1-1-1 is subtracted and the dialog's value is added, both as
                    ' stock adjustments by the current operator. For example, 5 units stored and 8
                    ' entered gives -5 then +8, leaving 8.
                    If Not moduloAlmacen Then
                        If ValidarPermiso("ARTICULOS", "MODIFICAR STOCK ACTUAL", False) Then
                            '-------Quitar stock de la ubicación 1-1-1
                            dsStock = New DataSet
                            ' Unlike the other queries, talla and color are compared here without
                            ' ISNULL.
                            ConsultaSQL("Select Cantidad from stockubicacion where narticulo='" & TextoSQL(txtCodigo.Text) & _
                                        "' and nalmacen='" & TextoSQL(AlmacenStock.Cells(Dialogo.cNAlmacenStock.Name).Value) & _
                                        "'  and npasillo='1' and hilera='1'  and altura='1' and talla='" & TextoSQL(Talla) & _
                                        "'  and color='" & TextoSQL(Color) & "'", dsStock)
                            ' When location 1-1-1 has no row for this warehouse, nothing is
                            ' subtracted and only the addition below runs.
                            If dsStock.Tables(0).Rows.Count > 0 Then
                                Dim cantidad As Double
                                ' ExtraeCampo is given 0 as its second argument here, and the
                                ' result is held as a Double.
                                cantidad = ExtraeCampo(dsStock.Tables(0).Rows(0).Item("Cantidad"), 0, "dd/MM/yy")
                                Call clsDatosArticulo.OperacionStock(txtCodigo.Text, Talla, Color, AlmacenStock.Cells(Dialogo.cNAlmacenStock.Name).Value, "1", "1", "1", cantidad, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True)
                            End If
                            ' An empty or non-numeric cell goes through TextoNumerico with "0", so
                            ' it adds zero. CDec turns the text into the Decimal quantity.
                            Call clsDatosArticulo.OperacionStock(txtCodigo.Text, Talla, Color, AlmacenStock.Cells(Dialogo.cNAlmacenStock.Name).Value, "1", "1", "1", CDec(TextoNumerico(AlmacenStock.Cells(Dialogo.cStockActual.Name).Value, "0")), clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True)
                        End If
                    End If
                Next

                '----Eliminamos las referencias que tenía y las volvemos a escribir otra vez.
                EjecutaSQL("Delete  ReferenciasClientes  Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "'", True)

                ' Client references are fully replaced. The editing placeholder row comes last in
                ' the grid, so leaving at it skips only that row.
                For Each FilaReferencia As DataGridViewRow In Dialogo.dgReferenciasClientes.Rows
                    If FilaReferencia.IsNewRow Then Exit For

                    EjecutaSQL("Insert into ReferenciasClientes (NArticulo,Color,Talla,NCliente,Referencia,CodBarras) values ('" & TextoSQL(txtCodigo.Text) _
                                     & "'," & (IIf(Color = "", "null", "'" & TextoSQL(Color) & "'")) _
                                     & "," & (IIf(Talla = "", "null", "'" & TextoSQL(Talla) & "'")) _
                                     & ",'" & TextoSQL(FilaReferencia.Cells(Dialogo.cNClienteRefCli.Name).Value) _
                                     & "','" & TextoSQL(FilaReferencia.Cells(Dialogo.cReferenciaRefCli.Name).Value) & "','" & TextoSQL(FilaReferencia.Cells(Dialogo.cCodBarrasRefCli.Name).Value) & "')", True)

                Next

                ' Supplier references follow the same delete-then-reinsert pattern as client
                ' references.
                EjecutaSQL("Delete  ReferenciasProveedores  Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "'", True)

                For Each FilaReferencia As DataGridViewRow In Dialogo.dgReferenciasProveedores.Rows
                    If FilaReferencia.IsNewRow Then Exit For

                    EjecutaSQL("Insert into ReferenciasProveedores (NArticulo,Color,Talla,NProveedor,Referencia,CodBarras) values ('" & TextoSQL(txtCodigo.Text) _
                                     & "'," & (IIf(Color = "", "null", "'" & TextoSQL(Color) & "'")) _
                                     & "," & (IIf(Talla = "", "null", "'" & TextoSQL(Talla) & "'")) _
                                     & ",'" & TextoSQL(FilaReferencia.Cells(Dialogo.cNProveedorRefPro.Name).Value) _
                                     & "','" & TextoSQL(FilaReferencia.Cells(Dialogo.cReferenciaRefPro.Name).Value) & "','" & TextoSQL(FilaReferencia.Cells(Dialogo.cCodBarrasRefPro.Name).Value) & "')", True)

                Next

                'LLamamos a la función que rellena la tabla de combinaciones según el estado actual de rndTallas.
                GeneraTablaCombinacionesStock()

            Else 'Si se desactiva la casilla combinación disponible se procede a eliminar todas las referencias y el stock almacen que tuviera.

                ' With the box unchecked, the combination's data is removed by
                ' EliminarDatosCombinacion using the same column and row. This branch does not
                ' call GeneraTablaCombinacionesStock itself.
                EliminarDatosCombinacion(Columna, Fila)

            End If
        End If
    End Sub


End Class
