' Runs a dialog for recounting stock at a single warehouse location (almacén, pasillo, hilera and
' altura) of an inventory held in the public Inventario object. The caller sets Inventario and the
' four location fields before showing it, because Load uses them to fill the labels and the list.
' Rows come from the buttons, the command keys, or barcode reads that KeyDown collects into a
' buffer and passes to CompruebaCodigo. Each route opens dlgArticuloInventario and writes the
' result both to the list and to Inventario. Every method relies on the same list column order:
' article name, NArticulo, reference, talla, color, counted quantity, previous quantity, measure,
' lote.
Option Strict Off
Option Explicit On

Public Class dlgInventarioUbicacion
#Region "Constantes"
    ''' <summary>
    ''' A row's background is the only place the list keeps its confirmed flag. Modificar and
    ''' CompruebaCodigo read the flag back by comparing BackColor to this value, so it must stay
    ''' different from White.
    ''' </summary>
    Private ColorConfirmacion As Drawing.Color = Drawing.Color.LightBlue
#End Region

#Region "Variables"
    'Lectura Codigo
    Private buffer As String
    ''' <summary>
    ''' Set while scanner characters are being collected. KeyDown ignores command keys while it is
    ''' set, and the timer tick resets it.
    ''' </summary>
    Private LeyendoCodigo As Boolean

    'Variables publicas
    Public Inventario As clsInventario
    ''' <summary>
    ''' Location of the dialog, copied into every article dialog. It is joined as
    ''' NAlmacen-NPasillo-Hilera-Altura when counts are saved.
    ''' </summary>
    Public NAlmacen As String
    Public NPasillo As String
    Public Hilera As String
    Public Altura As String
    ''' <summary>
    ''' Cancelar sets this to False. Callers can read it after the dialog closes.
    ''' </summary>
    Public Ok As Boolean


#End Region

    Private Sub dlgInventarioUbicacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Lectura Codigo
        'Lectura con Pistola
        'Lectura Codigo Movil
        'Control de Lectura
        If (Not ModoPda2 And e.KeyCode = Keys.F20) Or _
            (Not LeyendoCodigo And ModoPda2 And e.KeyCode = Keys.Oemplus) Then
            ' The start key marks a read. In PDA mode the "+" that opens a read is not buffered,
            ' because of the Exit Sub. In the other mode the F20 key itself falls through and is
            ' appended.
            LeyendoCodigo = True
            If ModoPda2 Then
                Exit Sub
            End If
        End If

        'Buffer
        If LeyendoCodigo Then
            ' Keys.Enter and Keys.Return share one value. So in non-PDA mode the Return that ends
            ' a read is appended as well, and in PDA mode so is the closing "+".
            buffer &= Chr(e.KeyCode)
        End If
        If (Not ModoPda2 And e.KeyCode = Keys.Return) Or (ModoPda2 And LeyendoCodigo And e.KeyCode = Keys.Oemplus) Then
            If Not buffer Is Nothing Then
                ' The minus key arrives as key code 189 (Keys.OemMinus), so it is turned back into
                ' a hyphen before filtering.
                buffer = buffer.Replace(Chr(189), "-")
                buffer = PermitirCaracteres(buffer, "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz-0123456789", 1)
                If buffer.Length >= 4 Then
                    ' Reads shorter than 4 characters are not looked up and the buffer is kept,
                    ' though reading stops. In PDA mode the whole buffer is the code. Otherwise
                    ' the first character is dropped: a filtered "X1234" becomes Mid("X1234", 2,
                    ' 4) = "1234".
                    CompruebaCodigo(Mid(buffer, IIf(ModoPda2, 1, 2), IIf(ModoPda2, buffer.Length, buffer.Length - 1)))
                    buffer = ""
                End If

                LeyendoCodigo = False
            End If
        End If

        ' Keys belonging to a read in progress return here, before the command mapping and the
        ' timer restart, so they never trigger Añadir, Eliminar and the rest.
        If LeyendoCodigo Then
            Exit Sub
        End If

        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            ' In PDA mode Enter adds an article. In non-PDA mode Return only ends a read. There,
            ' F22 adds, and the digit keys 2 and 3 modify and delete.
            Añadir()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.D2) Then
            Modificar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.D3) Then
            Eliminar()
        End If
        ' The timer is restarted on every key, so the buffer is cleared 1500 ms after the last one.
        tmrBorrado.Enabled = False
        tmrBorrado.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens a blank article dialog for this location. If the chosen article, talla, color and lote
    ''' already have a row, that row is overwritten and only the count is saved. Otherwise a row is
    ''' appended and the location record is registered first.
    ''' </summary>
    Private Sub Añadir()
        Dim f As New dlgArticuloInventario
        f.NInventario = Me.Inventario.NInventario
        f.NAlmacen = Me.NAlmacen
        f.NPasillo = Me.NPasillo
        f.Hilera = Me.Hilera
        f.Altura = Me.Altura
        f.ShowDialog()
        If f.ok Then
            ' The dialog can return a combination already in the list. Reusing its row keeps one
            ' row per combination.
            Dim i As Integer = CompruebaArticulo(f.NArticulo, f.Talla, f.Color, f.NLote)
            If i >= 0 Then
                Me.Tabla.Items(i).SubItems(0).Text = f.Articulo
                Me.Tabla.Items(i).SubItems(1).Text = f.NArticulo
                Me.Tabla.Items(i).SubItems(2).Text = f.Referencia
                Me.Tabla.Items(i).SubItems(3).Text = f.Talla
                Me.Tabla.Items(i).SubItems(4).Text = f.Color
                Me.Tabla.Items(i).SubItems(5).Text = f.cantidad
                Me.Tabla.Items(i).SubItems(6).Text = f.cantidadAnt
                Me.Tabla.Items(i).SubItems(7).Text = f.Medida
                Me.Tabla.Items(i).SubItems(8).Text = f.NLote
                ' IIf returns Object; with Option Strict Off it converts to Color here.
                Me.Tabla.Items(i).BackColor = IIf(f.Confirmacion, Me.ColorConfirmacion, Color.White)

                ' Example key: "01", "3", "B", "2" gives "01-3-B-2".
                Me.Inventario.ActualizarCantidadRecuento(f.NArticulo, f.NAlmacen & "-" & f.NPasillo & "-" & f.Hilera & "-" & f.Altura, f.Talla, f.Color, f.NLote, f.Medida, f.cantidad, f.Confirmacion)
            Else
                'Añadir en Tabla
                Dim ListItem As New ListViewItem
                ListItem.Text = f.Articulo
                ListItem.SubItems.Add(f.NArticulo)
                ListItem.SubItems.Add(f.Referencia)
                ListItem.SubItems.Add(f.Talla)
                ListItem.SubItems.Add(f.Color)
                ListItem.SubItems.Add(f.cantidad)
                ListItem.SubItems.Add(f.cantidadAnt)
                ListItem.SubItems.Add(f.Medida)
                ListItem.SubItems.Add(f.NLote)
                ListItem.BackColor = IIf(f.Confirmacion, Me.ColorConfirmacion, Color.White)
                Me.Tabla.Items.Add(ListItem)
                ' A new combination is registered at the location before its count is written.
                Me.Inventario.AgregarRegistroArticuloUbicacion(f.NArticulo, f.Talla, f.Color, f.NLote, f.NAlmacen, f.NPasillo, f.Hilera, f.Altura)
                Me.Inventario.ActualizarCantidadRecuento(f.NArticulo, f.NAlmacen & "-" & f.NPasillo & "-" & f.Hilera & "-" & f.Altura, f.Talla, f.Color, f.NLote, f.Medida, f.cantidad, f.Confirmacion)
            End If
        End If
        ' The dialog is disposed whether it was accepted or not.
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Works on the first selected row only and does nothing without a selection. The dialog is
    ''' prefilled from the row, so only quantities and the confirmed colour are written back.
    ''' </summary>
    Private Sub Modificar()
        If Me.Tabla.SelectedIndices.Count > 0 Then
            Dim f As New dlgArticuloInventario
            f.Articulo = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(0).Text
            f.NArticulo = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(1).Text
            f.Referencia = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(2).Text
            f.Talla = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(3).Text
            f.Color = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(4).Text
            f.cantidad = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(5).Text
            f.cantidadAnt = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(6).Text
            f.Medida = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(7).Text
            f.NLote = Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(8).Text
            f.NInventario = Me.Inventario.NInventario
            f.NAlmacen = Me.NAlmacen
            f.NPasillo = Me.NPasillo
            f.Hilera = Me.Hilera
            f.Altura = Me.Altura
            ' The confirmed state is rebuilt from the row colour, since the list stores it nowhere
            ' else.
            f.Confirmacion = IIf(Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).BackColor = Me.ColorConfirmacion, True, False)
            ' Unlike Añadir and a barcode hit, this flags the dialog as a modification.
            f.Modificacion = True
            f.ShowDialog()
            If f.ok Then
                Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(5).Text = f.cantidad
                Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).SubItems(6).Text = f.cantidadAnt
                Me.Tabla.Items(Me.Tabla.SelectedIndices(0)).BackColor = IIf(f.Confirmacion, Me.ColorConfirmacion, Color.White)
                Me.Inventario.ActualizarCantidadRecuento(f.NArticulo, f.NAlmacen & "-" & f.NPasillo & "-" & f.Hilera & "-" & f.Altura, f.Talla, f.Color, f.NLote, f.Medida, f.cantidad, f.Confirmacion)
            End If
            f.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Removes only the list row; no Inventario call is made here.
    ''' </summary>
    Private Sub Eliminar()
        If Me.Tabla.SelectedIndices.Count > 0 Then
            Dim idx As Integer = Me.Tabla.SelectedIndices(0)
            Me.Tabla.Items.RemoveAt(idx)
            If idx < Me.Tabla.Items.Count Then
                ' Selecting the row that moved into the same index lets repeated deletes walk down
                ' the list. Removing the last row leaves nothing selected.
                Me.Tabla.Items(idx).Selected = True
            End If
        End If
    End Sub

    Private Sub Cancelar()
        Me.Ok = False
        Me.Close()
    End Sub

    Private Sub CompruebaCodigo(ByVal cod As String)
        'Comprueba si existe el articulo por CodBarras o CodBarras2
        Dim ds As DataSet
        ' The query returns an empty literal as NLote, so a barcode only matches list rows with an
        ' empty lote. Only the first returned row is used.
        ConsultaSQL("Select StockArticulos.NArticulo,StockArticulos.Talla,StockArticulos.Color,'' As NLote,Articulos.Referencia,Articulos.Nombre As Articulo from StockArticulos LEFT OUTER JOIN Articulos ON Articulos.NArticulo=StockArticulos.NArticulo Where CodBarras='" & cod & "' or CodBarras2='" & cod & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            'Comprueba si esta en la tabla esta talla y color
            Dim iTabla As Integer = CompruebaArticulo(ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo")), ExtraeCampo(ds.Tables(0).Rows(0)("Talla")), ExtraeCampo(ds.Tables(0).Rows(0)("Color")), ExtraeCampo(ds.Tables(0).Rows(0)("NLote")))
            ' A row already in the list is edited the same way as Modificar, but without the
            ' modification flag.
            If iTabla >= 0 Then
                Dim f As New dlgArticuloInventario
                f.Articulo = Me.Tabla.Items(iTabla).SubItems(0).Text
                f.NArticulo = Me.Tabla.Items(iTabla).SubItems(1).Text
                f.Referencia = Me.Tabla.Items(iTabla).SubItems(2).Text
                f.Talla = Me.Tabla.Items(iTabla).SubItems(3).Text
                f.Color = Me.Tabla.Items(iTabla).SubItems(4).Text
                f.cantidad = Me.Tabla.Items(iTabla).SubItems(5).Text
                f.cantidadAnt = Me.Tabla.Items(iTabla).SubItems(6).Text
                f.Medida = Me.Tabla.Items(iTabla).SubItems(7).Text
                f.NLote = Me.Tabla.Items(iTabla).SubItems(8).Text
                f.NInventario = Me.Inventario.NInventario
                f.NAlmacen = Me.NAlmacen
                f.NPasillo = Me.NPasillo
                f.Hilera = Me.Hilera
                f.Altura = Me.Altura
                f.Confirmacion = IIf(Me.Tabla.Items(iTabla).BackColor = Me.ColorConfirmacion, True, False)
                f.ShowDialog()
                If f.ok Then
                    Me.Tabla.Items(iTabla).SubItems(5).Text = f.cantidad
                    Me.Tabla.Items(iTabla).SubItems(6).Text = f.cantidadAnt
                    Me.Tabla.Items(iTabla).BackColor = IIf(f.Confirmacion, Me.ColorConfirmacion, Color.White)
                    Me.Inventario.ActualizarCantidadRecuento(f.NArticulo, f.NAlmacen & "-" & f.NPasillo & "-" & f.Hilera & "-" & f.Altura, f.Talla, f.Color, f.NLote, f.Medida, f.cantidad, f.Confirmacion)
                End If
                f.Dispose()
            Else
                'No se encuentra en el Inventario
                Dim f2 As New dlgArticuloInventario
                f2.NArticulo = ExtraeCampo(ds.Tables(0).Rows(0)("NArticulo"))
                f2.Articulo = ExtraeCampo(ds.Tables(0).Rows(0)("Articulo"))
                f2.Referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"))
                f2.Talla = ExtraeCampo(ds.Tables(0).Rows(0)("Talla"))
                f2.Color = ExtraeCampo(ds.Tables(0).Rows(0)("Color"))
                f2.NLote = ExtraeCampo(ds.Tables(0).Rows(0)("NLote"))

                Dim cArt As New clsDatosArticulo
                cArt.CargarDatosDesdeColumna(f2.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, f2.Talla, f2.Color, , , , , , False, , f2.NLote)
                f2.Medida = cArt.NMedidaArticuloDefecto
                f2.cantidad = 0
                f2.cantidadAnt = 0
                f2.NInventario = Me.Inventario.NInventario
                f2.NAlmacen = Me.NAlmacen
                f2.NPasillo = Me.NPasillo
                f2.Hilera = Me.Hilera
                f2.Altura = Me.Altura
                f2.ShowDialog()
                If f2.ok Then
                    Dim ListItem As New ListViewItem
                    ListItem.Text = f2.Articulo
                    ListItem.SubItems.Add(f2.NArticulo)
                    ListItem.SubItems.Add(f2.Referencia)
                    ListItem.SubItems.Add(f2.Talla)
                    ListItem.SubItems.Add(f2.Color)
                    ListItem.SubItems.Add(f2.cantidad)
                    ListItem.SubItems.Add(f2.cantidadAnt)
                    ListItem.SubItems.Add(f2.Medida)
                    ListItem.SubItems.Add(f2.NLote)

                    Me.Tabla.Items.Add(ListItem)
                    Me.Inventario.AgregarRegistroArticuloUbicacion(f2.NArticulo, f2.Talla, f2.Color, f2.NLote, f2.NAlmacen, f2.NPasillo, f2.Hilera, f2.Altura)
                    Me.Inventario.ActualizarCantidadRecuento(f2.NArticulo, f2.NAlmacen & "-" & f2.NPasillo & "-" & f2.Hilera & "-" & f2.Altura, f2.Talla, f2.Color, f2.NLote, f2.Medida, f2.cantidad, f2.Confirmacion)
                End If
                f2.Dispose()
            End If
        Else
            ' An unknown barcode only beeps. The list and Inventario stay as they are.
            Beep()
        End If
    End Sub

    Private Sub dlgInventarioUbicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are hidden before the rows are loaded. In PDA mode two buttons get their full
        ' captions.
        Me.CargarConfiguracionModulos()
        If ModoPda2 Then
            Me.btnModificar.Text = "Modificar"
            Me.btnEliminar.Text = "Eliminar"
        End If
        Dim NombreAlmacen As String
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM Almacenes WHERE NAlmacen='" & Replace(Me.NAlmacen, "'", "''") & "'", dt)
        If dt.Rows.Count > 0 Then
            NombreAlmacen = ExtraeCampo(dt.Rows(0).Item("Nombre"))
        End If
        ' With no matching warehouse row, NombreAlmacen stays Nothing and the label ends in " - ".
        Me.lbAlmacen.Text = Me.NAlmacen & " - " & NombreAlmacen
        Me.lbPasillo.Text = Me.NPasillo
        Me.lbHilera.Text = Me.Hilera
        Me.lbAltura.Text = Me.Altura

        Me.CargarTabla()

        Me.Tabla.Focus()
    End Sub


    ''' <summary>
    ''' A zero width only hides a column. Its subitems are still filled and compared in
    ''' CompruebaArticulo.
    ''' </summary>
    Private Sub CargarConfiguracionModulos()
        If Not ModuloControlLotes Then
            Me.Tabla.Columns(Me.cNLote.Index).Width = 0
        End If
        If moduloSinTallaColor Then
            Me.Tabla.Columns(Me.cTalla.Index).Width = 0
            Me.Tabla.Columns(Me.cColor.Index).Width = 0
        End If
    End Sub

    Private Sub CargarTabla()
        Dim dt As New DataTable
        'Filtro
        Dim Filtro As String
        ' The filter starts with " AND" and is passed as-is to CargarTablaInventario. Single
        ' quotes in the location values are doubled.
        Filtro = " AND StockUbicacion.NAlmacen='" & Replace(Me.NAlmacen, "'", "''") & "' AND StockUbicacion.NPasillo='" & Replace(Me.NPasillo, "'", "''") & "' AND StockUbicacion.Hilera='" & Replace(Me.Hilera, "'", "''") & "' AND StockUbicacion.Altura='" & Replace(Me.Altura, "'", "''") & "'"
        dt = Me.Inventario.CargarTablaInventario(Filtro)
        Dim Talla As String
        Dim Color As String
        Dim Cantidad As Double
        Dim CantidadAnt As Double
        Dim Confirmado As Boolean
        Dim Referencia As String
        Dim NArticulo As String
        Dim NLote As String
        Dim Medida As String
        Dim Articulo As String
        For Each dw As DataRow In dt.Rows
            NArticulo = ExtraeCampo(dw.Item("NArticulo"))
            Articulo = ExtraeCampo(dw.Item("Articulo"))
            Referencia = ExtraeCampo(dw.Item("Referencia"))
            Talla = ExtraeCampo(dw.Item("Talla"))
            Color = ExtraeCampo(dw.Item("Color"))
            ' Missing quantities default to 0 and a missing Confirmado to False. The Double values
            ' become subitem text through Option Strict Off.
            Cantidad = ExtraeCampo(dw.Item("CantidadRecuento"), 0)
            Medida = ExtraeCampo(dw.Item("NMedida"))
            CantidadAnt = ExtraeCampo(dw.Item("CantidadApertura"), 0)
            Confirmado = ExtraeCampo(dw.Item("Confirmado"), False)
            NLote = ExtraeCampo(dw.Item("NLote"))
            Dim ListItem As New ListViewItem
            ListItem.Text = Articulo
            ListItem.SubItems.Add(NArticulo)
            ListItem.SubItems.Add(Referencia)
            ListItem.SubItems.Add(Talla)
            ListItem.SubItems.Add(Color)
            ListItem.SubItems.Add(Cantidad)
            ListItem.SubItems.Add(CantidadAnt)
            ListItem.SubItems.Add(Medida)
            ListItem.SubItems.Add(NLote)
            ' Unconfirmed rows keep the default background.
            If Confirmado Then
                ListItem.BackColor = Me.ColorConfirmacion
            End If
            Me.Tabla.Items.Add(ListItem)
        Next
    End Sub

    ''' <summary>
    ''' Linear search by exact text on NArticulo, talla, color and lote. It returns the index of the
    ''' first matching row, or -1 when none match or the list is empty.
    ''' </summary>
    Private Function CompruebaArticulo(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal NLote As String) As Integer
        CompruebaArticulo = -1
        For Each Item As ListViewItem In Me.Tabla.Items
            If Item.SubItems(1).Text = NArticulo And _
                Item.SubItems(3).Text = Talla And _
                Item.SubItems(4).Text = Color And _
                Item.SubItems(8).Text = NLote Then
                CompruebaArticulo = Item.Index
                Exit Function
            End If
        Next
    End Function

    Private Sub tmrBorrado_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBorrado.Tick
        ' Fires after 1500 ms. Any partial read is abandoned, and the next start key begins a
        ' fresh buffer.
        Me.tmrBorrado.Enabled = False
        Me.buffer = ""
        Me.LeyendoCodigo = False
    End Sub

    ''' <summary>
    ''' The buttons call the same routines as the command keys, so both paths behave the same.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Me.Añadir()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Me.Modificar()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Cancelar()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Me.Eliminar()
    End Sub


End Class
