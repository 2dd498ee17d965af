Imports System.Data.SqlClient

''' <summary>
''' The movements of one raw material (colour and lot) in one warehouse location between two
''' dates, newest first, with the stock after each one: the raw-material twin of
''' dlgMovimientosArticuloUbicacion. Set the public fields before showing it.
''' </summary>
Public Class dlgMovimientosMateriaPrimaUbicacion
    Public NMateriaPrima As Integer
    Public Color As String = ""
    Public NLote As String = ""
    Public NAlmacen As String = ""
    Public NPasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer

    Private Sub dlgMovimientosMateriaPrimaUbicacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        dtDesde.Value = Now.AddDays(-30).Date
        dtHasta.Value = Now.Date
        IniciaTimer()
    End Sub

    Private Sub GeneraTabla()
        Tabla.Rows.Clear()
        Dim Ubicacion As String = "m.NMateriaPrima=@NMateriaPrima AND m.Color=@Color AND m.NLote=@NLote AND m.NAlmacen=@NAlmacen AND m.NPasillo=@NPasillo AND m.Hilera=@Hilera AND m.Altura=@Altura"
        ' The stock at the end of the range is the sum of the location's movements up to then.
        Dim dtStock As DataTable = ConsultaSQLParametros("SELECT SUM(m.Cantidad) AS Stock FROM MovimientosMateriasPrimas m WHERE m.Fecha <= @Hasta AND " & Ubicacion, Parametros())
        Dim dtMov As DataTable = ConsultaSQLParametros("SELECT Operarios.Nombre AS Operario, m.Fecha, SUM(m.Cantidad) AS Cantidad, m.TipoDocumento, m.NDocumento " &
            "FROM MovimientosMateriasPrimas m LEFT OUTER JOIN Operarios ON m.NOperario=Operarios.NOperario " &
            "WHERE m.Fecha BETWEEN @Desde AND @Hasta AND " & Ubicacion & " " &
            "GROUP BY Operarios.Nombre, m.Fecha, m.TipoDocumento, m.NDocumento HAVING SUM(m.Cantidad) <> 0 ORDER BY m.Fecha DESC", Parametros())
        Dim Stock As Decimal = 0
        If dtStock.Rows.Count > 0 Then Stock = CDec(ExtraeCampo(dtStock.Rows(0)("Stock"), 0, "dd/MM/yy"))
        For Each drDatos As DataRow In dtMov.Rows
            ' Rows come newest first: each shows the stock right after it, and its quantity is
            ' taken off for the older rows.
            Dim Tipo As clsDatosArticulo.TiposDocumentos = CInt(ExtraeCampo(drDatos("TipoDocumento"), 0, "dd/MM/yy"))
            Tabla.Rows.Add(drDatos("Fecha"), Tipo.ToString, drDatos("NDocumento"), drDatos("Operario"), drDatos("Cantidad"), Stock)
            Stock -= CDec(ExtraeCampo(drDatos("Cantidad"), 0, "dd/MM/yy"))
        Next
    End Sub

    Private Function Parametros() As SqlParameter()
        Return New SqlParameter() {New SqlParameter("@NMateriaPrima", NMateriaPrima), New SqlParameter("@Color", CStr(Color)), New SqlParameter("@NLote", CStr(NLote)),
            New SqlParameter("@NAlmacen", CStr(NAlmacen)), New SqlParameter("@NPasillo", NPasillo), New SqlParameter("@Hilera", Hilera), New SqlParameter("@Altura", Altura),
            New SqlParameter("@Desde", dtDesde.Value.Date), New SqlParameter("@Hasta", dtHasta.Value.Date.AddDays(1))}
    End Function

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A date change reloads after 300 ms, so several quick changes reload once.
    ''' </summary>
    Private Sub IniciaTimer()
        Timer1.Stop()
        Timer1.Start()
    End Sub

    Private Sub dtFechas_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged, dtHasta.ValueChanged
        IniciaTimer()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        GeneraTabla()
    End Sub
End Class
