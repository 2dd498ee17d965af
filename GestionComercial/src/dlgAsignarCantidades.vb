''' <summary>
''' Dialog for spreading a quantity (cantidadRecibir) across warehouse locations, for an article or
''' a raw material on a purchase or sales delivery note. On load, CargarUbicacionesArticulo proposes
''' the first location with available stock and suggests the outstanding quantity. The user can move
''' to another location by scanning a barcode, which the KeyDown handler collects into a buffer and
''' passes to CompruebaCodigo. Añadir then checks the location against the Alturas table and adds a
''' row to Tabla; CalcularTotal adds up column 6 of those rows into lbCantidadAsignada. The public
''' fields are set by the caller before the dialog is shown and are updated as the location changes,
''' so they always describe the current location.
''' </summary>
Public Class dlgAsignarCantidades

    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NMedida As String
    Public CantidadMedida As Decimal
    Public TipoAlbaran As TipAlbaran = TipAlbaran.Venta
    Public Origen As TipOrigen = TipOrigen.Articulo
    Public NAlmacen As String
    Public Pasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    Public Bloqueo As Boolean = False
    Public LeyendoCodigo As Boolean

    Private buffer As String
    Private bloq As Boolean

    ''' <summary>
    ''' Total quantity to distribute across locations; the suggested quantity is this minus what is
    ''' already assigned in Tabla.
    ''' </summary>
    Public cantidadRecibir As Decimal

    Public Enum TipAlbaran
        Compra
        Venta
    End Enum
    Public Enum TipOrigen
        Articulo
        MateriaPrima
    End Enum

    Private Sub dlgAsignarCantidades_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Scanning starts with F20 in normal mode and with Oemplus in ModoPda2 mode; in ModoPda2
        ' the same key also ends the scan, which is why the start condition requires that no scan
        ' is already in progress.
        If (Not ModuloComun.ModoPda2 And e.KeyCode = Keys.F20) Or (Not LeyendoCodigo And ModuloComun.ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            LeyendoCodigo = True
            lbUbicacion.Focus()
            ' In ModoPda2 the start key returns here so it is not added to the buffer.
            If ModuloComun.ModoPda2 Then
                Exit Sub
            End If
        End If

        If LeyendoCodigo Then
            ' Each key code is appended as a character, so letter and digit keys arrive as
            ' uppercase letters and digits, and numpad minus (Keys.Subtract, 109) arrives as "m".
            buffer = buffer & Chr(e.KeyCode)
        End If

        If (Not ModuloComun.ModoPda2 And e.KeyCode = Keys.Enter) Or _
            (ModuloComun.ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            If Not buffer Is Nothing Then
                buffer = buffer.Replace(Chr(189), "-")
                buffer = ModuloComun.PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-0123456789", 1, -1)
                ' Buffers shorter than four characters after filtering are dropped without a
                ' lookup, but reading still ends below.
                If buffer.Length >= 4 Then
                    CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                    buffer = ""
                End If
                LeyendoCodigo = False
            End If
        End If

        If (Not ModuloComun.ModoPda2 And e.KeyCode = Keys.F21) Or _
            (ModuloComun.ModoPda2 And e.KeyCode = Keys.Escape) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        ElseIf (Not ModuloComun.ModoPda2 And e.KeyCode = Keys.F22) Or _
            (ModuloComun.ModoPda2 And e.KeyCode = Keys.Enter) Then
            ' In ModoPda2, Enter accepts the dialog, while in normal mode Enter only ends a scan.
            Aceptar()
        ElseIf Not Tabla.Focused And Not LeyendoCodigo And e.KeyCode = Keys.Subtract Then
            Añadir()
        End If

        ' Disabling and re-enabling restarts the timer on every key, so tmrBorrado_Tick only
        ' discards the buffer after a pause in typing.
        Me.tmrBorrado.Enabled = False
        Me.tmrBorrado.Enabled = True

    End Sub

    Private Sub CompruebaCodigo(ByVal codigo As String)
        Dim ds As DataSet
        ' Turns a numpad minus captured as "m" by the KeyDown handler back into the hyphen used in
        ' location codes.
        codigo = codigo.Replace("m", "-")
        ModuloComun.ConsultaSQL("Select Alturas.* , Almacenes.Nombre AS Almacen from Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where EAN='" + Replace(codigo, "'", "''") + "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            ' The location fields and the label are overwritten only when the scanned EAN points
            ' to a different location; an unknown EAN leaves the current location unchanged.
            If NAlmacen <> ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("NAlmacen"), "", "dd/MM/yy") Or _
                Not Pasillo = CInt(ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("NPasillo"), "", "dd/MM/yy")) Or _
                Not Hilera = CInt(ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Hilera"), "", "dd/MM/yy")) Or _
                Not Altura = CInt(ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Altura"), "", "dd/MM/yy")) Then
                NAlmacen = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                Pasillo = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("NPasillo"), "", "dd/MM/yy")
                Hilera = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Hilera"), "", "dd/MM/yy")
                Altura = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("Altura"), "", "dd/MM/yy")
                Bloqueo = ModuloComun.ExtraeCampo(ds.Tables(0).Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
                Me.lbUbicacion.Text = NAlmacen + "-" + Pasillo.ToString + "-" + Hilera.ToString + "-" + Altura.ToString
            End If
        End If
        ' The remaining quantity is suggested even if the code matched nothing; for example,
        ' cantidadRecibir 10 with 4 assigned gives 6, and with 12 assigned it gives 0 rather than
        ' -2.
        Me.txtCantidad.Text = IIf(cantidadRecibir - CDec(ModuloComun.TextoNumerico(Me.lbCantidadAsignada.Text, "0", -1, False)) < 0, "0", cantidadRecibir - CDec(ModuloComun.TextoNumerico(Me.lbCantidadAsignada.Text, "0", -1, False)))
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
        txtCantidad.Focus()
    End Sub

    Private Sub dlgAsignarCantidades_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If ModuloComun.moduloSinTallaColor Then
            lbTalla.Visible = False
            lbColor.Visible = False
            Label2.Visible = False
            Label4.Visible = False
        End If
        ' This runs first so that lbCantidadAsignada holds a number before
        ' CargarUbicacionesArticulo works out the suggested quantity from it.
        CalcularTotal()
        CargarUbicacionesArticulo()
        CalcularTotal()
        ' The first row is preselected and focused, so numpad minus removes a row right away
        ' instead of adding one.
        If Tabla.Items.Count > 0 Then
            Tabla.Items(0).Selected = True
            Tabla.Focus()
        End If
    End Sub

    Private Sub CalcularTotal()
        Dim total As Decimal = 0
        Dim item As ListViewItem
        For Each item In Tabla.Items
            total += CDec(ModuloComun.TextoNumerico(item.SubItems(6).Text, "0", -1, False))
        Next
        ' Sums column 6, the quantity column written by Añadir.
        Me.lbCantidadAsignada.Text = total
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub
    Private Sub Aceptar()
        'Añadimos on-the-fly si es necesario
        If Tabla.Items.Count <= 0 Then Añadir()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        ModuloComun.FormatoTextBox(txtCantidad.Text, 5)
        ' After each change the caret moves to the end, so further digits keep appending to the
        ' formatted text.
        txtCantidad.SelectionStart = txtCantidad.Text.Length
        txtCantidad.SelectionLength = 0
    End Sub

    Private Sub CargarUbicacionesArticulo()
        Dim dt As DataTable
        ' Raw materials look up stock without a size (Talla). The ordering follows the warehouse
        ' entry settings for purchases and the exit settings for sales.
        Select Case Origen
            Case TipOrigen.MateriaPrima
                dt = clsMateriasPrimas.CargarUbicacionesStockDisponible(NArticulo, "", Color, NLote, "", _
                                IIf(TipoAlbaran = TipAlbaran.Compra, clsMateriasPrimas.TiposOrdenUbicaciones.ConfigEntradasAlmacen, clsMateriasPrimas.TiposOrdenUbicaciones.ConfigSalidasAlmacen), False, Nothing, True)
            Case Else
                dt = clsDatosArticulo.CargarUbicacionesStockDisponible(NArticulo, Talla, Color, NLote, "", _
                            IIf(TipoAlbaran = TipAlbaran.Compra, clsDatosArticulo.TiposOrdenUbicaciones.ConfigEntradasAlmacen, clsDatosArticulo.TiposOrdenUbicaciones.ConfigSalidasAlmacen), False, Nothing, True)
        End Select
        ' Only the first location returned is used. If there are none, the caller's location
        ' fields stay as they are and no quantity is suggested.
        If dt.Rows.Count > 0 Then
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                NAlmacen = ModuloComun.ExtraeCampo(dr("NAlmacen"), "", "dd/MM/yy")
                ' A null aisle, row or height defaults to 1.
                Pasillo = CStr(ModuloComun.ExtraeCampo(dr("NPasillo"), 1, "dd/MM/yy"))
                Hilera = CStr(ModuloComun.ExtraeCampo(dr("Hilera"), 1, "dd/MM/yy"))
                Altura = CStr(ModuloComun.ExtraeCampo(dr("Altura"), 1, "dd/MM/yy"))

                Me.lbUbicacion.Text = NAlmacen + "-" + Pasillo.ToString + "-" + Hilera.ToString + "-" + Altura.ToString
                Me.lbCantidadPreparar.Text = cantidadRecibir.ToString
                Me.txtCantidad.Text = IIf(cantidadRecibir - CDec(ModuloComun.TextoNumerico(Me.lbCantidadAsignada.Text, "0", -1, False)) < 0, "0", cantidadRecibir - CDec(ModuloComun.TextoNumerico(Me.lbCantidadAsignada.Text, "0", -1, False)))
                txtCantidad.SelectionStart = 0
                txtCantidad.SelectionLength = txtCantidad.Text.Length
                txtCantidad.Focus()
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Añadir()
    End Sub

    Private Sub Añadir()

        Dim dt As DataTable
        Dim lvi As ListViewItem
        Dim cad As String
        Dim bloqUbicacion As String

        'Comprobaciones de que los datos son correctos
        If ModuloComun.TextoNumerico(txtCantidad.Text, "0", -1, False) = 0 Then
            MsgBox("Debe indicar una cantidad para poder añadir la ubicación.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The same warehouse, aisle, row and height cannot be added twice; the check compares the
        ' text in columns 0, 2, 3 and 4.
        For Each lvi In Tabla.Items
            If lvi.SubItems(0).Text = NAlmacen And _
                lvi.SubItems(2).Text = Pasillo And _
                lvi.SubItems(3).Text = Hilera And _
                lvi.SubItems(4).Text = Altura Then
                MsgBox("Ya se ha introducido esta ubicación en la tabla", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        'Recogemos la cantidad de stock
        Dim cantidad, cantMedida As Decimal
        cantMedida = 0
        ' cantMedida is the location's stock expressed in the unit of measure, e.g. stock 50 with
        ' CantidadMedida 2 gives 25; when CantidadMedida is 0 it stays 0 and no division is done.
        If Not CantidadMedida = 0 Then
            Select Case Origen
                Case TipOrigen.MateriaPrima
                    cantMedida = clsAlbaranEntrada.StockMateriaPrima(NArticulo, NAlmacen, Pasillo, Hilera, Altura) / CantidadMedida
                Case Else
                    cantMedida = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, Pasillo, Hilera, Altura, Nothing) / CantidadMedida
            End Select
        End If

        'Recogemos en qué estado está la ubicación (desblquead,bloqEnt,bloqSal,bloqado). NO DE LOS PEDIDOS!
        dt = New DataTable
        ModuloComun.ConsultaSQL("SELECT  Alturas.NAlmacen,Almacenes.Nombre as NomAlmacen,Alturas.NPasillo,Alturas.Hilera,Alturas.Altura,Alturas.BloqueoEntradas,Alturas.BloqueoSalidas " & _
                "FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen=Almacenes.NAlmacen" & _
                " WHERE Alturas.Activo='1' AND Alturas.NAlmacen='" & Replace(NAlmacen, "'", "''") & _
                "' AND Alturas.NPasillo='" & Pasillo & "' AND Alturas.Hilera='" & Hilera & _
                "' AND Alturas.Altura='" & Altura & "'", dt, -1)
        ' Only active locations count, so a location that is inactive or missing cannot be added.
        If dt.Rows.Count <= 0 Then
            MsgBox("La ubicación especificada no existe. Debe seleccionar una ubicación válida para poder añadirla.")
            Exit Sub
        Else
            ' Purchases record the location's entry lock and sales its exit lock; the value goes
            ' in the last column of the row.
            bloqUbicacion = ModuloComun.ExtraeCampo(dt.Rows(0).Item(IIf(TipoAlbaran = TipAlbaran.Compra, "BloqueoEntradas", "BloqueoSalidas")), False, "dd/MM/yy")
        End If

        'Añadimos el registro
        cantidad = CDbl(ModuloComun.TextoNumerico(txtCantidad.Text, "0", -1, False))
        ' Column layout: 0 warehouse, 1 combined code, 2 aisle, 3 row, 4 height, 5 stock in
        ' measure units, 6 assigned quantity, 7 unit of measure, 8 lock flag.
        lvi = New ListViewItem()
        lvi.Text = NAlmacen
        cad = NAlmacen + "-" + Pasillo.ToString + "-" + Hilera.ToString + "-" + Altura.ToString
        lvi.SubItems.Add(cad)
        lvi.SubItems.Add(Pasillo.ToString)
        lvi.SubItems.Add(Hilera.ToString)
        lvi.SubItems.Add(Altura.ToString)
        lvi.SubItems.Add(cantMedida.ToString)
        lvi.SubItems.Add(cantidad.ToString)
        lvi.SubItems.Add(NMedida)
        lvi.SubItems.Add(bloqUbicacion)
        Tabla.Items.Add(lvi)

        'Actualizamos la cantidad total que han aceptado
        CalcularTotal()

    End Sub

    ''' <summary>
    ''' Runs once typing pauses: it stops the timer and drops any partial scan, so the next keys are
    ''' not joined to stale characters.
    ''' </summary>
    Private Sub tmrBorrado_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        Me.tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Subtract Then
            ' Only the first selected row is removed, and the total is recalculated so
            ' lbCantidadAsignada stays in step with the table.
            If Tabla.SelectedIndices.Count > 0 Then
                Tabla.Items.Remove(Tabla.Items(Tabla.SelectedIndices(0)))
                CalcularTotal()
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub
End Class
