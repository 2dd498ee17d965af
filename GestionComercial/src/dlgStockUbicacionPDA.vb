''' <summary>
''' Shows the stock held at one warehouse location, chosen with four cascading combos (warehouse,
''' aisle, row, height), and lets the operator mark articles and quantities and move them to another
''' location. Key presses are read in two layouts depending on ModoPda2: scanner characters build up
''' in buffer between a start key and an end key, and the finished code goes to CompruebaCodigo,
''' which either loads a location or adds or edits an article row. A row counts as marked only while
''' its back colour is SystemColors.ActiveCaption, and MoverArticulos finds the rows to move by that
''' colour. The cargando flag stops Filtrar while the combos are being set from code, and every call
''' to Filtrar reloads the grid from StockUbicacion and resets all quantities to move.
''' </summary>
Public Class dlgStockUbicacionPDA
    ''' <summary>
    ''' Set to True while combo contents or text are changed from code, so that Filtrar and the
    ''' combo change handlers do not reload the grid part way through.
    ''' </summary>
    Private cargando As Boolean
    ''' <summary>
    ''' True between the start key and the end key of a scanned code; while it is set, key codes are
    ''' appended to buffer and the quantity and location actions are blocked.
    ''' </summary>
    Public LeyendoCodigo As Boolean

    ''' <summary>
    ''' Characters of the code being scanned; cleared after a code is checked or when tmrBorrado
    ''' fires.
    ''' </summary>
    Private buffer As String

    ''' <summary>
    ''' Uses F20 to start a code, Enter to end it, F21 to cancel, F22 to move and Subtract to open
    ''' the location list when ModoPda2 is False; uses Oemplus to start and end a code, Escape to
    ''' cancel and Enter to move when ModoPda2 is True. Every key press restarts tmrBorrado at the
    ''' end.
    ''' </summary>
    Private Sub dlgStockUbicacionPDA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim estado As Boolean = False
        ' In PDA2 mode the same Oemplus key both starts and ends a code, so the handler exits
        ' here; otherwise the key that opened reading would be read at once as the closing key of
        ' an empty code.
        If (Not ModoPda2 And e.KeyCode = Keys.F20) Or (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then LeyendoCodigo = True : HabilitarCombos(False) : If ModoPda2 Then Exit Sub
        If LeyendoCodigo Then
            ' The numeric key code is added as a character; the digit keys' codes equal their
            ' ASCII digits and the letter keys' codes equal uppercase letters, so a scanner that
            ' types "01123" adds exactly those characters.
            buffer = buffer & Chr(e.KeyCode)
        End If
        ' The closing key has already been added to buffer by the line above, so the next steps
        ' filter the buffer before using it.
        If (Not ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Enter) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            buffer = buffer.Replace(Chr(189), "-")
            ' Only the characters in "TR-1234567890" are kept, which also removes the closing key
            ' and any start key that was added.
            buffer = PermitirCaracteres(buffer, "TR-1234567890")
            ' Codes shorter than four characters are not checked, and buffer is not cleared here;
            ' the timer tick clears it later.
            If buffer.Length >= 4 Then
                ' Mid from position 1 with the full length passes the whole buffer.
                CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                buffer = ""
            End If
            LeyendoCodigo = False
            ' estado records that this key press ended a code, so in non-PDA2 mode the same Enter
            ' does not also open the quantity dialog in the branch below.
            estado = True
            HabilitarCombos(True)
        End If
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            MoverArticulos()
        ElseIf (Not ModoPda2 And Not estado And Not Me.LeyendoCodigo And e.KeyCode = Keys.Enter) Then
            EstablecerCant()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.Subtract) Then
            If Me.LeyendoCodigo Then Exit Sub 'Aqui hay que controlar si se está leuendo un codigo
            ' Copies warehouse, aisle, row and height from the row picked in the location list
            ' into the combos, then reloads the grid with an explicit Filtrar call.
            Dim objBusquedaAlmacenUbicaciones As New dlgUbicacionesArticuloAlmacenPDA
            objBusquedaAlmacenUbicaciones.Owner = Me
            objBusquedaAlmacenUbicaciones.ShowDialog()
            If objBusquedaAlmacenUbicaciones.ok Then
                cmbAlmacenes.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cAlmacen").Value
                cmbPasillos.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cPasillo").Value
                cmbHileras.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cHilera").Value
                cmbAlturas.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cAtura").Value
                Filtrar()
            End If
        End If
        ' Turning Enabled off and then on again restarts the countdown, so tmrBorrado fires only
        ' after a pause in key presses and then drops any code left half read.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub

    ''' <summary>
    ''' Shared by the cancel key and Button1; closes the form without moving anything.
    ''' </summary>
    Private Sub Cancelar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing unless at least one row is marked. It then asks for a destination through
    ''' dlgElegirUbicacionDestinoPDA, asks the user to confirm, and for each marked row subtracts
    ''' the quantity to move at the origin and adds it at the destination.
    ''' </summary>
    Private Sub MoverArticulos()
        Dim movimiento As Boolean
        For Each pRow As DataGridViewRow In Me.TablaArticulos.Rows
            ' Rows are marked only by their back colour (set in EstablecerCant and
            ' CompruebaCodigo), so the colour names are compared.
            If pRow.DefaultCellStyle.BackColor.Name = SystemColors.ActiveCaption.Name Then 'Si está el articulo marcado como seleccionado
                movimiento = True
                Exit For
            End If
        Next
        If Not movimiento Then Exit Sub
        ' The warehouse combo text has the form "NN - Name" (built in rellenaAlmacenes); for "01 -
        ' Central", Mid(...,1,2) gives "01" and Mid(...,6) gives "Central". This assumes a
        ' two-character warehouse number.
        Dim almacen = Mid(cmbAlmacenes.Text, 1, 2)
        Dim nombreAlmacen = Mid(cmbAlmacenes.Text, 6)
        Dim pasillo = cmbPasillos.Text
        Dim hilera = cmbHileras.Text
        Dim altura = cmbAlturas.Text
        Dim ObjdlgElegirUbicacionDestinoPDA As New dlgElegirUbicacionDestinoPDA
        ObjdlgElegirUbicacionDestinoPDA.Owner = Me
        ObjdlgElegirUbicacionDestinoPDA.NAlmacenO = almacen
        ObjdlgElegirUbicacionDestinoPDA.PasilloO = pasillo
        ObjdlgElegirUbicacionDestinoPDA.HileraO = hilera
        ObjdlgElegirUbicacionDestinoPDA.AlturaO = altura
        ObjdlgElegirUbicacionDestinoPDA.movimiento = True 'Como el formulario se usa en varios sitios con varios sentidos, debemos indicarle que comportamiento tendrá, en este caso es un movimiento, no una recepción, ni una regularización
        ObjdlgElegirUbicacionDestinoPDA.ShowDialog()
        If ObjdlgElegirUbicacionDestinoPDA.DialogResult = Windows.Forms.DialogResult.OK Then
            If MsgBox("Se van a mover los articulos seleccionados a la ubicación " + ObjdlgElegirUbicacionDestinoPDA.NomAlmacen + "-" + ObjdlgElegirUbicacionDestinoPDA.Pasillo + "-" + ObjdlgElegirUbicacionDestinoPDA.Hilera + "-" + ObjdlgElegirUbicacionDestinoPDA.Altura + ", ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim DS_Ubicacion As New DataSet
                ConsultaSQL("Select * from StockUbicacion Where  NAlmacen='" + ObjdlgElegirUbicacionDestinoPDA.NAlmacen + "' and nPasillo='" + ObjdlgElegirUbicacionDestinoPDA.Pasillo + "' and hilera='" + ObjdlgElegirUbicacionDestinoPDA.Hilera + "' and altura='" + ObjdlgElegirUbicacionDestinoPDA.Altura + "'", DS_Ubicacion)
                ' If an exception occurs in any row, the loop ends and control goes to the error
                ' message; Conexion is closed in the Finally block whether or not an error occurs.
                Try
                    For Each pRow As DataGridViewRow In Me.TablaArticulos.Rows
                        If pRow.DefaultCellStyle.BackColor.Name = SystemColors.ActiveCaption.Name Then 'Si está el articulo marcado como seleccionado
                            ' When the quantity to move equals the full stock at the location (for
                            ' example 10 of 10), the origin is reduced and its StockUbicacion row
                            ' for that article, size, colour and lot is then deleted instead of
                            ' being kept at zero.
                            If pRow.Cells(Me.cStockM.Name).Value = pRow.Cells(Me.cStock.Name).Value Then 'Si se va a mover todo el stock
                                clsDatosArticulo.OperacionStock(pRow.Cells(Me.cNArticulo.Name).Value, pRow.Cells(Me.cTalla.Name).Value, pRow.Cells(Me.cColor.Name).Value, almacen, pasillo, hilera, altura, pRow.Cells(Me.cStockM.Name).Value, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.MovimientoUbicacion, "", 0, Date.Now, NOperarioActual, True, , pRow.Cells(Me.cNLote.Name).Value)
                                Dim parametros() As System.Data.SqlClient.SqlParameter = {New System.Data.SqlClient.SqlParameter("@NAlmacen", almacen), New System.Data.SqlClient.SqlParameter("@NPasillo", pasillo), New System.Data.SqlClient.SqlParameter("@Hilera", hilera), New System.Data.SqlClient.SqlParameter("@Altura", altura), New System.Data.SqlClient.SqlParameter("@NArticulo", CStr(pRow.Cells(Me.cNArticulo.Name).Value)), New System.Data.SqlClient.SqlParameter("@Talla", CStr(pRow.Cells(Me.cTalla.Name).Value)), New System.Data.SqlClient.SqlParameter("@Color", CStr(pRow.Cells(Me.cColor.Name).Value)), New System.Data.SqlClient.SqlParameter("@NLote", CStr(pRow.Cells(Me.cNLote.Name).Value))}
                                ' The delete matches every key column, including NLote, so other
                                ' lots of the same article at the origin are kept.
                                EjecutaSQL("Delete StockUbicacion Where NAlmacen=@NAlmacen and NPasillo=@NPasillo and Hilera=@Hilera and Altura=@Altura and NArticulo=@NArticulo and Talla=@Talla and Color=@Color AND NLote=@NLote", True, parametros)
                            Else 'Si no se almacena todo el stock de un articulo en la ubicación, hay que bajar la cantidad que se va a mover del stock y además incrementar el de la ubicación especificada
                                clsDatosArticulo.OperacionStock(pRow.Cells(Me.cNArticulo.Name).Value, pRow.Cells(Me.cTalla.Name).Value, pRow.Cells(Me.cColor.Name).Value, almacen, pasillo, hilera, altura, pRow.Cells(Me.cStockM.Name).Value, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.MovimientoUbicacion, "", 0, Date.Now, NOperarioActual, True, , pRow.Cells(Me.cNLote.Name).Value)
                            End If
                            ' In both branches the destination receives the same cStockM quantity,
                            ' with the same lot, through a Sumar operation.
                            clsDatosArticulo.OperacionStock(pRow.Cells(Me.cNArticulo.Name).Value, pRow.Cells(Me.cTalla.Name).Value, pRow.Cells(Me.cColor.Name).Value, ObjdlgElegirUbicacionDestinoPDA.NAlmacen, ObjdlgElegirUbicacionDestinoPDA.Pasillo, ObjdlgElegirUbicacionDestinoPDA.Hilera, ObjdlgElegirUbicacionDestinoPDA.Altura, pRow.Cells(Me.cStockM.Name).Value, clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.MovimientoUbicacion, "", 0, Date.Now, NOperarioActual, True, , pRow.Cells(Me.cNLote.Name).Value)
                        End If
                    Next
                    ' If the user accepts, the combos are pointed at the destination under
                    ' cargando, so their change handlers do not each reload the grid; the single
                    ' Filtrar below then shows either the destination or the origin.
                    If MsgBox("Movimiento realizado correctamente,¿Desea cargar la ubicación destino para comprobar el movimiento?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        cargando = True
                        ' Rebuilds the "NN - Name" form so that later Mid(...,1,2) reads of the
                        ' combo text still find the warehouse number.
                        cmbAlmacenes.Text = ObjdlgElegirUbicacionDestinoPDA.NAlmacen & " - " & ObjdlgElegirUbicacionDestinoPDA.NomAlmacen
                        cmbPasillos.Text = ObjdlgElegirUbicacionDestinoPDA.Pasillo
                        cmbHileras.Text = ObjdlgElegirUbicacionDestinoPDA.Hilera
                        cmbAlturas.Text = ObjdlgElegirUbicacionDestinoPDA.Altura
                        cargando = False
                    End If
                    ' Runs after every successful pass, so the grid is reloaded from the database
                    ' and all marks and quantities to move are cleared.
                    Filtrar()
                Catch ex As Exception
                    MsgBox("Ha ocurrido el siguiente error guardando en la base de datos: " + ex.Message + ControlChars.NewLine + "No se han podido realizar los movimientos demandados.", MsgBoxStyle.Critical)
                Finally
                    Conexion.Close()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens dlgArticuloMover for the selected row with its current stock and quantity to move, and
    ''' writes back the accepted quantity. For example, stock 10 with 4 entered marks the row with
    ''' cStockM = 4, and MoverArticulos then moves 4; entering 10 makes MoverArticulos delete the
    ''' origin row; entering 0 unmarks the row.
    ''' </summary>
    Private Sub EstablecerCant()
        ' Blocks the quantity dialog while a scanned code is still arriving, because Enter and the
        ' button can both reach this method.
        If LeyendoCodigo Then Exit Sub
        If Me.TablaArticulos.SelectedRows.Count > 0 Then
            ' The row index is stored once, so the result is written back to the row that was
            ' selected when the dialog opened.
            Dim accopy = TablaArticulos.SelectedRows(0).Index
            Dim ObjdlgArticuloMover As New dlgArticuloMover
            ObjdlgArticuloMover.Articulo = TablaArticulos.Rows(accopy).Cells(cArticulo.Name).Value
            ObjdlgArticuloMover.NArticulo = TablaArticulos.Rows(accopy).Cells(cNArticulo.Name).Value
            ObjdlgArticuloMover.Referencia = TablaArticulos.Rows(accopy).Cells(cReferencia.Name).Value
            ObjdlgArticuloMover.Talla = TablaArticulos.Rows(accopy).Cells(cTalla.Name).Value
            ObjdlgArticuloMover.Color = TablaArticulos.Rows(accopy).Cells(cColor.Name).Value
            ObjdlgArticuloMover.NLote = TablaArticulos.Rows(accopy).Cells(cNLote.Name).Value
            ObjdlgArticuloMover.cantidadAnt = TablaArticulos.Rows(accopy).Cells(cStock.Name).Value
            ObjdlgArticuloMover.cantidad = TablaArticulos.Rows(accopy).Cells(cStockM.Name).Value
            ObjdlgArticuloMover.ShowDialog()
            If ObjdlgArticuloMover.ok Then
                TablaArticulos.Rows(accopy).Cells(cStockM.Name).Value = ObjdlgArticuloMover.cantidad
                ' A zero quantity restores the default colours, which is what removes the row from
                ' the set that MoverArticulos will move.
                If ObjdlgArticuloMover.cantidad = 0.0R Then 'anular linea
                    TablaArticulos.Rows(accopy).DefaultCellStyle.BackColor = Color.White
                    TablaArticulos.Rows(accopy).DefaultCellStyle.ForeColor = Me.ForeColor
                Else
                    'seleccionar linea
                    TablaArticulos.Rows(accopy).DefaultCellStyle.BackColor = SystemColors.ActiveCaption
                    TablaArticulos.Rows(accopy).DefaultCellStyle.ForeColor = SystemColors.ActiveCaptionText
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Treats a five-character code as a location first: two characters for the warehouse and one
    ''' each for aisle, row and height, so "01123" gives warehouse "01", aisle "1", row "2", height
    ''' "3". If no such height exists, or the code has any other length, the code is looked up as a
    ''' barcode.
    ''' </summary>
    Private Sub CompruebaCodigo(ByVal cod As String)
        Dim articulo As Boolean = True
        If cod.Length = 5 Then
            'Comprobar si es ubicacion
            Dim almacen = ""
            Dim pasillo = ""
            Dim hilera = ""
            Dim altura = ""
            almacen = Mid(cod, 1, 2)
            pasillo = Mid(cod, 3, 1)
            hilera = Mid(cod, 4, 1)
            Altura = Mid(cod, 5, 1)
            Dim DS_Ubicacion As New DataSet
            ConsultaSQL("Select Alturas.Nalmacen,Almacenes.Nombre as Almacen, Alturas.Npasillo,Alturas.Hilera,Alturas.Altura From Alturas INNER JOIN Almacenes ON Almacenes.NAlmacen=Alturas.NAlmacen  Where Alturas.nalmacen='" & almacen & "' and Alturas.NPasillo='" & pasillo & "' and Alturas.Hilera='" & hilera & "' and Alturas.Altura='" & Altura & "'", DS_Ubicacion)
            ' A matching location sets all four combos under cargando and then reloads the grid
            ' once; the method returns, so the code is never also tried as a barcode.
            If DS_Ubicacion.Tables(0).Rows.Count > 0 Then
                cargando = True
                cmbAlmacenes.Text = DS_Ubicacion.Tables(0).Rows(0).Item("nAlmacen") & " - " & DS_Ubicacion.Tables(0).Rows(0).Item("Almacen")
                cmbPasillos.Text = ExtraeCampo(DS_Ubicacion.Tables(0).Rows(0).Item("Npasillo"))
                cmbHileras.Text = ExtraeCampo(DS_Ubicacion.Tables(0).Rows(0).Item("Hilera"))
                cmbAlturas.Text = ExtraeCampo(DS_Ubicacion.Tables(0).Rows(0).Item("Altura"))
                cargando = False
                Filtrar()
                Exit Sub 'Si el codigo pertenece a una ubicación, no puede ser un articulo
            Else
                articulo = False
            End If
        End If
        'Si es articulo
        Dim DS_Articulo As New DataSet
        ' The code is matched against both CodBarras and CodBarras2, and only the first row
        ' returned is used.
        ConsultaSQL("Select StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,Articulos.Referencia,Articulos.Nombre As Articulo from StockArticulos LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockArticulos.NArticulo Where CodBarras='" + cod + "' or CodBarras2='" + cod + "'", DS_Articulo)
        If DS_Articulo.Tables(0).Rows.Count > 0 Then
            'Comprobar que no está en la lista de articulos a mover
            Dim fila = CompruebaArticulo(ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("NArticulo")), ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Talla")), ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Color")))
            ' CompruebaArticulo matches on article, size and colour only, so if the grid has
            ' several lots of that article, the first one listed is the row edited.
            If fila >= 0 Then
                Dim objdlgArticuloExpedicion As New dlgArticuloMover
                objdlgArticuloExpedicion.Articulo = Me.TablaArticulos.Rows(fila).Cells(cArticulo.Name).Value
                objdlgArticuloExpedicion.NArticulo = Me.TablaArticulos.Rows(fila).Cells(cNArticulo.Name).Value
                objdlgArticuloExpedicion.Referencia = Me.TablaArticulos.Rows(fila).Cells(cReferencia.Name).Value
                objdlgArticuloExpedicion.Talla = Me.TablaArticulos.Rows(fila).Cells(cTalla.Name).Value
                objdlgArticuloExpedicion.Color = Me.TablaArticulos.Rows(fila).Cells(cColor.Name).Value
                objdlgArticuloExpedicion.NLote = Me.TablaArticulos.Rows(fila).Cells(cNLote.Name).Value
                objdlgArticuloExpedicion.cantidadAnt = Me.TablaArticulos.Rows(fila).Cells(cStock.Name).Value
                objdlgArticuloExpedicion.cantidad = Me.TablaArticulos.Rows(fila).Cells(cStockM.Name).Value
                objdlgArticuloExpedicion.ShowDialog()
                If objdlgArticuloExpedicion.ok Then
                    Me.TablaArticulos.Rows(fila).Cells(cStockM.Name).Value = objdlgArticuloExpedicion.cantidad
                    If objdlgArticuloExpedicion.cantidad = 0.0R Then 'anular linea
                        Me.TablaArticulos.Rows(fila).DefaultCellStyle.BackColor = Color.White
                        Me.TablaArticulos.Rows(fila).DefaultCellStyle.ForeColor = Me.ForeColor
                    Else
                        'seleccionar linea
                        Me.TablaArticulos.Rows(fila).DefaultCellStyle.BackColor = SystemColors.ActiveCaption
                        Me.TablaArticulos.Rows(fila).DefaultCellStyle.ForeColor = SystemColors.ActiveCaptionText
                    End If
                End If
            Else 'Si no está en la lista de articulos a mover
                'Comprobar si está en la ubicación
                Dim objdlgArticuloMover As New dlgArticuloMover
                ' An article not yet in the grid is offered with an empty lot and zero stock and
                ' zero quantity; if the dialog is accepted, it is added as a new row at the end
                ' with the values the dialog returns, including Medida.
                objdlgArticuloMover.NArticulo = ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("NArticulo"))
                objdlgArticuloMover.Articulo = ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Articulo"))
                objdlgArticuloMover.Referencia = ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Referencia"))
                objdlgArticuloMover.Talla = ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Talla"))
                objdlgArticuloMover.Color = ExtraeCampo(DS_Articulo.Tables(0).Rows(0).Item("Color"))
                objdlgArticuloMover.NLote = ""
                objdlgArticuloMover.cantidad = 0
                objdlgArticuloMover.cantidadAnt = 0
                objdlgArticuloMover.ShowDialog()
                If objdlgArticuloMover.ok Then
                    ' Every cell write below indexes Rows.Count - 1, which is the row just added.
                    Me.TablaArticulos.Rows.Add()
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = objdlgArticuloMover.NArticulo
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = objdlgArticuloMover.Referencia
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cArticulo.Name).Value = objdlgArticuloMover.Articulo
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = objdlgArticuloMover.Talla
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cColor.Name).Value = objdlgArticuloMover.Color
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cNLote.Name).Value = objdlgArticuloMover.NLote
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cStock.Name).Value = objdlgArticuloMover.cantidadAnt
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cStockM.Name).Value = objdlgArticuloMover.cantidad
                    TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).Cells(cMedida.Name).Value = objdlgArticuloMover.Medida
                    If objdlgArticuloMover.cantidad = 0.0R Then 'anular linea
                        TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).DefaultCellStyle.BackColor = Color.White
                        TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).DefaultCellStyle.ForeColor = Me.ForeColor
                    Else
                        'seleccionar linea
                        TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).DefaultCellStyle.BackColor = SystemColors.ActiveCaption
                        TablaArticulos.Rows(Me.TablaArticulos.Rows.Count - 1).DefaultCellStyle.ForeColor = SystemColors.ActiveCaptionText
                    End If
                End If
            End If
        Else
            ' An unknown barcode only beeps and changes nothing in the grid.
            Beep()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the first grid row whose article, size and colour match, or -1 when
    ''' none does. CStr turns empty cells into "", so they only match empty arguments.
    ''' </summary>
    Private Function CompruebaArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As Integer
        CompruebaArticulo = -1
        For Each pRow As DataGridViewRow In Me.TablaArticulos.Rows
            If CStr(pRow.Cells(cNArticulo.Name).Value) = NArticulo And CStr(pRow.Cells(cTalla.Name).Value) = Talla And CStr(pRow.Cells(cColor.Name).Value) = Color Then
                Return pRow.Index
            End If
        Next
    End Function

    ''' <summary>
    ''' Disabled while a code is being read, so scanned keystrokes cannot change the location
    ''' combos.
    ''' </summary>
    Private Sub HabilitarCombos(ByVal Activo As Boolean)
        cmbAlmacenes.Enabled = Activo
        cmbPasillos.Enabled = Activo
        cmbHileras.Enabled = Activo
        cmbAlturas.Enabled = Activo
    End Sub

    ''' <summary>
    ''' Adjusts the form for PDA2 mode, the warehouse module and the size and colour option, then
    ''' fills the warehouse combo, which starts the chain that fills the lower combos.
    ''' </summary>
    Private Sub dlgStockUbicacionPDA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Cuando está en moo PDA2 se debe cambiar el texto de algunos botones definidos en el formulario
        If ModoPda2 Then
            btnCantidad.Text = "Cantidad a mover"
            btnUbicaciones.Text = "Ver ubicaciones del articulo"
        End If
        If moduloAlmacen Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
            Panel1.Height = 74
        End If
        If moduloSinTallaColor Then
            cColor.Visible = False
            cTalla.Visible = False
        End If
        ' Selecting the first warehouse here raises the warehouse change handler, which fills the
        ' aisles and selects the first one, and so on down to height, where the grid is loaded.
        rellenaAlmacenes()
    End Sub

    ''' <summary>
    ''' Lists warehouses with the default one first (ISNULL(Defecto,'0') DESC) and selects it, with
    ''' each item in the form "nAlmacen - nombre".
    ''' </summary>
    Private Sub rellenaAlmacenes()
        cargando = True
        cmbAlmacenes.Items.Clear()
        Dim DS_Almacenes As New DataSet
        ConsultaSQL("Select * from almacenes Order by ISNULL(Defecto,'0') DESC", DS_Almacenes)
        For Each myrow As DataRow In DS_Almacenes.Tables(0).Rows
            cmbAlmacenes.Items.Add(myrow.Item("nAlmacen") & " - " & myrow.Item("nombre"))
        Next
        If cmbAlmacenes.Items.Count > 0 Then cmbAlmacenes.SelectedIndex = 0
        cargando = False
    End Sub

    Private Sub rellenaPasillos()
        ' cargando is True only while the items are filled and is False again on return, whatever
        ' its value was before the call.
        cargando = True
        cmbPasillos.Items.Clear()
        Dim DS_Pasillo As New DataSet
        ' Takes the warehouse number as the first two characters of the selected item, matching
        ' the format built in rellenaAlmacenes.
        Dim almacen As String = Mid(cmbAlmacenes.SelectedItem, 1, 2)
        ConsultaSQL("Select * from pasillos where nalmacen='" + almacen + "'", DS_Pasillo)
        For Each myrow As DataRow In DS_Pasillo.Tables(0).Rows
            cmbPasillos.Items.Add(myrow.Item("nPasillo"))
        Next
        cargando = False
    End Sub

    Private Sub rellenaHileras()
        cargando = True
        cmbHileras.Items.Clear()
        Dim DS_Hilera As New DataSet
        Dim almacen As String = Mid(cmbAlmacenes.SelectedItem, 1, 2)
        ' Aisle and row come from SelectedItem, so these lists follow the selected entries rather
        ' than typed text.
        ConsultaSQL("Select * from hileras where nalmacen='" + almacen + "' and nPasillo='" & cmbPasillos.SelectedItem & "'", DS_Hilera)
        For Each myrow As DataRow In DS_Hilera.Tables(0).Rows
            cmbHileras.Items.Add(myrow.Item("Hilera"))
        Next
        cargando = False
    End Sub

    Private Sub rellenaAlturas()
        cargando = True
        cmbAlturas.Items.Clear()
        Dim DS_Altura As New DataSet
        Dim almacen As String = Mid(cmbAlmacenes.SelectedItem, 1, 2)
        ' Only heights with activo = '1' are offered.
        ConsultaSQL("Select * from alturas where nalmacen='" + almacen + "' and nPasillo='" & cmbPasillos.SelectedItem & "' and Hilera='" & cmbHileras.SelectedItem & "'  and activo='1' ", DS_Altura)
        For Each myrow As DataRow In DS_Altura.Tables(0).Rows
            cmbAlturas.Items.Add(myrow.Item("Altura"))
        Next
        cargando = False
    End Sub

    ''' <summary>
    ''' Refills the aisles, clears row and height, and selects the first aisle, which raises the
    ''' aisle handler in turn; the grid is reloaded only when the change is not being made from
    ''' code.
    ''' </summary>
    Private Sub cmbAlmacenes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlmacenes.SelectedIndexChanged
        rellenaPasillos()
        cmbPasillos.Text = ""
        cmbHileras.Items.Clear()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbPasillos.Items.Count > 0 Then cmbPasillos.SelectedIndex = 0
        If Not cargando Then Filtrar()
    End Sub

    ''' <summary>
    ''' Same pattern one level down: refill rows, clear heights, select the first row.
    ''' </summary>
    Private Sub cmbPasillos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPasillos.SelectedIndexChanged
        rellenaHileras()
        cmbHileras.Text = ""
        cmbAlturas.Items.Clear()
        cmbAlturas.Text = ""
        If cmbHileras.Items.Count > 0 Then cmbHileras.SelectedIndex = 0
        If Not cargando Then Filtrar()
    End Sub

    ''' <summary>
    ''' Refills heights and selects the first one, which raises the height handler.
    ''' </summary>
    Private Sub cmbHileras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHileras.SelectedIndexChanged
        rellenaAlturas()
        cmbAlturas.Text = ""
        If cmbAlturas.Items.Count > 0 Then cmbAlturas.SelectedIndex = 0
        If Not cargando Then Filtrar()
    End Sub

    ''' <summary>
    ''' Reloads the grid on every height change without checking cargando here; Filtrar itself still
    ''' returns early while cargando is set.
    ''' </summary>
    Private Sub cmbAlturas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlturas.SelectedIndexChanged
        Filtrar()
    End Sub

    ''' <summary>
    ''' Clears the grid and reloads it with the stock of the location currently shown in the four
    ''' combo texts.
    ''' </summary>
    Private Sub Filtrar()
        If cargando Then Exit Sub
        Dim Almacen = Mid(cmbAlmacenes.Text, 1, 2)
        Dim nombreAlmacen = Mid(cmbAlmacenes.Text, 6)
        Dim pasillo = cmbPasillos.Text
        Dim hilera = cmbHileras.Text
        Dim altura = cmbAlturas.Text
        Dim DS_Ubicacion As New DataSet
        Dim DS_UbicacionCant As New DataSet
        ' Clearing the grid discards any marks and quantities to move that have not been applied
        ' yet.
        TablaArticulos.Rows.Clear()
        ' Rows with null or zero quantity are left out; the LEFT JOIN keeps articles that have no
        ' default measure (Medida is then empty), while the INNER JOIN to Articulos drops stock
        ' rows that have no article record. Results are sorted by article, colour and size.
        ConsultaSQL("Select Articulos.Nombre AS Art,MedidasArticulosPorDefecto.NMedidaArticulo as Medida,Articulos.Referencia, StockUbicacion.* From StockUbicacion LEFT OUTER JOIN MedidasArticulosPorDefecto ON StockUbicacion.NArticulo = MedidasArticulosPorDefecto.NArticulo AND StockUbicacion.Talla = MedidasArticulosPorDefecto.Talla AND StockUbicacion.Color = MedidasArticulosPorDefecto.Color  INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)<>0 and NAlmacen='" + almacen + "' and nPasillo='" + pasillo + "' and hilera='" + hilera + "' and altura='" + altura + "' order by StockUbicacion.NArticulo,StockUbicacion.Color,StockUbicacion.Talla", DS_UbicacionCant)
        For Each myrowArt As DataRow In DS_UbicacionCant.Tables(0).Rows
            TablaArticulos.Rows.Add()
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cNArticulo.Name).Value = ExtraeCampo(myrowArt.Item("NArticulo"))
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cReferencia.Name).Value = ExtraeCampo(myrowArt.Item("Referencia"))
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cArticulo.Name).Value = ExtraeCampo(myrowArt.Item("Art"))
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cTalla.Name).Value = ExtraeCampo(myrowArt.Item("Talla"))
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cColor.Name).Value = ExtraeCampo(myrowArt.Item("Color"))
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cNLote.Name).Value = ExtraeCampo(myrowArt.Item("NLote"))
            ' The second argument to ExtraeCampo is passed as 0 for Cantidad.
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cStock.Name).Value = ExtraeCampo(myrowArt.Item("Cantidad"), 0)
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cMedida.Name).Value = ExtraeCampo(myrowArt.Item("Medida"))
            ' Each loaded row starts with nothing to move and with default colours, so
            ' MoverArticulos ignores it until a quantity is set.
            TablaArticulos.Rows(TablaArticulos.Rows.Count - 1).Cells(cStockM.Name).Value = 0
        Next
        ' Focusing the grid and selecting the first row gives Enter and the quantity button a row
        ' to act on right away.
        If TablaArticulos.Rows.Count > 0 Then
            TablaArticulos.Focus()
            TablaArticulos.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Fires after a pause in key presses: it drops any partial code, ends reading mode and
    ''' re-enables the combos.
    ''' </summary>
    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
        HabilitarCombos(True)
    End Sub

    Private Sub btnCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCantidad.Click
        EstablecerCant()
    End Sub

    ''' <summary>
    ''' Opens the same location list as the Subtract key, without the reading-mode check.
    ''' </summary>
    Private Sub btnUbicaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbicaciones.Click
        Dim objBusquedaAlmacenUbicaciones As New dlgUbicacionesArticuloAlmacenPDA
        objBusquedaAlmacenUbicaciones.Owner = Me
        objBusquedaAlmacenUbicaciones.ShowDialog()
        If objBusquedaAlmacenUbicaciones.ok Then
            cmbAlmacenes.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cAlmacen").Value
            cmbPasillos.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cPasillo").Value
            cmbHileras.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cHilera").Value
            cmbAlturas.Text = objBusquedaAlmacenUbicaciones.dgUbicaciones.SelectedRows(0).Cells("cAtura").Value
            Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' On-screen cancel, same as the cancel key.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' On-screen move, same as the move key.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MoverArticulos()
    End Sub

    ''' <summary>
    ''' On-screen quantity button, handled the same way as btnCantidad.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        EstablecerCant()
    End Sub
End Class
