' Prints a supplier-invoice remittance by querying the due dates that share a remittance number,
' reshaping them into the Remesa table of a DataSetImp, and showing a PagareNorma68 report in a
' modal dlgImprimir. The form also recolours its grid after each sort and drops its control box on
' every resize.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    Private Sub ImprimirRemesa(ByVal NRemesa As String)
        Dim DSi As New DataSetImp
        Dim Ds As New DataSet
        Dim vFila As DataRow
        ' Single quotes in NRemesa are doubled so the value stays inside the SQL literal, and the
        ' LEFT joins keep due dates whose supplier or entity row is missing.
        ConsultaSQL(" SELECT FacturasEntrada.NFactura, VencimientosFacturasEntrada.NEntidad, Entidades.Entidad + ' ' + Entidades.Oficina + ' ' + Entidades.DC + ' ' + Entidades.Cuenta AS CuentaEntidad, Proveedores.NProveedor, " & _
            " Proveedores.Nombre AS Proveedor, " & _
            " Entidades.Nombre AS Entidad, " & _
            " VencimientosFacturasEntrada.Total, " & _
            "VencimientosFacturasEntrada.Fecha, " & _
            "VencimientosFacturasEntrada.Numero as NVencimiento" & _
            " FROM FacturasEntrada INNER JOIN VencimientosFacturasEntrada " & _
            "ON FacturasEntrada.NFactura = VencimientosFacturasEntrada.NFactura " & _
            " LEFT OUTER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor" & _
            " LEFT OUTER JOIN Entidades ON VencimientosFacturasEntrada.NEntidad = Entidades.Codigo" & _
            " WHERE NRemesa='" & Replace(NRemesa, "'", "''") & "'", Ds)

        For Each vFila In Ds.Tables(0).Rows
            ' Each report row joins several fields into one text value, so invoice 120 with due
            ' number 2 becomes 120-2.
            DSi.Remesa.AddRemesaRow(NRemesa, ExtraeCampo(vFila("NEntidad"), "", "dd/MM/yy") + "  " + ExtraeCampo(vFila("Entidad"), "", "dd/MM/yy") & "-" & ExtraeCampo(vFila("CuentaEntidad"), "", "dd/MM/yy"), ExtraeCampo(vFila("NProveedor"), "", "dd/MM/yy") & " " & ExtraeCampo(vFila("Proveedor"), "", "dd/MM/yy"), ExtraeCampo(vFila("NFactura"), "", "dd/MM/yy") & "-" & ExtraeCampo(vFila("NVencimiento"), "", "dd/MM/yy"), CDate(ExtraeCampo(vFila("Fecha"), "", "dd/MM/yy")), ExtraeCampo(vFila("Total"), 0, "dd/MM/yy"), "")
        Next vFila
        Dim Fi As New dlgImprimir
        Fi.Owner = Me
        Dim reportDocument As New PagareNorma68
        reportDocument.SetDataSource(DSi)
        Fi.Impresora.ReportSource = reportDocument
        Fi.Impresora.Refresh()
        Fi.ShowDialog()
        ' Cleanup runs only after ShowDialog returns, because the viewer uses the report until the
        ' user closes the dialog.
        Fi.Dispose()
        reportDocument.Close()
        reportDocument.Dispose()

    End Sub

    Private Sub dgVencimientos_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgVencimientos.Sorted
        ' Colouring is reapplied after every sort of the grid.
        ColorearTabla()
    End Sub

    Private Sub dlgVencimientosFacturasProveedor_Resize(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles Me.Resize

        ControlBox = False

    End Sub


End Class
