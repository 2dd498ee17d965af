' Validates rows of the dgConceptos grid and provides lookups over raw materials and their stock
' locations. ValidarDatosFila takes the row's Tag as the article or raw material number and uses
' the Origen cell to choose which catalogue to check. It reports the outcome only through the
' row's ErrorText, and sets tooltips when an article passes every check. Each query goes through
' ConsultaSQL into a new DataTable, which the function either inspects or returns. Removing rows
' recalculates the amount and then the total.
Imports System.Data.SqlClient

Partial Public Class frmDetalleEmbarque
    Inherits System.Windows.Forms.Form

    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        ' The grid's placeholder row has no data yet, so it is skipped rather than flagged.
        If dgConceptos.Rows(Fila).IsNewRow = True Then
            Exit Sub
        End If

        Dim Origen As Object = dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value
        ' Only the exact text "Mat. Prima" takes the raw material path; any other Origen,
        ' including empty, is checked as an article.
        If Origen = "Mat. Prima" Then
            Dim rs7 As New DataTable
            ' Quotes in the Tag are doubled before being placed in the SQL. Rows whose
            ' Descatalogado is not '0' are excluded, with null counted as '0', so a discontinued
            ' raw material fails this check.
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima='" & Replace(CStr(dgConceptos.Rows(Fila).Tag), "'", "''") & "' AND isnull(Descatalogado,'0')='0' ORDER BY NMateriaPrima", rs7, -1)
            If rs7.Rows.Count > 0 Then
                dgConceptos.Rows(Fila).ErrorText = ""
            Else
                ' An empty Referencia marks a manual concept, which is accepted without a
                ' catalogue match.
                If CStr(dgConceptos.Item(cReferencia.Name, Fila).Value) <> "" Then
                    dgConceptos.Rows(Fila).ErrorText = "No se ha especificado una materia prima o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                Else
                    dgConceptos.Rows(Fila).ErrorText = ""
                End If
            End If
        Else
            Dim DatosArticulo As New clsDatosArticulo
            ' ErrorText is cleared first, so any case below that sets no error leaves the row
            ' valid, for example an unknown article with no Referencia.
            dgConceptos.Rows(Fila).ErrorText = ""

            ' The first lookup requires the exact talla, color and medida for the supplier in
            ' txtNProveedor.
            DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value, "", "", txtNProveedor.Text, "", False, "", "")
            If DatosArticulo.NArticulo <= 0 Then
                ' The retry without talla, color and medida separates the two failures: if the
                ' article is found now, the article exists and the combination is what failed.
                DatosArticulo.CargarDatosDesdeColumna(dgConceptos.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", txtNProveedor.Text, "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    ' If talla and color exist together, the measure is the only part left that
                    ' can be wrong.
                    If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) = True Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    End If
                Else
                    ' The article is unknown even without a combination, and it is reported only
                    ' when a Referencia was entered.
                    If dgConceptos.Item(cReferencia.Name, Fila).Value <> "" Then
                        dgConceptos.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe. Si quiere especificar un concepto manual no especifique una referencia."
                    End If
                End If
            Else
                If clsDatosArticulo.ExisteCombinacion(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value) = False Then
                    dgConceptos.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                Else
                    ' The tooltips are set only after the article, its talla/color combination and
                    ' its measure have all passed.
                    If clsDatosArticulo.ExisteMedida(dgConceptos.Rows(Fila).Tag, dgConceptos.Item(cTalla.Name, Fila).Value, dgConceptos.Item(cColor.Name, Fila).Value, dgConceptos.Item(CMedida.Name, Fila).Value) = False Then
                        dgConceptos.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Else
                        dgConceptos.Rows(Fila).Cells(cReferencia.Name).ToolTipText = DatosArticulo.InformacionArticulo
                        dgConceptos.Rows(Fila).Cells(cArticulo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub dgConceptos_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgConceptos.RowsRemoved
        ' The amount is recalculated first and the total second, so the remaining rows are
        ' reflected in both.
        CalcularImporte()
        CalcularTotal()
    End Sub
    Private Function CargarTablaReferenciasMateriasPrimas(Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim TablaNumeros As New DataTable

        ' Passing Descatalogados as True drops the WHERE clause, so discontinued raw materials are
        ' returned too.
        ConsultaSQL("SELECT NMateriaPrima FROM MateriasPrimas" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), TablaNumeros, -1)

        Return TablaNumeros
    End Function
    Private Function CargarTablaNombresMateriasPrimas(Optional ByVal Descatalogados As Boolean = False) As DataTable
        Dim TablaNumeros As New DataTable

        ConsultaSQL("SELECT Nombre FROM MateriasPrimas" & IIf(Descatalogados, "", " WHERE isnull(Descatalogado,'0')='0'"), TablaNumeros, -1)

        Return TablaNumeros
    End Function
    Public Shared Function ExisteMateriaPrima(ByVal NMateriaPrima As String) As Boolean
        Dim rs As New DataTable

        ' Returns True if at least one row matches. Unlike ValidarDatosFila, this check does not
        ' filter out discontinued materials.
        ConsultaSQL("SELECT NMateriaPrima FROM MateriasPrimas WHERE NMateriaPrima='" & TextoNumerico(NMateriaPrima, "0", -1, False) & "'", rs, -1)

        If rs.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Function CargarUbicacionesStockMateriaPrimaDisponible(ByVal NMateriaPrima As String, Optional ByVal NAlmacen As String = "", Optional ByVal Ordenar As clsDatosArticulo.OrdenConsulta = clsDatosArticulo.OrdenConsulta.Descendente) As DataTable
        Dim TablaStock As New DataTable

        ' An empty NAlmacen searches every warehouse. The LEFT JOIN keeps locations whose
        ' warehouse is missing from Almacenes, leaving NomAlmacen null. Rows are sorted by
        ' warehouse, then by Cantidad descending unless Ascendente is requested, then by pasillo,
        ' hilera and altura.
        ConsultaSQL("SELECT StockUbicacionMP.NAlmacen,Almacenes.Nombre as NomAlmacen,StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura,StockUbicacionMP.Cantidad FROM StockUbicacionMP LEFT OUTER JOIN Almacenes ON Almacenes.NAlmacen=StockUbicacionMP.NAlmacen WHERE " & _
                    "StockUbicacionMP.NMateriaPrima='" & TextoNumerico(NMateriaPrima, "0", -1, False) & "'" & IIf(NAlmacen = "", "", " and StockUbicacionMP.NAlmacen='" & Replace(NAlmacen, "'", "''") & "'") & " " & _
                    "ORDER BY StockUbicacionMP.NAlmacen,StockUbicacionMP.Cantidad " & IIf(Ordenar = clsDatosArticulo.OrdenConsulta.Ascendente, "", "DESC") & ",StockUbicacionMP.NPasillo,StockUbicacionMP.Hilera,StockUbicacionMP.Altura", TablaStock, -1)

        Return TablaStock
    End Function
    ''' <summary>
    ''' Holds one stock location of an article, identified by talla, color and medida, together with
    ''' its warehouse, aisle position and quantity.
    ''' </summary>
    Public Structure strUbicacionStock
        Dim NArticulo As String
        Dim Talla As String
        Dim Color As String
        Dim NMedida As String
        Dim CantidadMedida As Decimal
        Dim NAlmacen As String
        Dim NomAlmacen As String
        Dim Pasillo As Integer
        Dim Hilera As Integer
        Dim Altura As Integer
        Dim Cantidad As Decimal
    End Structure
End Class
