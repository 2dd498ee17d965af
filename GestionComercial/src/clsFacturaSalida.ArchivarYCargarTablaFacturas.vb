Imports System.Data.SqlClient

Partial Public Class clsFacturaSalida

 #Region "Funciones"
    Private Shared Function ParametrosFactura(ByVal NFactura As String) As SqlParameter()
        Return New SqlParameter() {New SqlParameter("@NFactura", If(CObj(NFactura), DBNull.Value))}
    End Function

    ''' <summary>
    ''' Issues seven separate statements for one invoice number. It deletes the invoice header, VAT,
    ''' detail, due-date and fee rows. Delivery notes and on-account payments are kept but unlinked
    ''' from the invoice.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NFactura As String)
        EjecutaSQL("DELETE FROM Facturas WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("DELETE FROM IVAFactura WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("DELETE FROM DetalleFactura WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("DELETE FROM VencimientosFacturas WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("UPDATE Albaranes SET NFactura = NULL WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("DELETE FROM TasasFactura WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        ' Unlike delivery notes, which get NULL, on-account payments are unlinked with an empty
        ' string, and their due-date number and cancelled flag are reset to '0'.
        EjecutaSQL("Update entregasaCuenta set nfactura='',nvencimiento='0',cancelado='0' where NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
    End Sub

    ''' <summary>
    ''' Sets Archivado='1' on the invoice and on every delivery note linked to it. Desarchivar below
    ''' reverses both with '0'.
    ''' </summary>
    Public Shared Sub Archivar(ByVal NFactura As String)
        EjecutaSQL("UPDATE Facturas SET Archivado='1' WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("UPDATE Albaranes SET Archivado='1' WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
    End Sub

    Public Shared Sub Desarchivar(ByVal NFactura As String)
        EjecutaSQL("UPDATE Facturas SET Archivado='0' WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
        EjecutaSQL("UPDATE Albaranes SET Archivado='0' WHERE NFactura=@NFactura", True, ParametrosFactura(NFactura), Nothing)
    End Sub

    ''' <summary>
    ''' Filtro is pasted after "WHERE 1=1", so it must be empty or begin with a connector such as "
    ''' AND ...". An empty filter returns every invoice, ordered by number.
    ''' </summary>
    Public Shared Function CargarTablaFacturas(ByVal Filtro As String) As DataTable
        Dim TablaFacturas As New DataTable
        ' TotalCobrado is the full Total when Cobrada is 'Sí'. Otherwise it is the sum of the due
        ' dates with Cobrado=1, or 0 when none exist. TotalPendiente is Total minus that amount. A
        ' NULL ComisionesLiquidadas shows as 'NO', and ImagenContabilizada is 24 only when
        ' Contabilizada is '1', else 25. ColorFila comes back NULL and is filled in the loop
        ' below.
        ConsultaSQL("SELECT Facturas.NFactura,Facturas.Cliente,CASE isNull(Facturas.ComisionesLiquidadas, 'False') WHEN 'False' THEN 'NO' WHEN 'True' THEN 'SI' END AS Liq, " & _
            "CAST(Facturas.BaseImponible AS DECIMAL(12, 2)) AS BaseImp, Facturas.DtoPPago, " & _
            "CASE ISNULL(Facturas.Contabilizada,'0') WHEN '1' THEN 'Sí' ELSE 'No' end as Contabilizada, " & _
            "Facturas.Fecha, CAST(Facturas.ImporteIVA + Facturas.ImporteRecargo AS DECIMAL(12, 2)) AS ImporteIVA, " & _
            "TiposIVA.Nombre AS TipoIVA, CAST(Facturas.Total AS DECIMAL(12, 2)) AS Total, Facturas.Cobrada, Representantes.Nombre AS Representante, " & _
            "CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE  ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) as TotalCobrado, " & _
            "CAST(Facturas.Total AS DECIMAL(12, 2)) - CAST(CASE Facturas.Cobrada WHEN 'Sí' THEN Facturas.Total ELSE ISNULL(Vencim.Total,0) END AS DECIMAL(12, 2)) AS TotalPendiente , null as ColorFila, " & _
            "CASE ISNULL(Facturas.Contabilizada,'0') WHEN '1' THEN 24 ELSE 25 end as ImagenContabilizada " & _
            "FROM Facturas " & _
            "LEFT OUTER JOIN Clientes ON Facturas.NCliente=Clientes.NCliente " & _
            "LEFT OUTER JOIN Representantes ON Facturas.NRepresentante=Representantes.NRepresentante " & _
            "LEFT OUTER JOIN Representantes AS Representantes_1 ON Clientes.NRepresentante2 = Representantes_1.NRepresentante LEFT OUTER JOIN " & _
            "TiposIVA ON Facturas.TipoIVA = TiposIVA.NIVA " & _
            "LEFT OUTER JOIN (SELECT VencimientosFacturas.NFactura,SUM(VencimientosFacturas.Total) as Total FROM VencimientosFacturas WHERE VencimientosFacturas.Cobrado=1 GROUP BY VencimientosFacturas.NFactura) AS Vencim ON Facturas.NFactura = Vencim.NFactura " & _
            "WHERE 1=1 " & Filtro & " ORDER BY Facturas.NFactura", TablaFacturas, -1)
        ' Absolute values let negative invoices follow the same rule. Total -100 with -100
        ' collected is green, 100 with 40 is yellow, and 100 with 0 is pink. A zero total with
        ' zero collected counts as green.
        For Each filaFactura As DataRow In TablaFacturas.Rows
            If Math.Abs(ExtraeCampo(filaFactura("TotalCobrado"), 0, "dd/MM/yy")) >= Math.Abs(ExtraeCampo(filaFactura("Total"), 0, "dd/MM/yy")) Then
                filaFactura("ColorFila") = Color.PaleGreen.ToArgb()
            Else
                If Math.Abs(ExtraeCampo(filaFactura("TotalCobrado"), 0, "dd/MM/yy")) > 0 Then
                    filaFactura("ColorFila") = Color.FromArgb(-80).ToArgb() 'Amarillo clarito
                Else
                    filaFactura("ColorFila") = Color.LightPink.ToArgb()
                End If
            End If
        Next
        Return TablaFacturas
    End Function

    Private Shared Function ObtenerTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As Double
        ' nlinea goes straight into the filter expression, so it must be a valid numeric literal.
        ' CurrentRows leaves deleted rows out of the view.
        Dim viewSegmentos As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)

        ' Adds up Precio over the line's rows and returns 0 when the line has no rows.
        Dim total As Double
        For Each filaSegmento As DataRow In viewSegmentos.ToTable.Rows
            total += filaSegmento("Precio")
        Next
        Return total

    End Function

    Private Shared Function ObtenerNombreTasasLinea(ByVal TablaTasas As dsAplicacion.TasasDocumentosDataTable, ByVal nlinea As String) As String
        Dim viewSegmentos As New DataView(TablaTasas, "NLinea=" & nlinea, "", DataViewRowState.CurrentRows)

        ' Joins the line's names with ", " and returns Nothing when the line has no rows. While
        ' the accumulated text is still empty, the next name replaces it without a separator.
        Dim Nombre As String
        For Each filaSegmento As DataRow In viewSegmentos.ToTable.Rows
            If String.IsNullOrEmpty(Nombre) Then
                Nombre = filaSegmento("Nombre")
            Else
                Nombre &= ", " & filaSegmento("Nombre")
            End If
        Next
        Return Nombre

    End Function
#End Region

End Class
