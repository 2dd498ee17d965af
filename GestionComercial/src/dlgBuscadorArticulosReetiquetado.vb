''' <summary>
''' Lists article, size and colour combinations found in stock locations, lets the user tick rows
''' and set quantities, and sends them to label printing. On load it fills the size, colour,
''' warehouse and label-design combos and then runs Filtrar once. The warehouse, aisle, row and
''' height combos cascade, with each selection reloading the next level. Filtrar builds a WHERE
''' fragment from the text boxes, the combos and the article picked through btnBuscar, which is kept
''' in lblNombre.Tag, and then rebuilds the grid. btnAceptar either prints the ticked rows with one
''' chosen design or, in the other mode, prints each article's stored label configurations,
''' optionally for the client held in lbCliente.Tag.
''' </summary>
Public Class dlgBuscadorArticulosReetiquetado

    ''' <summary>
    ''' Set to False when the dialog is closed through btnCerrar; nothing in this class sets it to
    ''' True.
    ''' </summary>
    Public ok As Boolean
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    Private Sub dlgBuscadorArticulosReetiquetado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Escape goes through btnCerrar so that ok is reset exactly as when the button is pressed.
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCerrar.PerformClick()
        End If
    End Sub

    Private Sub dlgBuscadorArticulosReetiquetado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtCodBarras.Focus()
        ' An empty article code is the same call btnQuitar uses to reset these combos.
        CargaComboTallas("")
        CargaComboColores("")
        ' Binding the warehouse combo raises its SelectedIndexChanged, which loads the aisles, and
        ' that in turn loads rows and heights.
        CargarAlmacenes()
        CargarCombosDiseños()

        If moduloSinTallaColor Then
            Panel1.Visible = False
        End If

        ' All filters are still at their blank or first entries here, so this first pass applies
        ' no restriction beyond the base query.
        Filtrar()
    End Sub
    Private Sub CargarAlmacenes()
        Dim dtb As New DataTable
        ' The united '0' row with a blank name is the "no warehouse" choice, and Filtrar ignores a
        ' SelectedValue of 0.
        ConsultaSQL("SELECT '0' AS NALmacen,'' as Nombre UNION SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", dtb, -1)
        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        ' DataSource is assigned last so that ValueMember is already set when the binding fires
        ' CargarPasillos, which reads SelectedValue.
        cbAlmacen.DataSource = dtb
    End Sub

    ''' <summary>
    ''' Hides the title-bar buttons on every resize; the handler named after this dialog does the
    ''' same.
    ''' </summary>
    Private Sub frmInventarioAlmacen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub
    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        CargarPasillos()
    End Sub
    Private Sub CargarPasillos()
        Dim dtb As New DataTable
        ' Aisles of the selected warehouse, plus the blank '0' entry; Codigo keeps the raw value
        ' while the display column is cast to varchar.
        ConsultaSQL("SELECT '0' AS Codigo,'' as NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY NPasillo", dtb, -1)
        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        ' Binding cascades into CargarHileras through the aisle combo's SelectedIndexChanged.
        cbPasillo.DataSource = dtb
    End Sub
    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
    End Sub
    Private Sub CargarHileras()
        Dim dtb As New DataTable
        ' Same pattern as the aisles, keyed by both the warehouse and the aisle.
        ConsultaSQL("SELECT '0' AS Codigo,'' as Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Hilera", dtb, -1)
        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = dtb
    End Sub
    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()
    End Sub
    Private Sub CargarAlturas()
        Dim dtb As New DataTable
        ' Last level of the cascade; nothing reloads after the height combo.
        ConsultaSQL("SELECT '0' AS Codigo,'' as Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Altura", dtb, -1)
        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = dtb
    End Sub
    ''' <summary>
    ''' Each fragment starts with AND so they can be appended after the "1=1" in the query; free
    ''' text has single quotes doubled before it is embedded.
    ''' </summary>
    Private Sub Filtrar()
        Dim Filtro As String
        Dim FiltroColores As String
        Dim FiltroTallas As String
        Dim FiltroAlmacen As String
        Dim FiltroPasillo As String
        Dim FiltroHilera As String
        Dim FiltroAltura As String
        Dim FiltroCodBarras As String
        Dim FiltroReferencia As String
        Dim FiltroNombre As String
        Dim dts As DataSet
        'Prepara SQL para filtro
        If txtCodBarras.Text <> "" Then
            ' The barcode must match exactly, in either CodBarras or CodBarras2.
            FiltroCodBarras = " and (StockArticulos.CodBarras='" & Replace(txtCodBarras.Text, "'", "''") & "' or StockArticulos.CodBarras2='" & Replace(txtCodBarras.Text, "'", "''") & "')"
        Else
            FiltroCodBarras = ""
        End If
        If txtRef.Text <> "" Then
            ' The reference is a substring match, so typing AB becomes like '%AB%'.
            FiltroReferencia = " AND Articulos.Referencia like '%" & Replace(txtRef.Text, "'", "''") & "%' "
        Else
            FiltroReferencia = ""
        End If
        If cbColores.SelectedIndex > 0 Then
            FiltroColores = " AND StockUbicacion.Color='" & Replace(cbColores.Text, "'", "''") & "' "
        Else
            FiltroColores = ""
        End If
        ' lblNombre.Tag holds the article code set by btnBuscar and cleared by btnQuitar; CStr of
        ' an unset Tag gives "", meaning any article.
        If CStr(lblNombre.Tag) <> "" Then
            FiltroNombre = " and StockUbicacion.NArticulo='" & Replace(CStr(lblNombre.Tag), "'", "''") & "'"
        Else
            FiltroNombre = ""
        End If
        If cbTallas.SelectedIndex > 0 Then
            FiltroTallas = " AND StockUbicacion.Talla='" & Replace(cbTallas.Text, "'", "''") & "' "
        Else
            FiltroTallas = ""
        End If
        ' Location filters nest, so a level applies only when every level above it is chosen. With
        ' warehouse 2, aisle 0 and row 3, only the warehouse filter is used. Fragments left
        ' unassigned are Nothing and concatenate as empty strings.
        If cbAlmacen.SelectedValue > 0 Then
            FiltroAlmacen = " AND StockUbicacion.NAlmacen='" & cbAlmacen.SelectedValue & "'"
            If cbPasillo.SelectedValue > 0 Then
                FiltroPasillo = " AND StockUbicacion.NPasillo='" & cbPasillo.SelectedValue & "'"
                If cbHilera.SelectedValue > 0 Then
                    FiltroHilera = " AND StockUbicacion.Hilera='" & cbHilera.SelectedValue & "'"
                    If cbAltura.SelectedValue > 0 Then
                        FiltroAltura = " AND StockUbicacion.Altura='" & cbAltura.SelectedValue & "'"
                    End If
                End If
            End If
        End If
        Filtro = FiltroCodBarras & FiltroColores & FiltroNombre & FiltroTallas & FiltroReferencia & FiltroAlmacen & FiltroPasillo & FiltroHilera & FiltroAltura


        ' The grid is rebuilt on each call, so earlier ticks and edited quantities are lost.
        dgUbicaciones.Rows.Clear()
        ' DISTINCT over reference, article, name, size and colour collapses several locations, and
        ' any duplicates from the stockArticulos join, into one grid row per combination.
        ConsultaSQL("Select DISTINCT articulos.referencia,articulos.narticulo,articulos.nombre,stockubicacion.talla,stockubicacion.color from stockubicacion left outer join articulos on articulos.narticulo=stockubicacion.narticulo left outer join stockArticulos on articulos.narticulo=stockArticulos.narticulo  Where  1=1 " & Filtro & "   ORDER BY Talla,Color", dts)
        For Each drw As DataRow In dts.Tables(0).Rows
            dgUbicaciones.Rows.Add()
            ' Each row starts unticked with a quantity of 1; the article name is shown, and its
            ' code is kept in the cell's Tag for printing.
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cMarca.Name).Value = False
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cArticulo.Name).Value = ModuloComun.ExtraeCampo(drw("Nombre"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cArticulo.Name).Tag = ModuloComun.ExtraeCampo(drw("narticulo"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cTalla.Name).Value = ModuloComun.ExtraeCampo(drw("Talla"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cColor.Name).Value = ModuloComun.ExtraeCampo(drw("Color"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cReferencia.Name).Value = ModuloComun.ExtraeCampo(drw("referencia"), "", "dd/MM/yy")
            dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cCantidad.Name).Value = 1
        Next
    End Sub


    ''' <summary>
    ''' Rebuilds the size list for the given article code. "&lt; TODAS &gt;" is always index 0,
    ''' which Filtrar treats as no filter, and the selection is reset to it.
    ''' </summary>
    Private Sub CargaComboTallas(ByVal NArt As String)
        Dim dtb As DataTable
        cbTallas.Items.Clear()
        cbTallas.Items.Add("< TODAS >")
        dtb = clsDatosArticulo.CargarTablaTallas(NArt)
        For Each drCursor As DataRow In dtb.Rows
            cbTallas.Items.Add(ModuloComun.ExtraeCampo(drCursor("Talla"), "", "dd/MM/yy"))
        Next
        cbTallas.SelectedIndex = 0
    End Sub

    Private Sub CargaComboColores(ByVal NArt As String)
        Dim dtb As DataTable
        cbColores.Items.Clear()
        cbColores.Items.Add("< TODOS >")
        dtb = clsDatosArticulo.CargarTablaColores(NArt)
        For Each drCursor As DataRow In dtb.Rows
            cbColores.Items.Add(ModuloComun.ExtraeCampo(drCursor("Color"), "", "dd/MM/yy"))
        Next
        cbColores.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' On OK, stores the article name for display and its code in the Tag read by Filtrar, and
    ''' narrows sizes and colours to that article. The grid is not refreshed until Filtrar runs.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscadorArticulosTactil()

        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.OK = True Then
            lblNombre.Text = dlg.Nombre
            lblNombre.Tag = dlg.Codigo
            CargaComboTallas(dlg.Codigo)
            CargaComboColores(dlg.Codigo)
        End If
    End Sub

    Private Sub CargarCombosDiseños()
        Dim svr As clsDatosLocales
        Dim im As dsDatosLocales.ImpresoraEtiquetasRow

        svr = New clsDatosLocales
        im = svr.DatosLocales.ImpresoraEtiquetas(0)

        ' The design names come from the rows clsDiseñosEtiquetas builds for "1"; the first one is
        ' preselected when any exist.
        Dim clsTmp = New clsDiseñosEtiquetas("1")

        'Se cargan los diseños existentes para etiquetas
        For Each drwCursor As DataRow In clsTmp.TablaDocumentos.Rows
            cbDiseñosEtiquetadora.Items.Add(drwCursor("Nombre"))
        Next
        If cbDiseñosEtiquetadora.Items.Count > 0 Then cbDiseñosEtiquetadora.SelectedIndex = 0

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' In this mode every ticked row is buffered with its quantity converted through
        ' TextoNumerico, and the whole buffer is then printed once with the selected design.
        If rbEtiqueta.Checked Then
            If cbDiseñosEtiquetadora.Text = "" Then
                MsgBox("Debe seleccionar un diseño de etiqueta", MsgBoxStyle.Information)
                cbDiseñosEtiquetadora.Focus()
                Exit Sub
            End If
            For Each drwCursor As DataGridViewRow In dgUbicaciones.Rows
                If drwCursor.Cells(cMarca.Name).Value = True Then
                    clsDiseñosEtiquetas.AñadirArticuloAlBufer(drwCursor.Cells(cArticulo.Name).Tag, drwCursor.Cells(cTalla.Name).Value, drwCursor.Cells(cColor.Name).Value, TextoNumerico(drwCursor.Cells(cCantidad.Name).Value, "0", -1, False), lbCliente.Tag, -1, "", 1)
                End If
            Next
            ' Printed only after the loop, so all ticked rows go out in one call with the same
            ' design.
            clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora(cbDiseñosEtiquetadora.Text, Aplicacion.ColaImpresionEtiquetasArticulos, Aplicacion.ImagenesImpresionEtiquetasArticulos, Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo, Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, "")
        Else
            Dim dtb As New DataTable
            Dim FiltroCliente As String
            Dim ncopias As Integer
            Dim cantidad As Integer
            Dim total As Integer
            ' Client-specific label configurations are used only when the client has at least one
            ' TipoEtiqueta=0 row. Otherwise, or when no client is chosen, only the configurations
            ' with an empty or null NCliente are used.
            If lbCliente.Tag <> "" Then
                ConsultaSQL("SELECT * FROM DetalleEtiquetadoArticulo WHERE TipoEtiqueta=0 AND NCliente='" & lbCliente.Tag & "'", dtb, -1)
                If dtb.Rows.Count > 0 Then
                    FiltroCliente = " AND (NCliente='" & lbCliente.Tag & "')"
                Else
                    FiltroCliente = " AND isnull(NCliente,'')=''"
                End If
            Else
                FiltroCliente = " AND isnull(NCliente,'')=''"
            End If

            For Each drwTmp As DataGridViewRow In dgUbicaciones.Rows
                If drwTmp.Cells(cMarca.Name).Value = True Then
                    ' For each ticked article this fetches its label configurations: the copies
                    ' per unit and the design name joined from DetalleDiseñoEtiquetas.
                    ConsultaSQL("SELECT DetalleEtiquetadoArticulo.NCopias, DetalleDiseñoEtiquetas.Nombre FROM DetalleEtiquetadoArticulo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND  DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño  WHERE DetalleEtiquetadoArticulo.TipoEtiqueta = 0 AND DetalleEtiquetadoArticulo.NArticulo='" & drwTmp.Cells(cArticulo.Name).Tag & "'" & FiltroCliente,
                            dtb, -1)
                    ' Each configuration is buffered and printed on its own. For example, a
                    ' quantity of 3 with NCopias 2 gives 6 labels in that design, and an article
                    ' with no configuration prints nothing.
                    For Each drwCursor As DataRow In dtb.Rows
                        cantidad = TextoNumerico(drwTmp.Cells(cCantidad.Name).Value, "0", -1, False)
                        ncopias = ExtraeCampo(drwCursor("NCopias"), "", "dd/MM/yy")
                        total = cantidad * ncopias
                        clsDiseñosEtiquetas.AñadirArticuloAlBufer(drwTmp.Cells(cArticulo.Name).Tag, drwTmp.Cells(cTalla.Name).Value, drwTmp.Cells(cColor.Name).Value, total, lbCliente.Tag, -1, "", 1)

                        clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora(drwCursor("Nombre"), Aplicacion.ColaImpresionEtiquetasArticulos, Aplicacion.ImagenesImpresionEtiquetasArticulos, Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo, Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, "")
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only the quantity column reacts, and header clicks (RowIndex -1) are ignored. The keyboard's
    ''' text is stored as typed and converted by TextoNumerico at print time.
    ''' </summary>
    Private Sub dgUbicaciones_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellClick
        Select Case e.ColumnIndex
            Case cCantidad.Index
                If e.RowIndex < 0 Then Exit Sub
                Dim dlg As New dlgTeclado
                dlg.Owner = Me
                dlg.numerico = True
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    dgUbicaciones.Rows(e.RowIndex).Cells(cCantidad.Name).Value = dlg.Texto.Text
                End If
        End Select
    End Sub

    Private Sub dgUbicaciones_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellContentClick

    End Sub

    ''' <summary>
    ''' A double-click runs the same printing as the Aceptar button, for whatever rows are ticked at
    ''' that moment.
    ''' </summary>
    Private Sub dgUbicaciones_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUbicaciones.CellDoubleClick
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' Clears the article filter and reloads sizes and colours without an article, but does not
    ''' refilter the grid.
    ''' </summary>
    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        lblNombre.Text = ""
        lblNombre.Tag = ""

        CargaComboTallas("")
        CargaComboColores("")

    End Sub

    ''' <summary>
    ''' A click on any cell of a data row flips its tick, including clicks on the quantity column.
    ''' </summary>
    Private Sub dgUbicaciones_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgUbicaciones.CellMouseClick
        If e.RowIndex >= 0 Then
            dgUbicaciones.Rows(e.RowIndex).Cells(cMarca.Name).Value = Not dgUbicaciones.Rows(e.RowIndex).Cells(cMarca.Name).Value
        End If
    End Sub

    Private Sub dlgBuscadorArticulosReetiquetado_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtRef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRef.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New dlgDiseñosEtiquetas
        dlg.Owner = Me
        dlg.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reports no selection to the caller; Escape also routes here.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub rbEtiqueta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEtiqueta.CheckedChanged
        CambioTipoEtiquetado()
    End Sub

    Private Sub rbEtiquetaArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEtiquetaArticulo.CheckedChanged
        CambioTipoEtiquetado()
    End Sub
    ''' <summary>
    ''' The design combo is needed only in single-design mode; the other mode takes design names
    ''' from each article's configuration.
    ''' </summary>
    Private Sub CambioTipoEtiquetado()
        If rbEtiqueta.Checked Then
            cbDiseñosEtiquetadora.Visible = True
        Else
            cbDiseñosEtiquetadora.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only a non-empty code replaces the current client, so cancelling the search keeps the
    ''' previous one.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dlg As New dlgBuscador
        dlg.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dlg.Owner = Me
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            lbCliente.Text = dlg.Nombre
            lbCliente.Tag = dlg.Codigo
        End If
    End Sub

    ''' <summary>
    ''' With the Tag empty, per-article printing falls back to the configurations that have no
    ''' client.
    ''' </summary>
    Private Sub btnQuitarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarCliente.Click
        lbCliente.Text = ""
        lbCliente.Tag = ""
    End Sub
End Class
