''' <summary>
''' Shows the stock movements recorded after an inventory count was confirmed, for one item or raw
''' material at one exact warehouse location, lot, colour and (for items) size. The caller fills the
''' public fields before showing the dialog. On load, TipoProducto picks which movement and
''' inventory-detail tables to query, and the grouped results go into a DataTable. Each result row
''' is then copied into the Tabla grid, with the numeric document type turned into its enum name.
''' Cancel only closes the form.
''' </summary>
Public Class dlgVerMovimientosInventario
    ''' <summary>
    ''' Holds the item number when TipoProducto is 0, or the raw-material number when it is 1.
    ''' </summary>
    Public NArticulo As Integer
    Public Talla As String
    ''' <summary>
    ''' Size filter, used only in the item query; the raw-material query ignores it.
    ''' </summary>
    Public Color As String
    Public NLote As String
    Public NAlmacen As String
    ''' <summary>
    ''' Picks the inventory whose FechaConfirmacion sets the lower date bound for the movements
    ''' listed.
    ''' </summary>
    Public NInventario As String
    ''' <summary>
    ''' NPasillo, Hilera and Altura must equal the movement's location exactly.
    ''' </summary>
    Public NPasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    Public TipoProducto As Integer 'Cero para articulos, 1 para materias primas...

    Private Sub dlgVerMovimientosInventario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Dt As New DataTable
        Dim Reg As DataRow
        Dim Temp As clsDatosArticulo.TiposDocumentos

        ' When TipoProducto is neither 0 nor 1, no query runs and the grid stays empty.
        If TipoProducto = 0 Then
            ' Keeps only movements whose matching detail row belongs to NInventario and whose date
            ' is later than that row's confirmation date. Movements are grouped by operator, date,
            ' document type and document number, with quantities summed. Groups that net to zero
            ' are dropped, and the newest come first. For example, +3 and +2 in one document give
            ' one row of 5, while +5 and -5 give no row. Text values have quotes doubled before
            ' being embedded.
            ConsultaSQL("SELECT Operarios.Nombre AS Operario, MovimientosArticulos.Fecha, SUM(MovimientosArticulos.Cantidad) AS CANT, MovimientosArticulos.TipoDocumento, MovimientosArticulos.NDocumento FROM MovimientosArticulos LEFT OUTER JOIN DetalleInventario ON MovimientosArticulos.NArticulo = DetalleInventario.NArticulo AND MovimientosArticulos.Color = DetalleInventario.Color AND " & _
                        " MovimientosArticulos.Talla = DetalleInventario.Talla AND MovimientosArticulos.NLote = DetalleInventario.NLote AND MovimientosArticulos.NAlmacen = DetalleInventario.NAlmacen AND " & _
                        " MovimientosArticulos.NPasillo = DetalleInventario.NPasillo AND MovimientosArticulos.Hilera = DetalleInventario.Hilera AND " & _
                        " MovimientosArticulos.Altura = DetalleInventario.Altura LEFT OUTER JOIN " & _
                        " Operarios ON MovimientosArticulos.NOperario=Operarios.NOperario WHERE DetalleInventario.NInventario='" & Replace(NInventario, "'", "''") & "' AND MovimientosArticulos.Fecha>DetalleInventario.FechaConfirmacion AND MovimientosArticulos.NArticulo='" & NArticulo & _
            "' AND MovimientosArticulos.Talla='" & Replace(Talla, "'", "''") & "' AND MovimientosArticulos.Color='" & Replace(Color, "'", "''") & "' AND MovimientosArticulos.NLote='" & Replace(NLote, "'", "''") & _
            "' AND MovimientosArticulos.NAlmacen='" & Replace(NAlmacen, "'", "''") & "' AND MovimientosArticulos.NPasillo='" & NPasillo & "' AND MovimientosArticulos.Hilera='" & Hilera & _
            "' AND MovimientosArticulos.Altura='" & Altura & "' GROUP BY Operarios.Nombre,  MovimientosArticulos.Fecha, MovimientosArticulos.TipoDocumento, MovimientosArticulos.NDocumento HAVING SUM(MovimientosArticulos.Cantidad) <> 0  ORDER BY MovimientosArticulos.Fecha DESC", Dt)
        ElseIf TipoProducto = 1 Then
            ' Mirrors the item query on the raw-material tables, with no size condition in the
            ' join or the filter.
            ConsultaSQL("SELECT Operarios.Nombre AS Operario, MovimientosMateriasPrimas.Fecha, SUM(MovimientosMateriasPrimas.Cantidad) AS CANT, MovimientosMateriasPrimas.TipoDocumento, MovimientosMateriasPrimas.NDocumento FROM MovimientosMateriasPrimas LEFT OUTER JOIN DetalleInventarioMateriasPrimas ON MovimientosMateriasPrimas.NMateriaPrima = DetalleInventarioMateriasPrimas.NMateriaPrima AND MovimientosMateriasPrimas.Color = DetalleInventarioMateriasPrimas.Color AND " & _
                        " MovimientosMateriasPrimas.NLote = DetalleInventarioMateriasPrimas.NLote AND MovimientosMateriasPrimas.NAlmacen = DetalleInventarioMateriasPrimas.NAlmacen AND " & _
                        " MovimientosMateriasPrimas.NPasillo = DetalleInventarioMateriasPrimas.NPasillo AND MovimientosMateriasPrimas.Hilera = DetalleInventarioMateriasPrimas.Hilera AND " & _
                        " MovimientosMateriasPrimas.Altura = DetalleInventarioMateriasPrimas.Altura LEFT OUTER JOIN " & _
                        " Operarios ON MovimientosMateriasPrimas.NOperario=Operarios.NOperario WHERE DetalleInventarioMateriasPrimas.NInventario='" & Replace(NInventario, "'", "''") & "' AND MovimientosMateriasPrimas.Fecha>DetalleInventarioMateriasPrimas.FechaConfirmacion AND MovimientosMateriasPrimas.NMateriaPrima='" & NArticulo & _
            "'  AND MovimientosMateriasPrimas.Color='" & Replace(Color, "'", "''") & "' AND MovimientosMateriasPrimas.NLote='" & Replace(NLote, "'", "''") & _
            "' AND MovimientosMateriasPrimas.NAlmacen='" & Replace(NAlmacen, "'", "''") & "' AND MovimientosMateriasPrimas.NPasillo='" & NPasillo & "' AND MovimientosMateriasPrimas.Hilera='" & Hilera & _
            "' AND MovimientosMateriasPrimas.Altura='" & Altura & "' GROUP BY Operarios.Nombre,  MovimientosMateriasPrimas.Fecha, MovimientosMateriasPrimas.TipoDocumento, MovimientosMateriasPrimas.NDocumento HAVING SUM(MovimientosMateriasPrimas.Cantidad) <> 0  ORDER BY MovimientosMateriasPrimas.Fecha DESC", Dt)
        End If

        ' Grid columns are filled in this order: date, document type name, document number,
        ' operator, summed quantity.
        For Each Reg In Dt.Rows
            ' The cast lets ToString give the enum member's name; a stored number with no matching
            ' member shows as digits.
            Temp = CType(Reg.Item("TipoDocumento"), clsDatosArticulo.TiposDocumentos)
            ' An operator missing from Operarios arrives as DBNull through the outer join and
            ' shows as a blank cell.
            Tabla.Rows.Add(Reg.Item("Fecha"), Temp.ToString, Reg.Item("NDocumento"), Reg.Item("Operario"), Reg.Item("Cant"))
        Next
    End Sub

    ''' <summary>
    ''' Closes the dialog without returning any result to the caller.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
