' Shows the movements of one article at one storage location over a chosen date range, with the
' stock level after each movement. The caller fills the public fields before the form loads. Each
' date change restarts Timer1, and its tick calls GeneraTabla once. GeneraTabla works backwards:
' it takes the current stock, removes everything booked after the range, then subtracts each
' listed movement from newest to oldest.
Imports System.Data.SqlClient

Public Class dlgMovimientosArticuloUbicacion
    ''' <summary>
    ''' These fields pick out the location whose movements are listed. They must be set before Load,
    ''' because the first timer tick reads them.
    ''' </summary>
    Public NArticulo As Integer
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NAlmacen As String
    Public NPasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer

    Private Sub dlgMovimientosArticuloUbicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The default range is the last 30 days, ending today.
        dtDesde.Value = Now.AddDays(-30).Date
        dtHasta.Value = Now.Date
        IniciaTimer()
    End Sub

    Private Sub GeneraTabla()
        Dim tTablaMov As New DataTable
        Dim tTipoMovimiento As clsDatosArticulo.TiposDocumentos
        Dim drDatos As DataRow
        Dim Stock As Decimal
        Tabla.Rows.Clear()
        'Obtenemos el stock actual para la ubicacion elegida
        Stock = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, NLote)
        'Descontamos los movimientos posteriores al rango de fechas seleccionado
        Dim tTablaPost As DataTable = ConsultaSQLParametros("SELECT SUM(Cantidad) AS Cantidad FROM MovimientosArticulos " & _
                    "WHERE Fecha > @Hasta AND NArticulo=@NArticulo AND Talla=@Talla AND Color=@Color AND NLote=@NLote AND NAlmacen=@NAlmacen AND " & _
                    "NPasillo=@NPasillo AND Hilera=@Hilera AND Altura=@Altura", New SqlParameter("@Hasta", dtHasta.Value.Date.AddDays(1)), _
                    New SqlParameter("@NArticulo", NArticulo), New SqlParameter("@Talla", If(Talla, "")), New SqlParameter("@Color", If(Color, "")), _
                    New SqlParameter("@NLote", If(NLote, "")), New SqlParameter("@NAlmacen", If(NAlmacen, "")), New SqlParameter("@NPasillo", CStr(NPasillo)), _
                    New SqlParameter("@Hilera", Hilera), New SqlParameter("@Altura", Altura))
        ' SUM returns a single NULL row when nothing was booked after the range, so the stock is
        ' left unchanged in that case. The cut-off is the day after Hasta at midnight, so
        ' movements on the Hasta date stay inside the range. For example, a current stock of 100
        ' with +20 booked later gives 80 at the end of the range.
        If tTablaPost.Rows.Count > 0 AndAlso Not IsDBNull(tTablaPost.Rows(0).Item("Cantidad")) Then
            Stock -= tTablaPost.Rows(0).Item("Cantidad")
        End If
        'Obtenemos los movimientos realizados en el rango de fechas seleccionado en dicha ubicacion
        ConsultaSQL("SELECT Operarios.Nombre AS Operario, MovimientosArticulos.Fecha, SUM(MovimientosArticulos.Cantidad) AS Cantidad, MovimientosArticulos.TipoDocumento, MovimientosArticulos.NDocumento " & _
                    "FROM MovimientosArticulos LEFT OUTER JOIN  Operarios ON MovimientosArticulos.NOperario=Operarios.NOperario " & _
                    "WHERE MovimientosArticulos.Fecha BETWEEN '" & SqlFecha(dtDesde.Value, False) & "' AND '" & SqlFecha(dtHasta.Value.AddDays(1), False) & "' AND " & _
                    "MovimientosArticulos.NArticulo='" & NArticulo & "' AND MovimientosArticulos.Talla='" & Replace(Talla, "'", "''") & "' AND MovimientosArticulos.Color='" & Replace(Color, "'", "''") & "' AND MovimientosArticulos.NLote='" & Replace(NLote, "'", "''") & "' AND MovimientosArticulos.NAlmacen='" & Replace(NAlmacen, "'", "''") & "' AND " & _
                    "MovimientosArticulos.NPasillo='" & NPasillo & "' AND MovimientosArticulos.Hilera='" & Hilera & "' AND MovimientosArticulos.Altura='" & Altura & "' " & _
                    "GROUP BY Operarios.Nombre,  MovimientosArticulos.Fecha, MovimientosArticulos.TipoDocumento, MovimientosArticulos.NDocumento HAVING SUM(MovimientosArticulos.Cantidad) <> 0 ORDER BY MovimientosArticulos.Fecha DESC", tTablaMov, -1)
        ' Rows come newest first and zero-sum groups are dropped. With an end stock of 80 and
        ' quantities +10 then -5, the rows show 80 and 70, and the running value ends at 75.
        For Each drDatos In tTablaMov.Rows
            ' TipoDocumento is cast to the enum so that ToString shows the member name.
            tTipoMovimiento = drDatos.Item("TipoDocumento")
            ' Stock shows the level right after this movement; the first row gets the stock at
            ' the end of the selected range.
            Tabla.Rows.Add(drDatos.Item("Fecha"), tTipoMovimiento.ToString, drDatos.Item("NDocumento"), drDatos.Item("Operario"), drDatos.Item("Cantidad"), Stock)
            Stock -= drDatos.Item("Cantidad")
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stopping and restarting the timer resets its countdown, so several quick date changes cause
    ''' only one rebuild.
    ''' </summary>
    Private Sub IniciaTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        IniciaTimer()
    End Sub
    Private Sub dtHasta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        IniciaTimer()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so each burst of changes rebuilds the table exactly once.
        Timer1.Stop()
        Timer1.Enabled = False
        GeneraTabla()
    End Sub
End Class
