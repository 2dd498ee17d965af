' Builds a printable production-order grid and generates the next lot code for an order, and
' declares enums for consumption mode and order and process states. ImprimirTablaCruzada loads the
' order and fills a DataSetImp with company data, one header row, column headers (Tallas) and
' detail rows (DetallePedido). It then pads both tables with filler rows so the grid reaches a
' fixed column count, binds the data to one of two Crystal reports and shows it in a print dialog.
' ObtenerNuevoLote walks the ConfiguracionCodificacionLotesOrden rows twice. The first pass builds
' the prefix and reads the highest existing counter and letter, and the second appends the
' incremented counter and letter.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class clsOrdenProduccion

    ''' <summary>
    ''' MateriasPrimas picks the grid: False gives sizes as columns and articles as rows, True gives
    ''' units of measure as columns and raw-material quantities as rows. Control returns only after
    ''' the print dialog closes.
    ''' </summary>
    Public Shared Sub ImprimirTablaCruzada(ByVal NOrden As String, ByVal MateriasPrimas As Boolean)

        ' The constructor loads the header fields used below: client, order and finish dates,
        ' description and observations.
        Dim Orden As New clsOrdenProduccion(NOrden)

        Dim DatosImpresion As New DataSetImp
        Dim Trabajo As DataRow
        Dim DreT As New DataSet
        Dim DreDP As New DataSet
        Dim Talla As String
        Dim Color As String
        Dim i As Double
        Dim Valor As Double

        '===============================================
        'Numero de lineas que hay en el albaran
        '===============================================
        '                                    'CABECERA    
        Dim LineasCab As Integer
        Dim lineasGrupoTallasMedidas As Integer
        ' Target column counts: 20 for the size grid and 14 for the measures grid; filler rows are
        ' added until the distinct count reaches them.
        LineasCab = 20
        lineasGrupoTallasMedidas = 14
        '=======================================
        '         CARGAR DATOS DE LA EMPRESA 
        '=======================================
        Call CargarDatosEmpresa(DatosImpresion, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ConsultaSQL("SELECT Clientes.Telefono,Clientes.CodContable  FROM Ordenes LEFT OUTER JOIN Clientes ON Ordenes.NCliente=Clientes.NCliente  WHERE Ordenes.NOrden='" & Replace(NOrden, "'", "''") & "'", DreT)

        ' The invoice table is reused as the report header: one row carrying the order number,
        ' client, dates, observations, description and the title "ORDEN DE PRODUCCION", with every
        ' other column blank or zero.
        DatosImpresion.Factura.AddFacturaRow(NOrden, Orden.NCliente, Orden.Cliente, "", "",
                                     "", "", "", "", Orden.FechaOrden, 0, "", 0, 0, "", "",
                                     "", "", "", "", "", Orden.Observaciones, 0, 0, "", "",
                                     0, 0, "", "", Orden.Descripcion, "ORDEN DE PRODUCCION", "", "", "", "€", Orden.FechaFinalizacion, "",
                                     "", Orden.FechaFinalizacion, "", "", "", "", "", "", "", "", "")

        'Si cargamos las tallas y los colores
        If Not MateriasPrimas Then

            ' The outer join keeps articles with no size group, which come back as a null group
            ' and are handled by the "is null" branch below.
            ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from detalleArticulosorden left outer JOIN Articulos ON detalleArticulosorden.NArticulo = Articulos.NArticulo Where NOrden='" & Replace(NOrden, "'", "''") & "' order by Articulos.Ngrupotallas", DreT)

            For Each Trabajo In DreT.Tables(0).Rows
                ' When the group reads as "", the filter becomes "is null" so sizes without a
                ' group are found; rows come sorted by Orden so columns follow the defined size
                ' order.
                ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(Trabajo.Item("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(Trabajo.Item("NGrupoTallas"), "", "dd/MM/yy"), "'", "''") & "'") & " order by Orden", DreDP)
                If DreDP.Tables(0).Rows.Count > 0 Then
                    For Each TrabajoDreDP As DataRow In DreDP.Tables(0).Rows
                        ' The sentinel "NINGUNA" is shown as a blank size.
                        Talla = IIf(ExtraeCampo(TrabajoDreDP.Item("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(TrabajoDreDP.Item("Talla"), "", "dd/MM/yy"))
                        ' Each header keeps its group and Orden so the report can order columns
                        ' within each group.
                        DatosImpresion.Tallas.AddTallasRow(Talla, ExtraeCampo(Trabajo.Item("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(TrabajoDreDP.Item("Orden"), "", "dd/MM/yy"), NOrden)
                    Next TrabajoDreDP
                Else
                    ' Si no tiene tallas relacionadas ponemos un campo vacio de talla
                    DatosImpresion.Tallas.AddTallasRow("", "", 0, NOrden)
                End If
            Next
            ' Sorting by size group and then article keeps rows of one group together, in the same
            ' group order as the headers.
            ConsultaSQL("SELECT detalleArticulosorden.*, Articulos.NGrupoTallas AS NGrupoT,Articulos.Nombre AS Articulo FROM  detalleArticulosorden left outer JOIN Articulos ON detalleArticulosorden.NArticulo = Articulos.NArticulo Where norden='" & Replace(NOrden, "'", "''") & "' Order By Articulos.NGrupoTallas,detalleArticulosorden.NArticulo", DreT)
            For Each Trabajo In DreT.Tables(0).Rows

                ' The sentinels "NINGUNA" and "NINGUNO" become blanks so they print as empty
                ' cells.
                Talla = IIf(ExtraeCampo(Trabajo.Item("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(Trabajo.Item("Talla"), "", "dd/MM/yy"))
                Color = IIf(ExtraeCampo(Trabajo.Item("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(Trabajo.Item("Color"), "", "dd/MM/yy"))
                ' NGrupoT links the row to its group's headers; a null quantity reads as 0.
                DatosImpresion.DetallePedido.AddDetallePedidoRow(ExtraeCampo(Trabajo.Item("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(Trabajo.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Trabajo.Item("Articulo"), "", "dd/MM/yy"), Color, Talla,
                                    ExtraeCampo(Trabajo.Item("Cantidad"), 0, "dd/MM/yy"), 0, 0, ExtraeCampo(Trabajo.Item("NGrupoT"), "", "dd/MM/yy"), Valor, "")

            Next

            ' Counts distinct Talla values among the detail rows, not the headers added above; for
            ' example, sizes S, M and L give i = 3, so 17 filler pairs are added for i = 3 to 19.
            Dim VistaSinRepes As DataView = New DataView(DreT.Tables(0))
            Dim TablaSinRepes As DataTable = VistaSinRepes.ToTable(True, "Talla")
            i = TablaSinRepes.Rows.Count

            '============================================================
            'Añadimos las lineas vacías a manija
            '============================================================

            Do While i < LineasCab
                ' Each filler key is padded to a different width, so no two filler keys are equal,
                ' and its sort value 1000 + i, such as 1003, is above any real Orden below 1000.
                DatosImpresion.Tallas.AddTallasRow("".PadRight(i), "---".PadRight(i), 1000 + i, NOrden)
                ' A matching empty detail row with the same padded size and group keys gives the
                ' filler column a cell with quantity 0.
                DatosImpresion.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(i), 0, 0, 0, "---".PadRight(i), 0, "")

                i = i + 1
            Loop
        Else
            ' Measures mode always shows these four unit columns, in group "00" with orders 1 to
            ' 4.
            DatosImpresion.Tallas.AddTallasRow("m", "00", 1, NOrden)
            DatosImpresion.Tallas.AddTallasRow("m2", "00", 2, NOrden)
            DatosImpresion.Tallas.AddTallasRow("Kg", "00", 3, NOrden)
            DatosImpresion.Tallas.AddTallasRow("Ud", "00", 4, NOrden)
            'materias primas
            ConsultaSQL("SELECT DetalleArticulosOrden.NOrden, DetalleArticulosOrden.Indice, DetalleArticulosOrden.NArticulo, DetalleArticulosOrden.Articulo,  DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, ComposicionArticulos.Medida, DetalleArticulosOrden.NPlantilla, MateriasPrimas.Nombre as Materia, " & _
                        " ComposicionArticulos.ColorMP, (DetalleArticulosOrden.Cantidad*ComposicionArticulos.Cantidad*CantidadMedida) as cantidad, MateriasPrimas.NGrupoColores, MateriasPrimas.Referencia,ComposicionArticulos.NMateriaPrima " & _
                        " FROM DetalleArticulosOrden LEFT OUTER JOIN " & _
                        " ComposicionArticulos ON DetalleArticulosOrden.NArticulo = ComposicionArticulos.NArticulo AND " & _
                        " DetalleArticulosOrden.Color = ComposicionArticulos.Color AND DetalleArticulosOrden.Talla = ComposicionArticulos.Talla " & _
                        " LEFT OUTER JOIN MateriasPrimas ON ComposicionArticulos.NMateriaPrima = MateriasPrimas.NMateriaPrima " & _
                        " WHERE (DetalleArticulosOrden.NOrden = '" & Replace(NOrden, "'", "''") & "') " & _
                        " ORDER BY DetalleArticulosOrden.NArticulo", DreT)

            For Each Trabajo In DreT.Tables(0).Rows

                ' Medida becomes the column key; here the blank sentinel is "NINGUNO", not the
                ' "NINGUNA" used for sizes.
                Talla = IIf(ExtraeCampo(Trabajo.Item("Medida"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(Trabajo.Item("Medida"), "", "dd/MM/yy"))
                Color = IIf(ExtraeCampo(Trabajo.Item("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(Trabajo.Item("Color"), "", "dd/MM/yy"))
                ' Group "00" matches the four fixed unit headers.
                DatosImpresion.DetallePedido.AddDetallePedidoRow(ExtraeCampo(Trabajo.Item("NMateriaPrima"), "", "dd/MM/yy"), ExtraeCampo(Trabajo.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(Trabajo.Item("Materia"), "", "dd/MM/yy"), Color, Talla,
                                    ExtraeCampo(Trabajo.Item("Cantidad"), 0, "dd/MM/yy"), 0, 0, "00", Valor, "")
            Next

            Dim VistaSinRepes As DataView = New DataView(DreT.Tables(0))
            Dim TablaSinRepes As DataTable = VistaSinRepes.ToTable(True, "Medida")
            ' For example, if only m and Kg are used, i = 2 and 12 filler pairs are added for i =
            ' 2 to 13.
            i = TablaSinRepes.Rows.Count
            '============================================================
            'Añadimos las lineas vacías a manija
            '============================================================
            Do While i < lineasGrupoTallasMedidas
                DatosImpresion.Tallas.AddTallasRow("".PadRight(i), "---".PadRight(i), 1000 + i, NOrden)
                DatosImpresion.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(i), 0, 0, 0, "---".PadRight(i), 0, "")
                i = i + 1
            Loop
        End If

        ' This instance is replaced right away by one of the two typed reports.
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportClass = New CrystalDecisions.CrystalReports.Engine.ReportClass

        If Not MateriasPrimas Then
            Report = New CuadranteOrdenProduccion
        Else
            Report = New CuadranteOrdenesMateriasPrimas
        End If

        Report.SetDataSource(DatosImpresion)

        Dim Impresion As dlgImprimir = New dlgImprimir
        Impresion.Impresora.ReportSource = Report
        ' The viewer is refreshed before the modal ShowDialog; once it returns, the dialog and
        ' report are closed and disposed, so neither can be reused.
        Impresion.Impresora.Refresh()
        Impresion.ShowDialog()
        Impresion.Dispose()
        Report.Close()
        Report.Dispose()

    End Sub

    ''' <summary>
    ''' Campo codes: 0 takes the two characters after the first of NOrden ("20" is prefixed when
    ''' Longitud is 4), 1 the whole NOrden, 2 its first character, 3 the rest formatted to Longitud
    ''' digits, 4 the counter and 5 the letter.
    ''' </summary>
    Public Shared Function ObtenerNuevoLote(ByVal NOrden As String) As String
        Dim NLote As String
        Dim Num As String
        Dim Letra As String
        Dim LongNum As Integer
        Dim TablaNumeracion As New DataTable
        Dim TablaBusqueda As New DataTable
        Dim Trabajo As DataRow

        'Obtenemos la numeración de lotes
        ConsultaSQL("SELECT * FROM ConfiguracionCodificacionLotesOrden ORDER BY Indice", TablaNumeracion, -1)

        For Each Trabajo In TablaNumeracion.Rows
            ' Parts 0 to 3 are appended right away, while parts 4 and 5 only read existing maxima,
            ' so the counter and letter always end up after every prefix part.
            Select Case ExtraeCampo(Trabajo.Item("Campo"), "", "dd/MM/yy")
                Case 0
                    If CStr(ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy")) = "2" Then
                        NLote = NLote & Mid(NOrden, 2, 2)

                    ElseIf CStr(ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy")) = "4" Then
                        NLote = NLote & "20" & Mid(NOrden, 2, 2)
                    End If

                Case 1
                    NLote = NLote & NOrden

                Case 2
                    NLote = NLote & Mid(NOrden, 1, 1)

                Case 3
                    NLote = NLote & Format(Mid(NOrden, 2), "0".PadLeft(ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy"), "0"))

                Case 4
                    ' Saved for the all-nines rollover check after the loop.
                    LongNum = ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy")
                    ' Letra is only set here if a letter part came earlier in Indice order.
                    ConsultaSQL("SELECT MAX(NLote) as max FROM DetalleArticulosOrden WHERE NLote LIKE '" & Replace(NLote & Letra, "'", "''") & "%'", TablaBusqueda, -1)

                    ' MAX over no matches still returns one row with a null value, which reads as
                    ' "" and falls to Num = 1 when the prefix is not empty.
                    If TablaBusqueda.Rows.Count > 0 Then
                        If Len(ExtraeCampo(TablaBusqueda.Rows(0).Item("max"), "", "dd/MM/yy")) >= Len(NLote) Then
                            ' The counter is the Longitud characters right after prefix plus
                            ' letter; for example, prefix "2405", letter "B", max "2405B041" and
                            ' Longitud 3 give "041".
                            Num = Mid(ExtraeCampo(TablaBusqueda.Rows(0).Item("max"), "", "dd/MM/yy"), Len(NLote + Letra) + 1, ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy"))
                        Else
                            Num = 1
                        End If
                    Else
                        Num = 1
                    End If


                Case 5
                    ' If the counter part comes later in Indice order, Num is still empty here and
                    ' the search uses the prefix alone.
                    ConsultaSQL("SELECT MAX(NLote) as max FROM DetalleArticulosOrden WHERE NLote LIKE '" & Replace(NLote & Num, "'", "''") & "%'", TablaBusqueda, -1)
                    If TablaBusqueda.Rows.Count > 0 Then
                        If Len(ExtraeCampo(TablaBusqueda.Rows(0).Item("max"), "", "dd/MM/yy")) >= Len(NLote) Then
                            ' The letter is the single character right after prefix plus counter.
                            Letra = Mid(ExtraeCampo(TablaBusqueda.Rows(0).Item("max"), "", "dd/MM/yy"), Len(NLote + Num) + 1, 1)
                        Else
                            Letra = "A"
                        End If
                    Else
                        Letra = "A"
                    End If

            End Select
        Next

        ' The all-nines width comes from the counter row's Longitud. For example, with Longitud 3,
        ' "999" moves the letter from A to B and resets the counter to 1. Otherwise "041" becomes 42.
        If Num = "9".PadLeft(LongNum, "9") Then
            ' The letter moves to the next character code, so "A" becomes "B".
            Letra = Chr(Asc(Letra) + 1)
            Num = 1
        Else
            Num = CInt(Num) + 1
        End If
        ' The second pass appends only the counter and letter, keeping their relative Indice
        ' order.
        For Each Trabajo In TablaNumeracion.Rows
            Select Case ExtraeCampo(Trabajo.Item("Campo"), "", "dd/MM/yy")

                Case 4
                    ' The increment dropped leading zeros, so padding restores them; for example,
                    ' "42" with Longitud 3 becomes "042".
                    NLote = NLote & Num.PadLeft(ExtraeCampo(Trabajo.Item("Longitud"), "", "dd/MM/yy"), "0")

                Case 5
                    NLote = NLote & Letra

            End Select
        Next


        Return NLote

    End Function

    Public Enum ConsumosMateriaPrima As Integer
        Agrupado = 1
        PorLinea = 2
    End Enum

    ''' <summary>
    ''' COMENZADO shares value 1 with FABRICANDO, so both names compare equal and turning 1 back
    ''' into text may give either name.
    ''' </summary>
    Public Enum EstadosOrden As Integer
        PENDIENTE = 0
        FABRICANDO = 1
        FINALIZADA = 2
        ARCHIVADA = 3
        ' Started: the production terminal's name for an order being made.
        COMENZADO = FABRICANDO
    End Enum

    ''' <summary>
    ''' COMENZADO shares value 1 with ABIERTO, so both names compare equal.
    ''' </summary>
    Public Enum EstadosProceso As Integer
        PENDIENTE = 0
        ABIERTO = 1
        FINALIZADO = 2
        ' Started: the production terminal's name for an open process.
        COMENZADO = ABIERTO
    End Enum

End Class
