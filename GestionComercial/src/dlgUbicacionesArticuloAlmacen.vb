''' <summary>
''' Dialog that lists the warehouse locations holding nonzero stock of articles, narrowed by
''' barcode, reference text, a chosen article, size and colour, and hands one choice back to the
''' caller. Loading fills the size and colour lists with every value. Picking an article through the
''' search dialog stores its code in lblNombre.Tag and reloads both lists for that article. Filtrar
''' reads all these inputs, runs one query, fills the grid and totals the quantities. Accepting
''' copies the selected row's article number and the two list texts into the public fields and sets
''' ok, which the caller checks after the dialog closes.
''' </summary>
Public Class dlgUbicacionesArticuloAlmacen
    ''' <summary>
    ''' True only after accepting with a grid row selected; cancelling or closing the window any
    ''' other way leaves it False.
    ''' </summary>
    Public ok As Boolean
    Public NArticulo As Integer
    ''' <summary>
    ''' Holds the size list text at accept time, so it can be the "&lt; TODAS &gt;" entry rather
    ''' than a real size.
    ''' </summary>
    Public Talla As String
    Public Color As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub dlgUbicacionesArticuloAlmacen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ModuloComun.SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape goes through the cancel button so ok is reset exactly as on a click.
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub dlgUbicacionesArticuloAlmacen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCodBarras.Focus()
        Call CargaComboTallas("")
        Call CargaComboColores("")

        ' Without the warehouse module the aisle, row and height columns are hidden, but the query
        ' still fills them.
        If moduloAlmacen = False Then
            cPasillo.Visible = False
            cHilera.Visible = False
            cAltura.Visible = False
        End If

        If moduloSinTallaColor Then
            Panel1.Visible = False
        End If

    End Sub

    Private Sub Filtrar()
        Dim OConsulta As DataSet
        Dim Filtro, FiltroArtic, FiltroCodBarras, FiltroTalla, FiltroColor, FiltroReferencia As String
        Dim cantTotal As Double
        ' Single quotes are doubled so the typed text stays inside the SQL literal. A barcode
        ' matches if it equals either of the two barcode columns.
        If txtCodBarras.Text <> "" Then
            FiltroCodBarras = " and (StockArticulos.CodBarras='" & Replace(txtCodBarras.Text, "'", "''") & "' or StockArticulos.CodBarras2='" & Replace(txtCodBarras.Text, "'", "''") & "')"
        Else
            FiltroCodBarras = ""
        End If
        If (txtRef.Text <> "") Then
            FiltroReferencia = " AND Articulos.Referencia like '%" & Replace(txtRef.Text, "'", "''") & "%' "
        Else
            FiltroReferencia = ""
        End If
        ' Index 0 is the "all" entry added by CargaComboColores, so only a real colour adds a
        ' condition.
        If (cbColores.SelectedIndex > 0) Then
            FiltroColor = " AND StockUbicacion.Color='" & Replace(cbColores.Text, "'", "''") & "' "
        Else
            FiltroColor = ""
        End If
        ' The tag holds the article code set by btnBuscar_Click. It is emptied by btnQuitar_Click,
        ' and CStr of an unset tag gives "", so no article filter applies at first.
        If CStr(lblNombre.Tag) <> "" Then
            FiltroArtic = " and StockUbicacion.NArticulo='" & Replace(CStr(lblNombre.Tag), "'", "''") & "'"
        Else
            FiltroArtic = ""
        End If

        If (cbTallas.SelectedIndex > 0) Then
            FiltroTalla = " AND StockUbicacion.Talla='" & Replace(cbTallas.Text, "'", "''") & "' "
        Else
            FiltroTalla = ""
        End If
        ' Every fragment starts with AND, so the joined string can follow the fixed WHERE
        ' conditions directly, or be empty.
        Filtro = FiltroCodBarras & FiltroColor & FiltroArtic & FiltroTalla & FiltroReferencia

        cantTotal = 0
        dgUbicaciones.Rows.Clear()
        ' A location is listed only if its Alturas row is active. When no Alturas row exists,
        ' isNull yields 'False' and the location is dropped, as is any zero or null quantity.
        ModuloComun.ConsultaSQL("Select DISTINCT Almacenes.Nombre AS " & _
                 "Almacen,StockUbicacion.NAlmacen,StockUbicacion.NPAsillo," & _
                 "StockUBicacion.Hilera,StockUbicacion.Altura,StockUbicacion.Cantidad As Cant,StockUbicacion.NArticulo from StockUbicacion " & _
                 " LEFT OUTER JOIN Alturas ON Alturas.NAlmacen=StockUbicacion.NAlmacen and Alturas.NPasillo=StockUbicacion.NPasillo" & _
                 " and Alturas.Hilera=StockUbicacion.Hilera and Alturas.Altura=StockUbicacion.Altura " & _
                 " LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacion.NAlmacen " & _
                 " LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockUbicacion.NArticulo " & _
                 " LEFT OUTER JOIN StockArticulos ON StockArticulos.NArticulo=StockUbicacion.NArticulo AND StockArticulos.Talla=StockUbicacion.Talla" & _
                 " AND StockArticulos.Color=StockUbicacion.Color " & _
                 " Where isNull(alturas.Activo,'False')='True' and isNull(StockUbicacion.Cantidad,0)<>0 " & Filtro & " " & _
                 " ORDER BY NAlmacen,NPasillo,Hilera,Altura ", OConsulta)

        ' Each grid row is tagged with its article number, which btnAceptar_Click reads back.
        For Each ODRow As DataRow In OConsulta.Tables(0).Rows
            dgUbicaciones.Rows.Add()
            'rellenamos la linea
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAlmacen.Name).Value = ModuloComun.ExtraeCampo(ODRow.Item("nAlmacen")) & " - " & ExtraeCampo(ODRow.Item("Almacen"))
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cPasillo.Name).Value = ExtraeCampo(ODRow.Item("NPasillo"))
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cHilera.Name).Value = ExtraeCampo(ODRow.Item("Hilera"))
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cAltura.Name).Value = ExtraeCampo(ODRow.Item("Altura"))
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cCantidad.Name).Value = ExtraeCampo(ODRow.Item("Cant"), 0)
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Tag = CInt(ExtraeCampo(ODRow.Item("NArticulo"), 0))
            cantTotal = cantTotal + ExtraeCampo(ODRow.Item("Cant"), 0)
        Next
        ' Quantities 3 and 2.5 give "5.5"; a whole total such as 5 shows as "5".
        Me.lbCantTotal.Text = Format(cantTotal, "0.##")

    End Sub
    ''' <summary>
    ''' An empty NArt is passed on load and after clearing the article. Index 0 is always the "all"
    ''' entry that Filtrar treats as no size filter.
    ''' </summary>
    Private Sub CargaComboTallas(ByVal NArt As String)
        Dim oDTalla As DataRow
        cbTallas.Items.Clear()
        cbTallas.Items.Add("< TODAS >")
        For Each oDTalla In clsDatosArticulo.CargarTablaTallas(NArt).Rows
            cbTallas.Items.Add(ExtraeCampo(oDTalla("Talla")))
        Next
        cbTallas.SelectedIndex = 0
    End Sub
    Private Sub CargaComboColores(ByVal NArt As String)
        Dim oDColor As DataRow
        cbColores.Items.Clear()
        cbColores.Items.Add("< TODOS >")
        For Each oDColor In clsDatosArticulo.CargarTablaColores(NArt).Rows
            cbColores.Items.Add(ExtraeCampo(oDColor("Color")))
        Next
        cbColores.SelectedIndex = 0
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscadorArticulosTactil
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.OK Then
            lblNombre.Text = dlg.Nombre
            lblNombre.Tag = dlg.Codigo
            Call CargaComboTallas(dlg.Codigo)
            Call CargaComboColores(dlg.Codigo)
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' With no selected row the click does nothing and the dialog stays open.
        If dgUbicaciones.SelectedRows.Count <= 0 Then
        Else
            NArticulo = CInt(dgUbicaciones.SelectedRows(0).Tag)
            ' Size and colour come from the filter lists, not from the selected row.
            Talla = cbTallas.Text
            Color = cbColores.Text
            ok = True
            Me.Close()
        End If
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick
    End Sub

    ''' <summary>
    ''' A double-click accepts the row just like the accept button.
    ''' </summary>
    Private Sub dgUbicaciones_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellDoubleClick
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Removes the article filter and restores the full size and colour lists, which also resets
    ''' both selections to "all".
    ''' </summary>
    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        lblNombre.Text = ""
        lblNombre.Tag = ""
        Call CargaComboTallas("")
        Call CargaComboColores("")
    End Sub
End Class
