''' <summary>
''' Lets a user pick a warehouse location holding stock of an article, on a handheld terminal. The
''' article is chosen by scanning a barcode or through a search dialog, then narrowed by size and
''' colour. Key presses are gathered into buffer while LeyendoCodigo is set. The finished code goes
''' to CompruebaCodigo, which sets the article and refills both combos, and Filtrar then fills the
''' grid from StockUbicacion. Most actions return at once while a code is being read. After the
''' dialog closes, the caller reads ok, which is True only when Aceptar ran with a grid row
''' selected.
''' </summary>
Public Class dlgUbicacionesArticuloAlmacenPDA
    Public ok As Boolean
    ''' <summary>
    ''' True from the start key of a scan until its end key or the next tmrBorrado tick; while set,
    ''' cancel, accept, search, clear and filter are ignored.
    ''' </summary>
    Public LeyendoCodigo As Boolean
    ''' <summary>
    ''' Characters of the code being scanned, built up in KeyDown and emptied after a lookup or by
    ''' the timer.
    ''' </summary>
    Dim buffer As String = ""

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cancelar()
    End Sub
    Private Sub Cancelar()
        ' A scanner key mapped to Escape or F21 must not close the dialog mid-scan.
        If LeyendoCodigo Then Exit Sub
        ok = False
        Me.Close()
    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub dlgUbicacionesArticuloAlmacenPDA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The start key is F20 in the default mode. In ModoPda2 it is Oemplus, but only when no
        ' scan is running, so a second Oemplus falls through and ends the scan.
        If (Not ModoPda2 And e.KeyCode = Keys.F20) Or (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            LeyendoCodigo = True
            txtStock.Focus()
            ' In ModoPda2 the start key is not stored; in the default mode it is appended to
            ' buffer below like any other key.
            If ModoPda2 Then Exit Sub
        End If
        If LeyendoCodigo Then
            ' Each key code is turned into a character, so scanner digits arrive as their key
            ' codes.
            buffer = buffer & Chr(e.KeyCode)
        End If
        ' Example in ModoPda2: "+", then four digit keys, then "+". The first "+" starts the scan,
        ' the digits are appended, and the second "+" is appended and then ends it here.
        If (Not ModoPda2 And e.KeyCode = Keys.Enter) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            ' Key code 189 becomes "-" before PermitirCaracteres is applied with the set
            ' TR-1234567890.
            buffer = buffer.Replace(Chr(189), "-")
            buffer = PermitirCaracteres(buffer, "TR-1234567890", 1, -1)
            ' A lookup runs only for codes of at least 4 characters. A shorter buffer is kept
            ' until the timer clears it, though reading still stops.
            If buffer.Length >= 4 Then
                CompruebaCodigo(Mid(buffer, 1, buffer.Length))
                buffer = ""
            End If
            LeyendoCodigo = False

            Filtrar()
        End If

        ' This runs after the scan handling, so in ModoPda2 the Enter key still accepts.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            Aceptar()
        End If
        ' Turning the timer off and on restarts its interval on every key. A scan that stalls is
        ' dropped when the timer ticks.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub

    Private Sub dlgUbicacionesArticuloAlmacenPDA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargaComboTallas("")
        CargaComboColores("")

        ' Without moduloAlmacen, only the warehouse and quantity columns stay visible.
        If Not moduloAlmacen Then
            cPasillo.Visible = False
            cHilera.Visible = False
            cAltura.Visible = False
        End If
        If moduloSinTallaColor Then
            Panel1.Visible = False
        End If

    End Sub
    Private Sub CompruebaCodigo(ByVal cod As String)
        Dim ds As DataSet
        Dim codSql As String = cod.Replace("'", "''")
        ' The code matches either barcode column. Only the first row returned is used.
        ConsultaSQL("Select StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,Articulos.Referencia,Articulos.Nombre As Articulo from StockArticulos LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockArticulos.NArticulo Where CodBarras='" & codSql & "' or CodBarras2='" & codSql & "'", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            lblNombre.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Articulo"), "", "dd/MM/yy")
            lblNombre.Tag = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy")
            ' The combos are reloaded for this article before their Text is set, so the scanned
            ' size and colour can be found among the items.
            CargaComboTallas(ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy"))

            CargaComboColores(ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"), "", "dd/MM/yy"))
            cbTallas.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Talla"), "", "dd/MM/yy")
            cbColores.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Color"), "", "dd/MM/yy")
        Else
            ' With no match, the current article and filters are left as they were.
            Beep()
        End If
    End Sub

    Private Sub Filtrar()
        If LeyendoCodigo Then Exit Sub
        Dim ds As DataSet
        Dim wh As String, wh2 As String, wh3 As String, wh4 As String
        If cbColores.SelectedIndex > 0 Then
            wh3 = " AND StockUbicacion.Color='" & cbColores.Text.Replace("'", "''") & "' "
        Else
            wh3 = ""
        End If

        ' An empty Tag means no article is chosen, and every article is listed.
        If CStr(lblNombre.Tag) <> "" Then
            wh2 = " and StockUbicacion.NArticulo='" & CStr(lblNombre.Tag).Replace("'", "''") & "'"
        Else
            wh2 = ""
        End If
        If cbTallas.SelectedIndex > 0 Then
            wh4 = " AND StockUbicacion.Talla='" & cbTallas.Text.Replace("'", "''") & "' "
        Else
            wh4 = ""
        End If
        wh = wh & wh3 & wh2 & wh4

        dgUbicaciones.Rows.Clear()
        ' Only locations whose Alturas row is active are listed; a missing Activo counts as False.
        ' Rows with zero or null quantity are left out.
        ConsultaSQL("Select DISTINCT Almacenes.Nombre AS Almacen,StockUbicacion.NAlmacen,StockUbicacion.NPAsillo,StockUBicacion.Hilera,StockUbicacion.Altura,StockUbicacion.Cantidad As Cant from StockUbicacion LEFT OUTER JOIN Alturas ON Alturas.NAlmacen=StockUbicacion.NAlmacen and Alturas.NPasillo=StockUbicacion.NPasillo and Alturas.Hilera=StockUbicacion.Hilera and Alturas.Altura=StockUbicacion.Altura LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen LEFT OUTER JOIN StockArticulos ON StockArticulos.NArticulo=StockUbicacion.NArticulo AND StockArticulos.Talla=StockUbicacion.Talla AND StockArticulos.Color=StockUbicacion.Color Where isNull(alturas.Activo,'False')='True' and isNull(StockUbicacion.Cantidad,0)<>0 " & wh & "   ORDER BY NAlmacen,NPasillo,Hilera,Altura ", ds)

        Dim dr As DataRow
        For Each dr In ds.Tables(0).Rows
            ' Each new row is the last one, so Count - 1 addresses it.
            dgUbicaciones.Rows.Add()
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAlmacen.Name).Value = ExtraeCampo(dr("nAlmacen"), "", "dd/MM/yy") & " - " & ExtraeCampo(dr("Almacen"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cPasillo.Name).Value = ExtraeCampo(dr("NPasillo"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cHilera.Name).Value = ExtraeCampo(dr("Hilera"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAltura.Name).Value = ExtraeCampo(dr("Altura"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cCantidad.Name).Value = ExtraeCampo(dr("Cant"), 0, "dd/MM/yy")
        Next

        ' If a row ends up selected after the fill, the grid gets focus so the terminal keys act
        ' on it.
        If dgUbicaciones.SelectedRows.Count > 0 Then
            dgUbicaciones.Focus()
            dgUbicaciones.SelectedRows(0).Selected = True
        End If
    End Sub
    Private Sub CargaComboTallas(ByVal NArt As String)

        cbTallas.Items.Clear()
        ' The placeholder at index 0 is what Filtrar treats as no filter. An empty NArt is passed
        ' on load and when the article is cleared.
        cbTallas.Items.Add("< TODAS >")

        Dim dt As DataTable = clsDatosArticulo.CargarTablaTallas(NArt)
        Dim drr As DataRow

        For Each drr In dt.Rows
            cbTallas.Items.Add(ExtraeCampo(drr("Talla"), "", "dd/MM/yy"))
        Next
        cbTallas.SelectedIndex = 0
    End Sub

    Private Sub CargaComboColores(ByVal NArt As String)

        cbColores.Items.Clear()
        cbColores.Items.Add("< TODOS >")

        Dim dt As DataTable = clsDatosArticulo.CargarTablaColores(NArt)
        Dim drr As DataRow

        For Each drr In dt.Rows
            cbColores.Items.Add(ExtraeCampo(drr("Color"), "", "dd/MM/yy"))
        Next
        cbColores.SelectedIndex = 0

    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        If LeyendoCodigo Then Exit Sub

        Dim dlgBuscador As New dlgBuscadorArticulo()
        dlgBuscador.Owner = Me
        dlgBuscador.ShowDialog()

        ' The grid is not refreshed here; it changes on the next Filtrar.
        If dlgBuscador.OK Then
            lblNombre.Text = dlgBuscador.Nombre
            lblNombre.Tag = dlgBuscador.NArticulo

            CargaComboTallas(dlgBuscador.NArticulo)

            CargaComboColores(dlgBuscador.NArticulo)
        End If

    End Sub
    Private Sub Aceptar()
        If LeyendoCodigo Then Exit Sub
        ' Without a selected location the dialog stays open and ok is unchanged.
        If dgUbicaciones.SelectedRows.Count <= 0 Then Exit Sub
        ok = True
        Me.Close()
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    Private Sub dgUbicaciones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellDoubleClick
        ' Going through the button keeps the same checks as Aceptar.
        Me.btnAceptar.PerformClick()
    End Sub

    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        If LeyendoCodigo Then Exit Sub
        ' Clearing the Tag removes the article condition from the next Filtrar.
        lblNombre.Text = "" : lblNombre.Tag = ""
        CargaComboTallas("")
        CargaComboColores("")
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub


    Private Sub tmrBorrado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        tmrBorrado.Enabled = False
        buffer = ""
        ' Resetting the flag also unblocks the buttons if an end key never arrived.
        LeyendoCodigo = False
    End Sub

    Private Sub btnCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()

    End Sub
End Class
