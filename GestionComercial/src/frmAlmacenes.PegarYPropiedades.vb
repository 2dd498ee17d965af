' Implements the warehouse form's paste, print and location-property actions on storage locations
' whose codes have four hyphen-separated parts: warehouse, aisle, row and height. Pasting stock
' subtracts the chosen article lines from a remembered source location, adds them to the location
' shown in lbCodigo, and then reloads Tabla with the destination's stock. Copying properties
' stores a source code in NUbicacionAntProp, and pasting overwrites the dimensions and measure
' list of every selected TablaHileras cell. A selected cell maps to a location through the
' TablaPasillos selected column (aisle), its own column name (row) and its row index plus one
' (height). Every SQL statement is built as text, with literal values escaped through TextoSql.
Imports System.Windows.Forms
Imports System.Math
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient

Partial Public Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Location code saved by the copy-properties action and split into its four parts by the
    ''' paste-properties action; it is Nothing until the first copy.
    ''' </summary>
    Public NUbicacionAntProp As String

    ''' <summary>
    ''' Moves the article lines held in filas.NArticulo from location NUbicacionAnt to the location
    ''' in lbCodigo, one stock operation pair per line, then shows the destination's stock.
    ''' </summary>
    Private Sub PEGARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PEGARToolStripMenuItem.Click
        ' Stops when no lines are held or when anything other than a single grid cell is selected.
        If filas.NArticulo.Length <= 0 Then Exit Sub
        If TablaHileras.SelectedCells.Count <> 1 Then Exit Sub

        ' Pasting onto the source location itself is refused, since it would subtract and add the
        ' same lines in one place.
        If NUbicacionAnt = lbCodigo.Text Then
            MsgBox("Debe seleccionar una ubicación distinta para pegar", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("Se van a importar las lineas de articulos seleccionadas de la ubicación " + NUbicacionAnt + " a la actual, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim aOrigen() As String
            aOrigen = NUbicacionAnt.Split("-")
            ' Each code must split into exactly four parts, so "1-A-3-2" gives warehouse 1, aisle
            ' A, row 3, height 2; any other count ends the paste silently.
            If aOrigen.GetLength(0) <> 4 Then Exit Sub
            Dim nAlmOrig As String = aOrigen(0)
            Dim nPasOrig As String = aOrigen(1)
            Dim hilOrig As String = aOrigen(2)
            Dim altOrig As String = aOrigen(3)

            Dim aDestino() As String
            aDestino = lbCodigo.Text.Split("-")
            If aDestino.GetLength(0) <> 4 Then Exit Sub
            Dim nAlmDest As String = aDestino(0)
            Dim nPasDest As String = aDestino(1)
            Dim hilDest As String = aDestino(2)
            Dim altDest As String = aDestino(3)
            For i As Integer = 0 To filas.NArticulo.Length - 1
                ' Slots left as Nothing are skipped, including the single empty slot left after a
                ' previous paste.
                If Not filas.NArticulo(i) Is Nothing Then
                    Dim dsP As New DataSet
                    ' Checks whether the source still has a stock row for this article, colour and
                    ' size; sub-item 0 is the article, 3 the colour and 4 the size, and an empty
                    ' colour or size is sent as null.
                    ConsultaSQL("Select Cantidad from stockubicacion where narticulo='" & TextoSql(filas.NArticulo(i).SubItems(0).Text) & "' and nalmacen='" & TextoSql(nAlmOrig) & "'  and npasillo='" & TextoSql(nPasOrig) & "' and hilera='" & TextoSql(hilOrig) & "'  and altura='" & TextoSql(altOrig) & "' and talla=" & IIf(filas.NArticulo(i).SubItems(4).Text = "", "null", "'" & TextoSql(filas.NArticulo(i).SubItems(4).Text) & "'") & "  and color=" & IIf(filas.NArticulo(i).SubItems(3).Text = "", "null", "'" & TextoSql(filas.NArticulo(i).SubItems(3).Text) & "'"), dsP)
                    Dim Cantidad As Double
                    If dsP.Tables(0).Rows.Count > 0 Then
                        ' The quantity comes from sub-item 5, the same column position that holds
                        ' Cantidad when Tabla is rebuilt below.
                        Cantidad = filas.NArticulo(i).SubItems(5).Text
                        ' The source side is recorded as a location movement, while the
                        ' destination side on the next call is recorded as a stock adjustment.
                        clsDatosArticulo.OperacionStock(filas.NArticulo(i).SubItems(0).Text, filas.NArticulo(i).SubItems(4).Text, filas.NArticulo(i).SubItems(3).Text, nAlmOrig, nPasOrig, hilOrig, altOrig, Cantidad, clsDatosArticulo.OperacionesStock.Restar, clsDatosArticulo.TiposDocumentos.MovimientoUbicacion, "", 0, Now, NOperarioActual, True, Nothing, "")
                    End If
                    clsDatosArticulo.OperacionStock(filas.NArticulo(i).SubItems(0).Text, filas.NArticulo(i).SubItems(4).Text, filas.NArticulo(i).SubItems(3).Text, nAlmDest, nPasDest, hilDest, altDest, Cantidad, clsDatosArticulo.OperacionesStock.Sumar, clsDatosArticulo.TiposDocumentos.AjusteStock, "", 0, Now, NOperarioActual, True, Nothing, "")
                End If
            Next

            'Carga de ubicaciones
            ReDim filas.NArticulo(0)
            ' The held selection has just been reset to one empty slot, so repeating the paste
            ' moves nothing until new lines are copied.
            Dim dsStockDestino As New DataSet
            Tabla.Items.Clear()
            ' Only rows with a positive quantity are listed, ordered by article, colour and size,
            ' so the view shows what the destination now holds.
            ConsultaSQL("Select Articulos.Nombre AS Art,Articulos.Referencia, StockUbicacion.* From StockUbicacion  INNER JOIN Articulos ON StockUbicacion.NArticulo = Articulos.NArticulo where  isnull(cantidad,0)>0 and NAlmacen='" + TextoSql(nAlmDest) & "' and nPasillo='" & TextoSql(nPasDest) & "' and hilera='" & TextoSql(hilDest) & "' and altura='" & TextoSql(altDest) & "' order by StockUbicacion.NArticulo,StockUbicacion.Color,StockUbicacion.Talla", dsStockDestino)
            For Each rw As DataRow In dsStockDestino.Tables(0).Rows
                ' The six sub-items are added in the order article, reference, name, colour, size,
                ' quantity; the paste and print code read them by these indices.
                Tabla.Items.Add(ExtraeCampo(rw.Item("NArticulo"), "", "dd/MM/yy"))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Referencia"), "", "dd/MM/yy"))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Art"), "", "dd/MM/yy"))

                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Color"), "", "dd/MM/yy"))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Talla"), "", "dd/MM/yy"))
                Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(rw.Item("Cantidad"), "", "dd/MM/yy"))
            Next
            MsgBox("Copiado correctamente", MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a quoted SQL literal by doubling each apostrophe, so O'Neil
    ''' becomes O''Neil; a Nothing value converts to an empty string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    Private Sub cPegar_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cPegar.Opening

    End Sub
    ''' <summary>
    ''' Copies the visible Tabla rows into a DataSetImp and shows them in dlgImprimir; the location
    ''' code is stored as the listing condition.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim aLi As New ListViewItem
        Dim aData As New DataSetImp
        Dim dlg As New dlgImprimir
        dlg.Owner = Me

        aData.CondicionesListado.AddCondicionesListadoRow(lbCodigo.Text, "", "", "", "")
        For Each aLi In Tabla.Items
            ' Tabla columns 0 to 4 fill the leading Stock fields and column 5, the quantity, goes
            ' to the eighth; every other field is blank or zero.
            aData.Stock.AddStockRow(aLi.SubItems(0).Text, aLi.SubItems(1).Text, aLi.SubItems(2).Text, aLi.SubItems(3).Text, aLi.SubItems(4).Text, "", "", aLi.SubItems(5).Text, "", "", "", "", "", 0, "", "", "")
        Next
        ' The stockUbicacion report is used unless moduloSinTallaColor is set, in which case
        ' stockUbicacion2 is used; both receive the same data.
        If Not moduloSinTallaColor Then
            Dim rpt As New stockUbicacion
            rpt.SetDataSource(aData)
            dlg.Impresora.ReportSource = rpt
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        Else
            Dim rpt As New stockUbicacion2
            rpt.SetDataSource(aData)
            dlg.Impresora.ReportSource = rpt
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
        End If

    End Sub

    Private Sub txtDescripcion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(txtDescripcion, 55)
    End Sub

    ''' <summary>
    ''' Opens one properties dialog per selected location and, on confirmation, saves its dimensions
    ''' and replaces its list of measures.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If TablaHileras.SelectedCells.Count > 0 Then

            For Each c As DataGridViewCell In TablaHileras.SelectedCells
                ' Cells with a yellow background are skipped and get no dialog.
                If c.Style.BackColor <> Color.Yellow Then

                    Dim dlg As New dlgPropiedadesUbicacion
                    dlg.Owner = Me
                    dlg.NAlmacen = listaAlmacenes.SelectedItems(0).Text
                    dlg.NomAlmacen = listaAlmacenes.SelectedItems(0).SubItems(1).Text
                    dlg.nPasillo = TablaPasillos.Columns(TablaPasillos.SelectedCells(0).ColumnIndex).Name
                    ' Grid rows start at 0 while heights start at 1, so the cell in row index 2
                    ' edits height 3.
                    dlg.altura = c.RowIndex + 1
                    dlg.hilera = TablaHileras.Columns(c.ColumnIndex).Name
                    dlg.ShowDialog()
                    If dlg.ok Then
                        ' Each dimension goes through TextoNumerico with "0" as its default before
                        ' SqlNumero formats it, so an empty box is saved as zero.
                        EjecutaSQL("Update Alturas set Alto='" & SqlNumero(TextoNumerico(dlg.txtAlto.Text, "0", -1, False)) & "', Ancho='" & SqlNumero(TextoNumerico(dlg.txtAncho.Text, "0", -1, False)) & "', Largo='" & SqlNumero(TextoNumerico(dlg.txtLargo.Text, "0", -1, False)) & "', Peso='" & SqlNumero(TextoNumerico(dlg.txtPeso.Text, "0", -1, False)) & "' Where NAlmacen='" & TextoSql(dlg.NAlmacen) & "' and NPAsillo='" & TextoSql(dlg.nPasillo) & "' and Hilera='" & TextoSql(dlg.hilera) & "' and Altura='" & TextoSql(dlg.altura) & "'", True, Nothing, Nothing)

                        ' The measure list is replaced rather than merged: every existing row for
                        ' the location is deleted, then one row is inserted per item in the
                        ' dialog's Tabla.
                        EjecutaSQL("Delete MedidasAltura  Where NAlmacen='" & TextoSql(dlg.NAlmacen) & "' and NPasillo='" & TextoSql(dlg.nPasillo) & "' and Hilera='" & TextoSql(dlg.hilera) & "' and Altura='" & TextoSql(dlg.altura) & "'", True, Nothing, Nothing)

                        For Each li As ListViewItem In dlg.Tabla.Items
                            EjecutaSQL("Insert into MedidasAltura (NAlmacen,NPasillo,Hilera,Altura,NMedida) values ('" & TextoSql(dlg.NAlmacen) & "','" & TextoSql(dlg.nPasillo) & "','" & TextoSql(dlg.hilera) & "','" & TextoSql(dlg.altura) & "','" & TextoSql(li.Text) & "')", True, Nothing, Nothing)
                        Next

                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Remembers the displayed location as the source for pasting properties; an empty code leaves
    ''' the previous source in place.
    ''' </summary>
    Private Sub COPIARPROPIEDADESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COPIARPROPIEDADESToolStripMenuItem.Click
        If lbCodigo.Text <> "" Then
            NUbicacionAntProp = lbCodigo.Text
        End If
    End Sub

    ''' <summary>
    ''' Copies the dimensions and measure list of location NUbicacionAntProp onto every selected
    ''' TablaHileras cell after the user confirms.
    ''' </summary>
    Private Sub PEGARPROPIEDADESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PEGARPROPIEDADESToolStripMenuItem.Click
        If TablaHileras.SelectedCells.Count <= 0 Then Exit Sub

        If MsgBox("Se van a copiar las propiedades de la ubicación " + NUbicacionAntProp + " a las ubicaciones seleccionadas, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim aOrigen() As String
            aOrigen = NUbicacionAntProp.Split("-")
            If aOrigen.GetLength(0) <> 4 Then Exit Sub
            Dim nAlmOrig As String = aOrigen(0)
            Dim nPasOrig As String = aOrigen(1)
            Dim hilOrig As String = aOrigen(2)
            Dim altOrig As String = aOrigen(3)

            Dim dsMedidas As New DataSet
            ' The source measures and dimensions are read before any target is written, so
            ' selecting the source cell itself still rewrites it with its own data.
            ConsultaSQL("Select MedidasAltura.NMedida From MedidasAltura WHere NAlmacen='" & TextoSql(nAlmOrig) & "' and NPasillo='" & TextoSql(nPasOrig) & "' and Hilera='" & TextoSql(hilOrig) & "' and Altura='" & TextoSql(altOrig) & "'", dsMedidas)
            Dim DsDatos As New DataSet
            ConsultaSQL("Select * from Alturas WHere NAlmacen='" & TextoSql(nAlmOrig) & "' and NPasillo='" & TextoSql(nPasOrig) & "' and Hilera='" & TextoSql(hilOrig) & "' and Altura='" & TextoSql(altOrig) & "'", DsDatos)
            Dim Alto, Ancho, Largo, Peso As Double
            ' If the source has no Alturas row, all four dimensions stay at zero and the targets
            ' are set to zero.
            If DsDatos.Tables(0).Rows.Count > 0 Then
                Ancho = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Ancho"), 0, "dd/MM/yy")
                Alto = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Alto"), 0, "dd/MM/yy")
                Largo = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Largo"), 0, "dd/MM/yy")
                Peso = ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("Peso"), 0, "dd/MM/yy")
            End If

            For Each c As DataGridViewCell In TablaHileras.SelectedCells
                Dim nAlm As String = listaAlmacenes.SelectedItems(0).Text
                Dim nPas As String = TablaPasillos.Columns(TablaPasillos.SelectedCells(0).ColumnIndex).Name
                ' Height is the row index plus one, as in the properties dialog, so row index 0
                ' targets height 1.
                Dim altura As String = c.RowIndex + 1
                Dim ColumnaText As String = TablaHileras.Columns(c.ColumnIndex).Name

                ' The Double values are converted to text with the current culture, so a value
                ' such as 2,5 is changed to 2.5 before it goes into the SQL.
                EjecutaSQL("Update Alturas set Alto='" & Replace(Alto, ",", ".") & "', Ancho='" & Replace(Ancho, ",", ".") & "', Largo='" & Replace(Largo, ",", ".") & "', Peso='" & Replace(Peso, ",", ".") & "' Where NAlmacen='" & TextoSql(nAlm) & "' and NPAsillo='" & TextoSql(nPas) & "' and Hilera='" & TextoSql(ColumnaText) & "' and Altura='" & TextoSql(altura) & "'", True, Nothing, Nothing)

                ' Each target's measures are deleted and then rebuilt from the source rows; if the
                ' source has no measures, the target ends with none.
                EjecutaSQL("Delete MedidasAltura  Where NAlmacen='" & TextoSql(nAlm) & "' and NPasillo='" & TextoSql(nPas) & "' and Hilera='" & TextoSql(ColumnaText) & "' and Altura='" & TextoSql(altura) & "'", True, Nothing, Nothing)
                For Each rw As DataRow In dsMedidas.Tables(0).Rows
                    EjecutaSQL("Insert into MedidasAltura (NAlmacen,NPasillo,Hilera,Altura,NMedida) values ('" & TextoSql(nAlm) & "','" & TextoSql(nPas) & "','" & TextoSql(ColumnaText) & "','" & TextoSql(altura) & "','" & TextoSql(ExtraeCampo(rw.Item("NMedida"), "", "dd/MM/yy")) & "')", True, Nothing, Nothing)
                Next
            Next
            MsgBox("Copiado correctamente", MsgBoxStyle.OkOnly)

        End If

    End Sub

    ''' <summary>
    ''' Opens the routes dialog for the warehouse selected in listaAlmacenes and does nothing when
    ''' none is selected.
    ''' </summary>
    Private Sub btnRecorridos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecorridos.Click
        If listaAlmacenes.SelectedItems.Count <= 0 Then Exit Sub
        Dim dlg As New dlgRecorridosAlmacen
        dlg.Owner = Me
        dlg.NAlmacen = listaAlmacenes.SelectedItems(0).Text
        dlg.Almacen = listaAlmacenes.SelectedItems(0).SubItems(1).Text
        dlg.ShowDialog()

    End Sub
End Class
