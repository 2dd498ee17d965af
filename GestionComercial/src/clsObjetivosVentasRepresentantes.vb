Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' A sales target of a year: a header (ObjetivosVentasRepresentantes) and one amount per month for
''' each element of its grouping (DetalleObjetivosVentasRepresentantes): families, customers of a
''' representative, representatives, brands or categories. NElemento is the element's number
''' (NFamilia, NCliente, NRepresentante, NMarca, NCategoria). In memory the detail ends with a
''' totals row (NElemento -1, "Total") that is not stored.
''' </summary>
Public Class clsObjetivosVentasRepresentantes

    ''' <summary>Same order as the grouping combo of frmObjetivosVentasRepresentantes.</summary>
    Public Enum TiposAgrupaciones
        ''' <summary>
        ''' These numbers are what Guardar stores in the TipoAgrupacion column and what the loading
        ''' constructor reads back, so renumbering them would make stored targets open with a
        ''' different grouping.
        ''' </summary>
        Familias = 0
        Clientes = 1
        Representantes = 2
        Marcas = 3
        Categorias = 4
    End Enum

    ''' <summary>
    ''' Each name is a column of dtDetalle, with a matching "Porc" column for its percentage, and
    ''' also a column and parameter name in the SQL of Guardar and the detail loaders, so spelling
    ''' must match the table exactly. The order matters too: month number m from SQL MONTH() maps to
    ''' Meses(m - 1).
    ''' </summary>
    Private Shared ReadOnly Meses() As String = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}

    ''' <summary>
    ''' Number under which Guardar inserts the target. When it differs from NObjetivoModificando,
    ''' saving deletes the rows under the loaded number and inserts them under this one.
    ''' </summary>
    Public NObjetivo As Integer
    ''' <summary>Number the target was loaded with; 0 for a new one.</summary>
    Public Property NObjetivoModificando As Integer
    Public Nombre As String = ""
    Public Año As Integer
    ''' <summary>
    ''' NRepresentante only filters elements for the Clientes grouping, and Guardar stores it as
    ''' NULL for the Representantes grouping.
    ''' </summary>
    Public TipoAgrupacion As TiposAgrupaciones = TiposAgrupaciones.Representantes
    Public NRepresentante As String = ""
    ''' <summary>
    ''' Rows are the elements in query order followed by the totals row; FilaTotales and
    ''' CalcularTotales depend on that row always being the last one.
    ''' </summary>
    Public dtDetalle As New dsAplicacion.DetalleObjetivosVentasRepresentantesDataTable

    ''' <summary>A new target for this year, numbered after the last one, grouped by representatives.</summary>
    Public Sub New()
        NObjetivo = AsignarCodigo()
        NObjetivoModificando = 0
        ' A new target is for the current year until the caller changes Año.
        Año = Now.Year
        GenerarTablaDetalle()
    End Sub

    ''' <summary>Loads target Codigo; when it does not exist the object stays as a new one with that number.</summary>
    Public Sub New(ByVal Codigo As Integer)
        Dim Cabecera As New DataTable
        Año = Now.Year
        ' NObjetivo is set even when no header exists, so a missing code gives a new target that
        ' Guardar will store under that number.
        NObjetivo = Codigo
        Using Conex As SqlConnection = New SqlConnection(CadenaConexion)
            Conex.Open()
            Using Comando As New SqlCommand("SELECT * FROM ObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo", Conex)
                Comando.Parameters.AddWithValue("@NObjetivo", Codigo)
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Cabecera)
                End Using
            End Using
            ' With no header, the grouping keeps its default and the detail is all zeros; leaving
            ' here also skips CalcularTotales, which would only produce zeros anyway.
            If Cabecera.Rows.Count = 0 Then
                NObjetivoModificando = 0
                GenerarTablaDetalle()
                Exit Sub
            End If
            Dim Fila As DataRow = Cabecera.Rows(0)
            NObjetivoModificando = Codigo
            Nombre = ExtraeCampo(Fila("Nombre"), "")
            Año = ExtraeCampo(Fila("Año"), Now.Year)
            ' Grouping and representative are read before GenerarTablaDetalle, because the element
            ' query depends on both.
            TipoAgrupacion = ExtraeCampo(Fila("TipoAgrupacion"), TiposAgrupaciones.Representantes)
            NRepresentante = CStr(ExtraeCampo(Fila("NRepresentante"), ""))

            ' The stored amounts go onto the current list of elements, so new elements show with 0.
            GenerarTablaDetalle()
            Dim Detalle As New DataTable
            Using Comando As New SqlCommand("SELECT * FROM DetalleObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo", Conex)
                Comando.Parameters.AddWithValue("@NObjetivo", Codigo)
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Detalle)
                End Using
            End Using
            For Each Guardada As DataRow In Detalle.Rows
                ' A stored row with a NULL element becomes -1, which BuscarElemento never matches,
                ' so it is skipped. Stored elements no longer in the current list are dropped too,
                ' and the next Guardar deletes them for good.
                Dim Destino As DataRow = BuscarElemento(CInt(ExtraeCampo(Guardada("NElemento"), -1)))
                If Destino Is Nothing Then Continue For
                ' Only the amounts are copied; the stored percentages and totals are ignored and
                ' rebuilt from the amounts by CalcularTotales below.
                For Each Mes As String In Meses
                    Destino(Mes) = ExtraeCampo(Guardada(Mes), 0)
                Next
            Next
        End Using
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Linear search returning the first row with that number; -1 is refused so the totals row can
    ''' never be a target for loaded or copied amounts.
    ''' </summary>
    Private Function BuscarElemento(ByVal NElemento As Integer) As DataRow
        For Each Fila As dsAplicacion.DetalleObjetivosVentasRepresentantesRow In dtDetalle.Rows
            If Fila.NElemento = NElemento AndAlso NElemento <> -1 Then Return Fila
        Next
        Return Nothing
    End Function

    ''' <summary>Next target number: the highest stored plus one (1 for the first).</summary>
    Private Shared Function AsignarCodigo() As Integer
        Dim Tabla As New DataTable
        ConsultaSQL("SELECT MAX(NObjetivo) AS Maximo FROM ObjetivosVentasRepresentantes", Tabla, -1)
        If Tabla.Rows.Count = 0 Then Return 1
        ' An empty table still gives one row with a NULL maximum, which becomes 0 here and so
        ' number 1.
        Return CInt(ExtraeCampo(Tabla.Rows(0)("Maximo"), 0)) + 1
    End Function

    ''' <summary>Query that lists the elements of the grouping: number, reference and name.</summary>
    Private Function ConsultaElementos(ByVal Comando As SqlCommand) As String
        ' Every branch returns the same three columns (NElemento, Referencia, Nombre), which
        ' GenerarTablaDetalle reads by name. For customers and representatives the code is cast to
        ' int, so those codes must be numeric for the query to run.
        Select Case TipoAgrupacion
            Case TiposAgrupaciones.Familias
                Return "SELECT NFamilia AS NElemento, Referencia, Nombre FROM Familias ORDER BY Nombre"
            Case TiposAgrupaciones.Clientes
                ' The command is passed in so this branch can add its own parameter; a
                ' NRepresentante of Nothing is sent as an empty string, matching no customer.
                Comando.Parameters.AddWithValue("@NRepresentante", IIf(NRepresentante Is Nothing, "", NRepresentante))
                Return "SELECT CAST(NCliente AS int) AS NElemento, NCliente AS Referencia, Nombre FROM Clientes WHERE NRepresentante=@NRepresentante ORDER BY Nombre"
            Case TiposAgrupaciones.Marcas
                Return "SELECT NMarca AS NElemento, Referencia, Marca AS Nombre FROM Marcas ORDER BY Marca"
            Case TiposAgrupaciones.Categorias
                Return "SELECT NCategoria AS NElemento, Referencia, Nombre FROM Categorias ORDER BY Nombre"
            ' Representantes and any value outside the enum both fall here.
            Case Else
                Return "SELECT CAST(NRepresentante AS int) AS NElemento, NRepresentante AS Referencia, Nombre FROM Representantes ORDER BY Nombre"
        End Select
    End Function

    ''' <summary>Rebuilds the detail with one empty row per element of the grouping, and the totals row.</summary>
    Public Sub GenerarTablaDetalle()
        ' Clear also removes the totals row and every amount already entered, so callers that
        ' change the grouping lose the current figures.
        dtDetalle.Clear()
        Dim Elementos As New DataTable
        Try
            Using Conex As SqlConnection = New SqlConnection(CadenaConexion)
                Conex.Open()
                Using Comando As New SqlCommand("", Conex)
                    Comando.CommandText = ConsultaElementos(Comando)
                    Using Adaptador As New SqlDataAdapter(Comando)
                        Adaptador.Fill(Elementos)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On failure the message is shown and the loop below finds no elements, leaving the
            ' detail with only the totals row.
            MsgBox("No se han podido cargar los elementos del objetivo: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        For Each Elemento As DataRow In Elementos.Rows
            If IsDBNull(Elemento("NElemento")) Then Continue For
            AñadirFila(CInt(Elemento("NElemento")), CStr(ExtraeCampo(Elemento("Referencia"), "")), CStr(ExtraeCampo(Elemento("Nombre"), "")))
        Next
        ' The totals row is added last in every case, including after a failed load, which keeps
        ' FilaTotales pointing at it.
        AñadirFila(-1, "-1", "Total")
    End Sub

    ''' <summary>
    ''' All months, percentages and the total start at 0, so the sums in CalcularTotales start from
    ''' numbers and not from empty cells.
    ''' </summary>
    Private Sub AñadirFila(ByVal NElemento As Integer, ByVal Referencia As String, ByVal NombreElemento As String)
        Dim Fila As DataRow = dtDetalle.NewRow
        Fila("NElemento") = NElemento
        Fila("Referencia") = Referencia
        Fila("Nombre") = NombreElemento
        For Each Mes As String In Meses
            Fila(Mes) = 0D
            Fila(Mes & "Porc") = 0D
        Next
        Fila("Totales") = 0D
        dtDetalle.Rows.Add(Fila)
    End Sub

    ''' <summary>
    ''' Picks the totals row by position, not by NElemento, so it is only right while rows are added
    ''' through GenerarTablaDetalle.
    ''' </summary>
    Private ReadOnly Property FilaTotales() As DataRow
        Get
            If dtDetalle.Rows.Count = 0 Then Return Nothing
            Return dtDetalle.Rows(dtDetalle.Rows.Count - 1)
        End Get
    End Property

    ''' <summary>
    ''' Every numeric read of a cell in this class goes through here, in the calculations, in
    ''' Guardar and when printing.
    ''' </summary>
    Private Shared Function Valor(ByVal Fila As DataRow, ByVal Columna As String) As Decimal
        Return CDec(TextoNumerico(Fila(Columna), 0))
    End Function

    ''' <summary>
    ''' After the monthly amounts change: each row's total is the sum of its months and each month's
    ''' percentage its share of that total; the totals row adds up the rows.
    ''' </summary>
    Public Sub CalcularTotales()
        Dim Totales As DataRow = FilaTotales
        ' An empty detail has nothing to add up, so nothing changes.
        If Totales Is Nothing Then Exit Sub
        ' Month totals are reset first because the loop below adds each row onto them.
        For Each Mes As String In Meses
            Totales(Mes) = 0D
        Next
        ' Example: a row with Enero 100 and Febrero 300 gets Totales 400, EneroPorc 25 and
        ' FebreroPorc 75, and adds 100 and 300 to the totals row's months.
        For Each Fila As DataRow In dtDetalle.Rows
            If Fila Is Totales Then Continue For
            Dim Suma As Decimal = 0
            For Each Mes As String In Meses
                Suma += Valor(Fila, Mes)
                Totales(Mes) = Valor(Totales, Mes) + Valor(Fila, Mes)
            Next
            Fila("Totales") = Suma
            CalcularPorcentajes(Fila)
        Next
        ' The grand total is the sum of the month totals, so it equals the sum of all row totals.
        Dim SumaTotal As Decimal = 0
        For Each Mes As String In Meses
            SumaTotal += Valor(Totales, Mes)
        Next
        Totales("Totales") = SumaTotal
        CalcularPorcentajes(Totales)
    End Sub

    Private Sub CalcularPorcentajes(ByVal Fila As DataRow)
        Dim Total As Decimal = Valor(Fila, "Totales")
        For Each Mes As String In Meses
            ' IIf evaluates both branches before choosing, so the divisor needs its own guard
            ' against a zero total; a row whose total is 0 gets 0 in every month. Rounding to two
            ' decimals means the percentages may not add to exactly 100: three equal months give
            ' 33.33 each, 99.99 in all.
            Fila(Mes & "Porc") = IIf(Total = 0, 0D, Math.Round(Valor(Fila, Mes) * 100D / IIf(Total = 0, 1D, Total), 2))
        Next
    End Sub

    ''' <summary>
    ''' After a row's total or percentages change: each month's amount is that percentage of the
    ''' row's total; then the totals are worked out again.
    ''' </summary>
    Public Sub CalcularImportes()
        ' Reverse of CalcularTotales: the entered total and percentages drive the amounts.
        ' Example: Totales 400 with EneroPorc 25 gives Enero 100.
        Dim Totales As DataRow = FilaTotales
        For Each Fila As DataRow In dtDetalle.Rows
            If Fila Is Totales Then Continue For
            Dim Total As Decimal = Valor(Fila, "Totales")
            For Each Mes As String In Meses
                ' A row whose percentages are all 0 ends with every month at 0, and
                ' CalcularTotales then resets its total to 0 as well.
                Fila(Mes) = Math.Round(Total * Valor(Fila, Mes & "Porc") / 100D, 2)
            Next
        Next
        ' The percentages are recomputed from the rounded amounts, so they may shift slightly from
        ' what was entered.
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' Fills the monthly amounts from the order sales of year AñoVentas (VentasAño) or from the
    ''' amounts of another target (NObjetivoOrigen), element by element.
    ''' </summary>
    Public Sub CargarTablaDetalleObjetivos(ByVal VentasAño As Boolean, ByVal AñoVentas As Integer, ByVal NObjetivoOrigen As Integer)
        Dim Datos As New DataTable
        Using Conex As SqlConnection = New SqlConnection(CadenaConexion)
            Conex.Open()
            Using Comando As New SqlCommand("", Conex)
                ' Sales are summed per element and month for orders dated in AñoVentas, using the
                ' same element numbers as ConsultaElementos for each grouping.
                If VentasAño Then
                    Dim Elemento As String
                    Select Case TipoAgrupacion
                        Case TiposAgrupaciones.Familias : Elemento = "Articulos.NFamilia"
                        Case TiposAgrupaciones.Clientes : Elemento = "CAST(Pedidos.NCliente AS int)"
                        Case TiposAgrupaciones.Marcas : Elemento = "Articulos.NMarca"
                        Case TiposAgrupaciones.Categorias : Elemento = "Articulos.NCategoria"
                        Case Else : Elemento = "CAST(Pedidos.NRepresentante AS int)"
                    End Select
                    ' Elemento is always one of the fixed expressions above, and the year goes in
                    ' as a parameter. The LEFT OUTER JOIN keeps lines whose article is not found;
                    ' under article groupings their element is NULL and they are skipped further
                    ' down.
                    Comando.CommandText = "SELECT " & Elemento & " AS NElemento, MONTH(Pedidos.FechaPedido) AS Mes, SUM(ArticulosPedidos.Importe) AS Importe " &
                        "FROM ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido " &
                        "LEFT OUTER JOIN Articulos ON ArticulosPedidos.NArticulo=Articulos.NArticulo " &
                        "WHERE YEAR(Pedidos.FechaPedido)=@Año GROUP BY " & Elemento & ", MONTH(Pedidos.FechaPedido)"
                    Comando.Parameters.AddWithValue("@Año", AñoVentas)
                Else
                    ' Copying another target takes its twelve amounts per element; elements it
                    ' lacks stay at 0.
                    Comando.CommandText = "SELECT * FROM DetalleObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo"
                    Comando.Parameters.AddWithValue("@NObjetivo", NObjetivoOrigen)
                End If
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Datos)
                End Using
            End Using
        End Using

        ' Every month is zeroed first, so elements with no sales or no source row end at 0 instead
        ' of keeping earlier amounts.
        For Each Fila As DataRow In dtDetalle.Rows
            If Fila Is FilaTotales Then Continue For
            For Each Mes As String In Meses
                Fila(Mes) = 0D
            Next
        Next
        For Each Origen As DataRow In Datos.Rows
            If IsDBNull(Origen("NElemento")) Then Continue For
            Dim Destino As DataRow = BuscarElemento(CInt(Origen("NElemento")))
            ' Elements not in the current detail are dropped. For the Clientes grouping this
            ' limits the unfiltered sales to customers of NRepresentante.
            If Destino Is Nothing Then Continue For
            If VentasAño Then
                Dim Mes As Integer = CInt(ExtraeCampo(Origen("Mes"), 0))
                ' The amount is added rather than assigned, so several rows for the same element
                ' and month add up; months outside 1 to 12 are ignored.
                If Mes >= 1 AndAlso Mes <= 12 Then Destino(Meses(Mes - 1)) = Valor(Destino, Meses(Mes - 1)) + Valor(Origen, "Importe")
            Else
                For Each NombreMes As String In Meses
                    Destino(NombreMes) = Valor(Origen, NombreMes)
                Next
            End If
        Next
        CalcularTotales()
    End Sub

    ''' <summary>Stores the header and the detail (without the totals row) in one transaction.</summary>
    Public Function Guardar(ByRef MensajeError As String) As Boolean
        MensajeError = ""
        If Trim(Nombre) = "" Then
            MensajeError = "Debe indicar el nombre del objetivo."
            Return False
        End If
        Using Conex As SqlConnection = New SqlConnection(CadenaConexion)
            Conex.Open()
            Dim Transaccion As SqlTransaction = Conex.BeginTransaction()
            Try
                ' Detail rows are deleted before the header. For a loaded target the number it was
                ' loaded with is used; for a new one, any stored target already under NObjetivo is
                ' overwritten.
                For Each Borrar As String In New String() {"DELETE FROM DetalleObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo", "DELETE FROM ObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo"}
                    Using Comando As New SqlCommand(Borrar, Conex, Transaccion)
                        Comando.Parameters.AddWithValue("@NObjetivo", IIf(NObjetivoModificando > 0, NObjetivoModificando, NObjetivo))
                        Comando.ExecuteNonQuery()
                    End Using
                Next
                Using Comando As New SqlCommand("INSERT INTO ObjetivosVentasRepresentantes (NObjetivo,Nombre,Año,TipoAgrupacion,NRepresentante) VALUES (@NObjetivo,@Nombre,@Año,@TipoAgrupacion,@NRepresentante)", Conex, Transaccion)
                    Comando.Parameters.AddWithValue("@NObjetivo", NObjetivo)
                    Comando.Parameters.AddWithValue("@Nombre", Nombre)
                    Comando.Parameters.AddWithValue("@Año", Año)
                    Comando.Parameters.AddWithValue("@TipoAgrupacion", CInt(TipoAgrupacion))
                    ' NULL is also stored when NRepresentante is Nothing, whatever the grouping;
                    ' otherwise the value is kept even for groupings that do not use it.
                    Comando.Parameters.AddWithValue("@NRepresentante", IIf(TipoAgrupacion = TiposAgrupaciones.Representantes OrElse NRepresentante Is Nothing, DBNull.Value, NRepresentante))
                    Comando.ExecuteNonQuery()
                End Using
                ' Builds "Enero,...,Diciembre,EneroPorc,...,DiciembrePorc,Totales"; the parameter
                ' list below follows the same order, so both must change together.
                Dim Columnas As String = String.Join(",", Meses) & "," & String.Join(",", Meses.Select(Function(m) m & "Porc")) & ",Totales"
                Dim Parametros As String = String.Join(",", Meses.Select(Function(m) "@" & m)) & "," & String.Join(",", Meses.Select(Function(m) "@" & m & "Porc")) & ",@Totales"
                For Each Fila As DataRow In dtDetalle.Rows
                    ' The totals row (NElemento -1) is only computed and is never stored.
                    If CInt(Fila("NElemento")) = -1 Then Continue For
                    Using Comando As New SqlCommand("INSERT INTO DetalleObjetivosVentasRepresentantes (NObjetivo,NElemento," & Columnas & ") VALUES (@NObjetivo,@NElemento," & Parametros & ")", Conex, Transaccion)
                        Comando.Parameters.AddWithValue("@NObjetivo", NObjetivo)
                        Comando.Parameters.AddWithValue("@NElemento", CInt(Fila("NElemento")))
                        For Each Mes As String In Meses
                            Comando.Parameters.AddWithValue("@" & Mes, Valor(Fila, Mes))
                            Comando.Parameters.AddWithValue("@" & Mes & "Porc", Valor(Fila, Mes & "Porc"))
                        Next
                        Comando.Parameters.AddWithValue("@Totales", Valor(Fila, "Totales"))
                        Comando.ExecuteNonQuery()
                    End Using
                Next
                Transaccion.Commit()
                ' After commit the target counts as loaded under its new number, so the next save
                ' deletes under NObjetivo.
                NObjetivoModificando = NObjetivo
                Return True
            Catch ex As Exception
                ' Any failure undoes the deletes as well as the inserts, so the stored target is
                ' left as it was before the call.
                Transaccion.Rollback()
                MensajeError = "No se ha podido guardar el objetivo: " & ex.Message
                Return False
            End Try
        End Using
    End Function

    ''' <summary>Deletes a target and its detail.</summary>
    Public Shared Sub Eliminar(ByVal Codigo As Integer)
        Using Conex As SqlConnection = New SqlConnection(CadenaConexion)
            Conex.Open()
            ' Detail is deleted before the header, each statement on its own without a
            ' transaction.
            For Each Borrar As String In New String() {"DELETE FROM DetalleObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo", "DELETE FROM ObjetivosVentasRepresentantes WHERE NObjetivo=@NObjetivo"}
                Using Comando As New SqlCommand(Borrar, Conex)
                    Comando.Parameters.AddWithValue("@NObjetivo", Codigo)
                    Comando.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Prints a target: its header and one line per element with the twelve months and the total.</summary>
    Public Shared Sub Imprimir(ByVal Codigo As Integer)
        ' Loaded through the constructor, so the amounts are those stored, with totals and
        ' percentages recomputed; an unknown code prints an empty target.
        Dim Objetivo As New clsObjetivosVentasRepresentantes(Codigo)
        Dim Documento As New PrintDocument
        Documento.DefaultPageSettings.Landscape = True
        ' Captured by the handler, so it survives between PrintPage calls and each page resumes at
        ' the first row not yet printed.
        Dim Siguiente As Integer = 0
        AddHandler Documento.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                            Dim Letra As New Font("Arial", 7)
                                            Dim Negrita As New Font("Arial", 9, FontStyle.Bold)
                                            Dim y As Single = e.MarginBounds.Top
                                            ' Fifteen equal columns: the element name uses the
                                            ' first two, the months columns 2 to 13 and the total
                                            ' column 14.
                                            Dim Ancho As Single = e.MarginBounds.Width / 15
                                            e.Graphics.DrawString(NombreEmpresa & " - " & Objetivo.Nombre & " (" & Objetivo.Año & ")", Negrita, Brushes.Black, e.MarginBounds.Left, y)
                                            y += Negrita.GetHeight(e.Graphics) * 2
                                            e.Graphics.DrawString("Elemento", Letra, Brushes.Black, e.MarginBounds.Left, y)
                                            For m As Integer = 0 To 11
                                                e.Graphics.DrawString(Meses(m), Letra, Brushes.Black, e.MarginBounds.Left + Ancho * (m + 2), y)
                                            Next
                                            e.Graphics.DrawString("Total", Letra, Brushes.Black, e.MarginBounds.Left + Ancho * 14, y)
                                            y += Letra.GetHeight(e.Graphics) * 1.5F
                                            ' The totals row is last in dtDetalle, so it prints as
                                            ' the final line, named "Total".
                                            While Siguiente < Objetivo.dtDetalle.Rows.Count
                                                Dim Fila As DataRow = Objetivo.dtDetalle.Rows(Siguiente)
                                                e.Graphics.DrawString(CStr(Fila("Nombre")), Letra, Brushes.Black, e.MarginBounds.Left, y)
                                                For m As Integer = 0 To 11
                                                    e.Graphics.DrawString(Format(Valor(Fila, Meses(m)), "#,##0.00"), Letra, Brushes.Black, e.MarginBounds.Left + Ancho * (m + 2), y)
                                                Next
                                                e.Graphics.DrawString(Format(Valor(Fila, "Totales"), "#,##0.00"), Letra, Brushes.Black, e.MarginBounds.Left + Ancho * 14, y)
                                                y += Letra.GetHeight(e.Graphics)
                                                Siguiente += 1
                                                ' The check runs after a row is drawn, so the last
                                                ' row of a page may reach slightly past the bottom
                                                ' margin; a new page is asked for only when rows
                                                ' remain.
                                                If y > e.MarginBounds.Bottom Then
                                                    e.HasMorePages = Siguiente < Objetivo.dtDetalle.Rows.Count
                                                    Exit Sub
                                                End If
                                            End While
                                            e.HasMorePages = False
                                        End Sub
        Using Vista As New PrintPreviewDialog
            Vista.Document = Documento
            Vista.ShowDialog()
        End Using
    End Sub
End Class
