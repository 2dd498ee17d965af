' Sets each grid row's stock at the location chosen in cbUbicacion to the typed new quantity, and
' sets its minimum stock, once the user confirms. The location code is parsed from the combo text,
' then each row of TablaArticulos is handled in turn. Stock is moved through
' clsDatosArticulo.OperacionStock, the minimum is written straight to StockArticulos, and any row
' that changed gets a line in HistorialRegulStockArticulos. Afterwards the last-regularization
' date is stored and the grid and dates are reloaded. All SQL is built as text, with string values
' passed through EscapaComillas.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices

Partial Public Class frmStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a single-quoted SQL literal; Nothing
    ''' and DBNull both give an empty string.
    ''' </summary>
    Private Function EscapaComillas(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return Replace(CStr(Valor), "'", "''")
    End Function

    Private Sub Regularizar()
        Dim RArticulos As New DataGridViewRow
        Dim TArticulos As New DataTable
        Dim NuevoStock, NuevoStockMin As Double
        Dim CodAlmacen, CodPasillo, CodHilera, CodAltura As String
        Dim CodTotalUbicacion As String
        ' An index of 0 or -1 ends the method with nothing changed.
        If cbUbicacion.SelectedIndex <= 0 Then Exit Sub

        ' The grid must hold the articles loaded for this same location text, otherwise the new
        ' quantities would be applied to a location they were not read from.
        If UbicacionArticulosTabla <> cbUbicacion.Text Then
            MsgBox("Los articulos de la tabla no pertenecen a la ubicación seleccionada. Filtre para cargar los articulos de la ubicación seleccionada.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim Ahora As DateTime
        Ahora = Now
        If moduloAlmacen = True Then
            Dim Pos As Integer
            ' The code follows the "- Cod." marker and must have four dash-separated parts; for a
            ' text like "Central - Cod.01-2-3-4", Mid from just after the marker gives "01-2-3-4",
            ' split into warehouse 01, aisle 2, row 3 and height 4.
            Pos = InStr(cbUbicacion.Text, "- Cod.")
            Pos = Pos + Len("- Cod.")
            ' When the marker is absent InStr returns 0, so Pos becomes 6 and the method exits; it
            ' also exits when the marker begins within the first three characters.
            If Pos < 10 Then Exit Sub
            CodTotalUbicacion = Mid(cbUbicacion.Text, Pos)
            Dim Campos() As String
            Campos = CodTotalUbicacion.Split("-"c)
            If Campos.GetLength(0) <> 4 Then Exit Sub

            CodAlmacen = Campos(0)
            CodPasillo = Campos(1)
            CodHilera = Campos(2)
            CodAltura = Campos(3)

        Else
            ' Without the warehouse module only the last two characters of the combo text are used
            ' as the warehouse, and aisle, row and height are fixed at "1".
            CodAlmacen = Strings.Right(cbUbicacion.Text, 2)
            CodPasillo = "1"
            CodHilera = "1"
            CodAltura = "1"
        End If


        If MsgBox("¿Desea regularizar el stock de los articulos de la tabla actual? " + vbCrLf + " (No se guardaran aquellos que no esten cumplimentados correctamente)", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = vbYes Then
            Dim seguir As Boolean
            For Each RArticulos In TablaArticulos.Rows
                seguir = False
                ' A row whose new stock cell is empty or not numeric keeps its stock; only its
                ' minimum may still change.
                If IsNumeric(RArticulos.Cells(cNStockActArticulo.Name).Value) Then
                    NuevoStock = RArticulos.Cells(cNStockActArticulo.Name).Value
                    'Comprobamos primero si existe el articulo en el almacen
                    Dim Ds As New DataSet
                    ' An empty size or colour is searched as "NINGUNA" or "NINGUNO", compared with
                    ' the stored value after ISNULL turns NULL into an empty string.
                    ConsultaSQL("Select Cantidad from stockubicacion where narticulo='" & EscapaComillas(RArticulos.Cells(cNArticulo.Name).Value) & "' and nalmacen='" & EscapaComillas(CodAlmacen) & "' " & _
                                " and npasillo='" & EscapaComillas(CodPasillo) & "' and hilera='" & EscapaComillas(CodHilera) & "' " & _
                                " and altura='" & EscapaComillas(CodAltura) & "' and ISNULL(talla,'')='" & IIf(CStr(RArticulos.Cells(cTallaArticulo.Name).Value) = "", "NINGUNA", EscapaComillas(RArticulos.Cells(cTallaArticulo.Name).Value)) & "'" & _
                                " and ISNULL(color,'')='" & IIf(CStr(RArticulos.Cells(cColorArticulo.Name).Value) = "", "NINGUNO", EscapaComillas(RArticulos.Cells(cColorArticulo.Name).Value)) & "'", Ds)
                    ' The stored quantity is subtracted first and the new one added next, so the
                    ' location ends at exactly NuevoStock; for stored 7 and typed 10 the moves are
                    ' -7 then +10. With no stored row only the addition happens.
                    If Ds.Tables(0).Rows.Count > 0 Then
                        Dim CantidadUbicacion As Double
                        CantidadUbicacion = ExtraeCampo(Ds.Tables(0).Rows(0)("Cantidad"), 0, "dd/MM/yy")
                        clsDatosArticulo.OperacionStock(RArticulos.Cells(cNArticulo.Name).Value, RArticulos.Cells(cTallaArticulo.Name).Value, RArticulos.Cells(cColorArticulo.Name).Value, CodAlmacen, CodPasillo, CodHilera, CodAltura, CantidadUbicacion, _
                                     clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Date.Now(), NOperarioActual, True, Nothing, "")
                    End If

                    clsDatosArticulo.OperacionStock(RArticulos.Cells(cNArticulo.Name).Value, RArticulos.Cells(cTallaArticulo.Name).Value, RArticulos.Cells(cColorArticulo.Name).Value, CodAlmacen, CodPasillo, CodHilera, CodAltura, NuevoStock, _
                                     clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, System.DateTime.Now, NOperarioActual, True, Nothing, "")
                    seguir = True
                End If

                If IsNumeric(RArticulos.Cells(cNStockMinArticulo.Name).Value) Then
                    NuevoStockMin = RArticulos.Cells(cNStockMinArticulo.Name).Value
                    ' The minimum's decimal comma becomes a point before it goes into SQL; here
                    ' size and colour are matched as typed, so an empty cell matches a NULL or
                    ' empty column.
                    EjecutaSQL("Update StockArticulos set StockMin='" & Replace(NuevoStockMin, ",", ".") & "' where NArticulo='" & EscapaComillas(RArticulos.Cells(cNArticulo.Name).Value) & "' and ISNULL(Color,'')='" & EscapaComillas(RArticulos.Cells(cColorArticulo.Name).Value) & "' and ISNULL(Talla,'')='" & EscapaComillas(RArticulos.Cells(cTallaArticulo.Name).Value) & "'", True, Nothing, Nothing)
                    seguir = True
                End If

                ' seguir is true when either the stock or the minimum was changed, so unchanged
                ' rows leave no history.
                If seguir = True Then
                    ' Ahora was taken once before the loop, so every history row from one run
                    ' shares the same timestamp. Empty colour or size is stored as null. Previous
                    ' values come from the displayed stock and minimum columns; new values are the
                    ' typed ones when numeric, otherwise the previous ones are repeated. Str
                    ' writes numbers with a point decimal.
                    EjecutaSQL("Insert into HistorialRegulStockArticulos (NArticulo,Color,Talla,NAlmacen,NPasillo,Hilera,Altura,Fecha,StockActualAnt,StockMinAnt,StockActual,StockMin) values ('" & EscapaComillas(RArticulos.Cells(cNArticulo.Name).Value) & "'," _
                                & "" & IIf(CStr(RArticulos.Cells(cColorArticulo.Name).Value) = "", "null", "'" & EscapaComillas(RArticulos.Cells(cColorArticulo.Name).Value) & "'") & "," _
                                & "" & IIf(CStr(RArticulos.Cells(cTallaArticulo.Name).Value) = "", "null", "'" & EscapaComillas(RArticulos.Cells(cTallaArticulo.Name).Value) & "'") & ",'" & EscapaComillas(CodAlmacen) & "','" _
                                & EscapaComillas(CodPasillo) & "','" & EscapaComillas(CodHilera) & "','" & EscapaComillas(CodAltura) & "','" _
                                & Ahora.ToString("dd/MM/yyyy HH:mm:ss") & "'," _
                                & "'" & Str(CDbl(TextoNumerico(ExtraeCampo(RArticulos.Cells(cStockArticulo.Name).Value, "", "dd/MM/yy"), "0", -1, False))) & "'," _
                                & "'" & Str(CDbl(TextoNumerico(ExtraeCampo(RArticulos.Cells(cStockMinArticulo.Name).Value, "", "dd/MM/yy"), "0", -1, False))) & "'," _
                                & "'" & IIf(IsNumeric(ExtraeCampo(RArticulos.Cells(cNStockActArticulo.Name).Value, "", "dd/MM/yy")), Str(NuevoStock), Str(CDbl(TextoNumerico(ExtraeCampo(RArticulos.Cells(cStockArticulo.Name).Value, "", "dd/MM/yy"), "0", -1, False)))) & "'," _
                                & "'" & IIf(IsNumeric(ExtraeCampo(RArticulos.Cells(cNStockMinArticulo.Name).Value, "", "dd/MM/yy")), Str(NuevoStockMin), Str(CDbl(TextoNumerico(ExtraeCampo(RArticulos.Cells(cStockMinArticulo.Name).Value, "", "dd/MM/yy"), "0", -1, False)))) & "')", True, Nothing, Nothing)

                End If
            Next

            ' When the table has rows, every row gets today's date in UltimaArticulos; when it is
            ' empty, one row is inserted with UltimaMaterias null.
            TArticulos = New DataTable
            ConsultaSQL("Select * from UltimaRegularizacionStock", TArticulos, -1)
            If TArticulos.Rows.Count > 0 Then
                EjecutaSQL("Update UltimaRegularizacionStock set UltimaArticulos='" & Now.ToShortDateString & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Insert into UltimaRegularizacionStock (UltimaArticulos,UltimaMaterias) values ('" & Now.ToShortDateString & "',null)", True, Nothing, Nothing)
            End If


            ' Clears the changed flag and reloads the grid and dates so the new stock figures are
            ' shown.
            cambiado = False
            GeneraTablaArticulos()
            CargaFechas()

        End If
    End Sub

End Class
