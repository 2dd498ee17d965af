''' <summary>
''' Dialog in which a picker confirms how much of one article was prepared and at which location.
''' Barcode scanner keystrokes are collected in KeyDown into a buffer. CompruebaCodigo treats each
''' read either as a location EAN, which replaces the location fields and Bloqueo, or as an article
''' barcode, which marks the article as validated. Aceptar checks validation, location, stock,
''' blocking, a nonzero quantity and lots before closing with OK. The caller then reads
''' CantidadPreparada, cancelarArt, dtLotes and the location fields. Cancelar also closes with OK,
''' so callers must test cancelarArt as well as DialogResult.
''' </summary>
Public Class dlgCantidadPreparada

    Public NPreparacion As String
    Public NPedido As String
    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NMedida As String
    Public CantidadPreparar As Decimal
    Public CantidadPreparada As Decimal
    Public NAlmacen As String
    Public Pasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    ''' <summary>
    ''' Set from the scanned location's BloqueoSalidas column; when true, Aceptar asks for
    ''' confirmation before accepting.
    ''' </summary>
    Public Bloqueo As Boolean = False
    ''' <summary>
    ''' True between the scan start key and the scan end key; while true, every key press is
    ''' appended to buffer.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    Private buffer As String = ""
    Private bloq As Boolean
    Public cancelarArt As Boolean
    ''' <summary>
    ''' Stays Nothing until the lots dialog is accepted; Aceptar will not close while btnLotes is
    ''' visible and this is still Nothing.
    ''' </summary>
    Public dtLotes As System.Data.DataTable
    Public ArticuloValidado As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Cancelar()
    End Sub
    Private Sub Cancelar()
        ' btnSiguiente and the escape keys return Cancel, while this path returns OK with
        ' cancelarArt set, so callers can tell the two apart.
        cancelarArt = True
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Aceptar()

        Dim continuar As Boolean

        'Si no se ha validado el artículo, no se puede continuar
        If lbValidado.Visible = False Then
            ' lbValidado's visibility acts as the validation flag; CompruebaCodigo makes it
            ' visible when a scanned article barcode matches NArticulo, Talla and Color, and
            ' nothing here hides it again.
            MsgBox("El artículo no ha sido validado, validelo leyendo su código de barras.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' CompruebaCodigo writes this label as Almacen-Pasillo-Hilera-Altura after a location
        ' scan.
        If lbUbicacion.Text = "" Then
            MsgBox("Indique una ubicación.", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Comprobamos que la cantidad a descontar no supere al stock
        If clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, Pasillo, Hilera, Altura, Nothing) < CDec(ModuloComun.TextoNumerico(txtCantidad.Text, "0", -1, False)) Then
            ' Stock is checked at the current location fields, which a location scan may have
            ' replaced. For example, stock 3 and quantity 5 prompts; answering No leaves the
            ' dialog open.
            continuar = (MsgBox("No hay stock suficiente en la ubicacion especificada. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
            If Not continuar Then Exit Sub
        End If

        'Comprobamos si está bloqueada la Ubicación
        If Bloqueo Then
            continuar = (MsgBox("La ubicacion especificada está bloqueada. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
            If Not continuar Then Exit Sub
        End If

        ' The quantity is parsed only after the stock and block prompts. A zero quantity with zero
        ' stock passes the stock check (0 < 0 is false) and is rejected here.
        CantidadPreparada = ModuloComun.TextoNumerico(txtCantidad.Text, "0", -1, False)

        If CantidadPreparada = 0 Then
            MsgBox("Debe indicar la cantidad preparada para poder continuar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Lots are required only for articles whose ControlLotes made btnLotes visible in Load.
        If btnLotes.Visible And IsNothing(dtLotes) Then
            MsgBox("Debe indicar los lotes de los que se van a descontar los artículos", MsgBoxStyle.Information)
            btnLotes.Focus()
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Me.Aceptar()
    End Sub

    Private Sub dlgCantidadPreparada_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' And binds tighter than Or, so this reads (standard mode and F20) or (PDA mode, not
        ' already reading, and Oemplus). In PDA mode the start key exits before buffering. The F20
        ' key falls through into the buffer and relies on the character filter below to drop it.
        If Not ModoPda2 And e.KeyCode = Keys.F20 Or (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            LeyendoCodigo = True
            lbUbicacion.Focus()
            If ModoPda2 Then
                Exit Sub
            End If
        End If

        ' Chr(e.KeyCode) uses key codes, not typed characters, so letters arrive upper case and
        ' punctuation arrives as OEM codes. For example, Keys.OemMinus is 189, which is mapped to
        ' "-" below.
        If LeyendoCodigo Then
            'Reconstruimos el código leido
            buffer = buffer & Chr(e.KeyCode)
        End If

        ' The end of a read is Enter in standard mode, or a second Oemplus in PDA mode.
        If (Not ModoPda2 And e.KeyCode = Keys.Enter) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then

            If Not buffer Is Nothing Then
                'Eliminamos los posibles caracteres especiales que pueden quedar del formato Code93
                buffer = buffer.Replace(Chr(189), "-")  'Eliminamos los -. ( la m del código la cambiamos por -)
                buffer = PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-0123456789", 1, -1)     'Nos quedamos solo con los caracteres permitidos

                ' Shorter reads are not checked and remain in the buffer until tmrBorrado clears
                ' it.
                If buffer.Length >= 4 Then
                    CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                    buffer = ""
                End If
            End If

            LeyendoCodigo = False
        End If


        ' Standard mode cancels with F21 and accepts with F22; PDA mode uses Escape and Enter. In
        ' standard mode Enter only ends a read.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

            Me.Close()

        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            Me.Aceptar()
        End If
        ' Every key press restarts the timer, which empties any partial read that never reached an
        ' end key.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub


    Private Sub CompruebaCodigo(ByVal codigo As String)

        ' The numeric keypad minus is Keys.Subtract (109), and Chr(109) is "m", so this restores
        ' the hyphen.
        codigo = codigo.Replace("m", "-")

        ' The read is looked up as an Alturas EAN, with single quotes doubled inside the SQL
        ' literal.
        Dim dtsConsulta As DataSet

        'Creamos la consulta para ver si en el código leido está el almacén, pasillo, hilera y altura
        ConsultaSQL("Select Alturas.* , Almacenes.Nombre AS Almacen from Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where EAN='" & codigo.Replace("'", "''") & "'", dtsConsulta)

        'Si el codigo de barras leido es de una ubicacion,
        'comprobamos si es diferente a la que nos han indicado
        'en ese caso actualizamos los controles del formulario con los nuevos datos
        If dtsConsulta.Tables(0).Rows.Count > 0 Then

            ' The fields are replaced only when the scanned location differs, so rescanning the
            ' same location keeps the current Bloqueo value.
            If NAlmacen <> ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("NAlmacen"), "", "dd/MM/yy") Or Not Pasillo = CInt(ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("NPasillo"), "", "dd/MM/yy")) Or Not Hilera = CInt(ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("Hilera"), "", "dd/MM/yy")) Or Not Altura = CInt(ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("Altura"), "", "dd/MM/yy")) Then
                NAlmacen = ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                Pasillo = ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("NPasillo"), "", "dd/MM/yy")
                Hilera = ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("Hilera"), "", "dd/MM/yy")
                Altura = ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("Altura"), "", "dd/MM/yy")

                ' Defaults to False when the column yields no value.
                Bloqueo = ExtraeCampo(dtsConsulta.Tables(0).Rows(0).Item("BloqueoSalidas"), False, "dd/MM/yy")
                lbUbicacion.Text = NAlmacen & "-" & Pasillo.ToString & "-" & Hilera.ToString & "-" & Altura.ToString
            End If
        Else
            Dim articulo, medida, tallaLeida, colorLeido As String

            ' When the code is not a location, it is tried as an article barcode; a mismatch
            ' leaves the validation label unchanged.
            If CompruebaCodigoBarras(codigo, articulo, medida, tallaLeida, colorLeido) Then
                'Si el articulo leido con el código de barras coincide con el que se pide
                If articulo = NArticulo And Talla = tallaLeida And Color = colorLeido Then
                    lbValidado.Visible = True
                End If
            End If
        End If

        ' After any scan, the box is reset to CantidadPreparada and selected, so a typed but
        ' unaccepted quantity is replaced.
        txtCantidad.Text = CantidadPreparada.ToString
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
        txtCantidad.Focus()

    End Sub
    Private Sub dlgCantidadPreparada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()

        Dim DatosArticulo As New clsDatosArticulo
        ' Article data is loaded only to find out whether the article uses lot control.
        DatosArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

        If DatosArticulo.ControlLotes Then
            btnLotes.Visible = True
        End If

        txtCantidad.Text = CantidadPreparada.ToString
        txtCantidad.Focus()

    End Sub


    Private Sub txtCantidad_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.GotFocus
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
    End Sub


    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 5)
        ' Keeps the caret at the end after FormatoTextBox has rewritten the text.
        txtCantidad.SelectionStart = txtCantidad.Text.Length
        txtCantidad.SelectionLength = 0
    End Sub


    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        ' Fires only when no key has arrived for a whole interval, because KeyDown restarts the
        ' timer; it discards any unfinished read.
        tmrBorrado.Enabled = False
        buffer = ""
        LeyendoCodigo = False
    End Sub


    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        ' Returns Cancel without setting cancelarArt.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub btnLotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLotes.Click

        ' The lots dialog needs a nonzero quantity to distribute across lots.
        If Not CDbl(ModuloComun.TextoNumerico(txtCantidad.Text, "0", -1, False)) = 0 Then
            Dim Frm As New dlgLotesPreparacion
            Frm.Ubicacion = lbUbicacion.Text
            Frm.dtLotes = dtLotes
            Frm.CantidadPreparada = txtCantidad.Text
            Frm.NArticulo = NArticulo
            Frm.Talla = Talla
            Frm.Color = Color
            Frm.NMedida = NMedida
            Frm.NAlmacen = NAlmacen
            Frm.Pasillo = Pasillo
            Frm.Hilera = Hilera
            Frm.Altura = Altura

            Frm.Owner = Me
            Frm.ShowDialog()

            'Si ha pulsado aceptar
            If Frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' If the lots dialog is cancelled, the previous dtLotes is kept; passing it in
                ' lets an earlier selection be edited.
                dtLotes = Frm.dtLotes
            End If
            Frm.Dispose()
        Else
            MsgBox("Debe especificar la cantidad preparada", MsgBoxStyle.Information)
        End If

    End Sub
End Class
