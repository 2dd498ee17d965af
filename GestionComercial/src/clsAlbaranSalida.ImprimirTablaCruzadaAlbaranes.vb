' Prints, previews or sends to a printer a size-by-colour crosstab report for a set of delivery
' notes, and also provides two lookups over delivery-note lines and headers plus stock-location
' and payment types. ImprimirTablaCruzada builds a DataSetImp in a fixed order: company data
' first, then the size columns per size group, then the note lines, then filler columns when a
' summary is requested. It then binds that dataset to one of three reports before any output path
' runs.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class clsAlbaranSalida

  
    ''' <summary>
    ''' Each report row is keyed by size group, so the size rows must exist for every group that
    ''' appears in the lines or the crosstab loses columns.
    ''' </summary>
    Public Shared Sub ImprimirTablaCruzada(ByVal ArrayAlbaranes As ArrayList, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As Printing.PrinterSettings = Nothing, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As CrystalDecisions.Shared.ExportFormatType = ExportFormatType.PortableDocFormat, Optional ByVal Resumen As Boolean = False, Optional ByVal SinValorar As Boolean = False)
        Dim strSql As String
        Dim oDs As New DataSetImp
        Dim oDsAux As New DataSet
        Dim oDsTallas As New DataSet
        'Si el detalle de tallas supera lo marcado, se considera que hay tallas adicionales
        'Cuidado TotalesHorizontales no puede tener mas de 30 talas, ya que es donde se mete
        Dim TotaleshorizontalesTallas As Integer = 20
        Dim Concepto As String = "Albaranes: "

        For Each ID As String In ArrayAlbaranes
            ' Builds a chain such as " or NAlbaran='A1'  or NAlbaran='A2' " and doubles any quotes
            ' in each number.
            strSql = strSql & " or NAlbaran='" & Replace(ID, "'", "''") & "' "
            Concepto = Concepto & ID & ","
        Next
        ' Drops the leading " or" so the chain can follow "Where"; the list must hold at least one
        ' number, because an empty chain gives Mid a negative length.
        strSql = Mid(strSql, 4, Len(strSql) - 1)
        ' Removes the trailing comma, so "A1" and "A2" give "Albaranes: A1,A2", which is stored on
        ' every size row.
        Concepto = Mid(Concepto, 1, Len(Concepto) - 1)

        'Cargamos los parametros de la empresa
        Call CargarDatosEmpresa(oDs, False, Nothing, 2500, 420)

        ' Finds each distinct size group used by the lines, including a null group for lines
        ' without an article.
        ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from DetalleAlbaran left outer JOIN  Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo Where " & strSql & " order by Articulos.Ngrupotallas", oDsAux)
        For Each rw As DataRow In oDsAux.Tables(0).Rows

            'comprobamos el numero maximo de Tallas
            ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(rw("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(ExtraeCampo(rw("NGrupoTallas"), "", "dd/MM/yy"), "'", "''") & "'") & " order by Orden", oDsTallas)
            If oDsTallas.Tables(0).Rows.Count > 0 Then
                For Each rw2 As DataRow In oDsTallas.Tables(0).Rows
                    ' The placeholder size "NINGUNA" is shown as a blank column header.
                    Dim txtTalla As String = IIf(ExtraeCampo(rw2("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(rw2("Talla"), "", "dd/MM/yy"))
                    oDs.Tallas.AddTallasRow(txtTalla, ExtraeCampo(rw("NGrupoTallas"), "", "dd/MM/yy"), ExtraeCampo(rw2("Orden"), "", "dd/MM/yy"), Concepto)
                Next
            Else
                ' A group with no sizes still gets one blank size row with order 0, so its lines
                ' have a column to fall into.
                oDs.Tallas.AddTallasRow("", "", 0, Concepto)
            End If


        Next

        'Cargamos las lineas de los albaranes
        ConsultaSQL("SELECT DetalleAlbaran.*, Articulos.NGrupoTallas AS NGrupoT,isnull(Articulos.Nombre,Concepto) AS Articulo FROM  DetalleAlbaran left outer JOIN  Articulos ON DetalleAlbaran.NArticulo = Articulos.NArticulo Where " & strSql & " Order By Articulos.NGrupoTallas,DetalleAlbaran.NArticulo,DetalleAlbaran.NConcepto", oDsAux)
        For Each rw As DataRow In oDsAux.Tables(0).Rows
            Dim Talla As String = IIf(ExtraeCampo(rw("Talla"), "", "dd/MM/yy") = "NINGUNA", "", ExtraeCampo(rw("Talla"), "", "dd/MM/yy"))
            Dim Color As String = IIf(ExtraeCampo(rw("Color"), "", "dd/MM/yy") = "NINGUNO", "", ExtraeCampo(rw("Color"), "", "dd/MM/yy"))
            Dim Cantidad As String = ExtraeCampo(rw("Cantidad"), 0, "dd/MM/yy")
            ' The two discounts are added, not compounded: Precio 10, Dto 5 and Dto2 10 give 10 -
            ' 10*15/100 = 8.5.
            Dim PUnitarioConDto As Double = ExtraeCampo(rw("Precio"), 0, "dd/MM/yy") - (ExtraeCampo(rw("Precio"), 0, "dd/MM/yy") * (ExtraeCampo(rw("Dto"), 0, "dd/MM/yy") + ExtraeCampo(rw("Dto2"), 0, "dd/MM/yy")) / 100)

            oDs.DetallePedido.AddDetallePedidoRow(ExtraeCampo(rw("NArticulo"), "", "dd/MM/yy"), ExtraeCampo(rw("Referencia"), "", "dd/MM/yy"), ExtraeCampo(rw("Articulo"), "", "dd/MM/yy"), Color, Talla, Cantidad, ExtraeCampo(rw("Precio"), 0, "dd/MM/yy"), ExtraeCampo(rw("Importe"), 0, "dd/MM/yy"), ExtraeCampo(rw("NGrupoT"), "", "dd/MM/yy"), PUnitarioConDto, "")

        Next

        ' The summary layout expects TotaleshorizontalesTallas size columns, so a shorter list is
        ' padded with filler columns.
        If Resumen Then
            'Si se ha solicitado un resumen, vamos a rellenar hasta completar TotaleshorizontalesTallas con datos en blanco
            Dim esValorada As New DataView(oDsAux.Tables(0))
            Dim oLineasTalla As DataTable
            ' Counts the distinct sizes across all lines, ignoring group.
            oLineasTalla = esValorada.ToTable(True, {"Talla"})
            Dim PosArray As Double

            PosArray = oLineasTalla.Rows.Count
            While PosArray < TotaleshorizontalesTallas
                ' Each filler size is a string of PosArray spaces, which keeps every filler
                ' distinct. Order 1000+PosArray sorts it after the real sizes. With 17 real sizes,
                ' rows of 17, 18 and 19 spaces are added, with orders 1017 to 1019.
                oDs.Tallas.AddTallasRow("".PadRight(PosArray), "---".PadRight(PosArray), 1000 + PosArray, Concepto)
                ' A zero-quantity line under the same filler size and group makes the empty column
                ' appear in the crosstab.
                oDs.DetallePedido.AddDetallePedidoRow("", "", "", "", "".PadRight(PosArray), 0, 0, 0, "---".PadRight(PosArray), 0, "")
                PosArray = PosArray + 1
            End While
        End If


        Dim oDetallePedido1 As New CrystalDecisions.CrystalReports.Engine.ReportClass
        'Cargamos el oDs en el report
        If Resumen Then
            ' SinValorar only matters in summary mode and selects the report without prices.
            If Not SinValorar Then
                oDetallePedido1 = New AlbaranTablaCruzadaResumenVarios
                oDetallePedido1.SetDataSource(oDs)
            Else
                oDetallePedido1 = New AlbaranTablaCruzadaResumenVariosSinValorar
                oDetallePedido1.SetDataSource(oDs)
            End If
        Else
            oDetallePedido1 = New AlbaranTablaCruzada
            oDetallePedido1.SetDataSource(oDs)
        End If

        ' The paths are tried in this order: preview, then the printer dialog, then the given
        ' settings, then the direct print.
        If Previsualizar Then
            Dim oDialogo3 As New dlgImprimir
            oDialogo3.Impresora.ReportSource = oDetallePedido1
            oDialogo3.Impresora.Refresh()
            oDialogo3.ShowDialog()
        Else

            If SolicitarImpresora Then
                Dim PrintDialog1 As New PrintDialog()
                PrintDialog1.PrinterSettings = New Printing.PrinterSettings
                ' Cancelling the dialog prints nothing.
                If PrintDialog1.ShowDialog = DialogResult.OK Then
                    oDetallePedido1.PrintOptions.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                    oDetallePedido1.PrintToPrinter(PrintDialog1.PrinterSettings.Copies, PrintDialog1.PrinterSettings.Collate, PrintDialog1.PrinterSettings.FromPage, PrintDialog1.PrinterSettings.ToPage)
                End If
            Else
                oDetallePedido1.SetDataSource(oDs)
                If ParametrosImpresion IsNot Nothing Then
                    oDetallePedido1.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                    oDetallePedido1.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                Else
                    'Caso de Impresion Directa
                    oDetallePedido1.PrintToPrinter(1, False, 0, 0)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sums the quantity already delivered on one note for an exact article, size, colour and lot
    ''' combination.
    ''' </summary>
    Public Shared Function ObtenerCantidadAlbaranada(ByVal NAlbaran As String, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal NLote As String) As Double
        Dim oDt As New DataTable
        Dim res As Double

        ConsultaSQL("SELECT SUM(Cantidad) AS Cantidad FROM DetalleAlbaran WHERE NAlbaran='" & Replace(NAlbaran, "'", "''") & "' AND NArticulo='" & NArticulo & "' AND Talla='" & Replace(Talla, "'", "''") & "' AND Color='" & Replace(Color, "'", "''") & "' AND NLote='" & Replace(NLote, "'", "''") & "'", oDt, -1)
        If oDt.Rows.Count > 0 Then
            ' SUM returns a single row even when nothing matches, with a null value, and 0 is
            ' passed as the fallback for that case.
            res = ExtraeCampo(oDt.Rows(0)("Cantidad"), 0, "dd/MM/yy")
        Else
        End If
        ' res stays 0 if no row comes back.
        Return res
    End Function

    ''' <summary>
    ''' Returns the delivery notes that are not yet invoiced, for customers on the given billing
    ''' frequency, within a date range and series.
    ''' </summary>
    Public Shared Function ObtenerAlbaranesPorCliente(ByVal TipoCliente As clsCliente.TipoFacturacionCliente, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Serie As String) As dsAplicacion.Albaranes2DataTable

        Dim oRes As New dsAplicacion.Albaranes2DataTable
        Dim oDt As New DataTable
        Dim Where As String

        Select Case TipoCliente
            Case clsCliente.TipoFacturacionCliente.Quincenal
                Where = "Where Clientes.Quincenal=1"
            Case clsCliente.TipoFacturacionCliente.Mensual
                Where = "Where Clientes.Mensual=1"
            ' Any type other than fortnightly or monthly is treated as weekly.
            Case Else
                Where = "Where Clientes.Semanal=1"
        End Select

        ' Notes whose customer is missing get null frequency flags from the outer join and fail
        ' the Where. A null or empty invoice number counts as uninvoiced. The dates are inclusive
        ' at both ends, and Serie is matched as a prefix of the note number.
        ConsultaSQL("SELECT Albaranes.NAlbaran, Albaranes.NCliente, Albaranes.NRepresentante FROM Clientes RIGHT OUTER JOIN  Albaranes ON Clientes.NCliente = Albaranes.NCliente " & Where & " and isnull(albaranes.nfactura,'')=''  AND (Albaranes.Fecha BETWEEN '" & SqlFecha(FechaDesde, False) & "' AND '" & SqlFecha(FechaHasta, False) & "') AND Albaranes.NAlbaran LIKE '" & Replace(Serie, "'", "''") & "%' ", oDt, -1)
        For Each rw As DataRow In oDt.Rows
            ' The representative is passed through TextoNumerico with "0" before it is stored.
            oRes.AddAlbaranes2Row(rw.Item("Nalbaran"), rw.Item("NCliente"), TextoNumerico(ExtraeCampo(rw.Item("NRepresentante"), "", "dd/MM/yy"), "0", -1, False))
        Next

        Return oRes

    End Function

    ''' <summary>
    ''' Describes one stock position: the article variant (size, colour, lot, measure), the
    ''' warehouse, and an aisle, row and height slot, with its quantity and a block flag.
    ''' </summary>
    Public Structure strUbicacionStock
        Public NArticulo As String
        Public Talla As String
        Public Color As String
        Public NLote As String
        Public NMedida As String
        Public CantidadMedida As Decimal
        Public NAlmacen As String
        Public NomAlmacen As String
        Public Pasillo As Integer
        Public Hilera As Integer
        Public Altura As Integer
        Public Cantidad As Decimal
        Public Bloqueo As Boolean
    End Structure

    ''' <summary>
    ''' Tells cash payment apart from payment by a payment method.
    ''' </summary>
    Enum TiposFormasPago
        Contado
        FormaPago
    End Enum
    ''' <summary>
    ''' Lists the instruments a due payment can be settled with.
    ''' </summary>
    Enum ClasesVencimientos
        Talon
        Pagare
        Remesa
        Contado
        Transferencia
        RemesaExportacion
    End Enum
End Class
