' Edits entry and exit priorities and lock flags, and prints location labels or sheets for a
' warehouse form. Two handlers load rows into a dialog's entry and exit tables ordered by stored
' priority. When the dialog returns OK, each row's position is written back as its new priority,
' together with its lock flag. The print menu handlers pass a scope (warehouse, aisle or row) and
' an output (A4 report or label printer) to ImprimirUbicaciones. That method queries the matching
' heights and either fills a report dataset or sends one label per height through
' ImprimirEtiquetaUbicacion, which fills a template file's ^Vnn placeholders and sends it to the
' printer port.
Imports System.Data.SqlClient

Partial Public Class frmAlmacenes
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbAlmacen As System.Windows.Forms.Label

    Structure ArticulosSel
        Dim NArticulo() As ListViewItem
    End Structure

    ''' <summary>
    ''' Requires a warehouse selected in listaAlmacenes and a cell selected in TablaPasillos,
    ''' because both are read without a check. Only the row selection is tested.
    ''' </summary>
    Private Sub btnPrioridadBloqueoAlturasHilera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrioridadBloqueoAlturasHilera.Click
        If TablaHileras.SelectedCells.Count > 0 Then
            Dim frmPrioridad As New dlgPrioridadBloqueoAlturasEntradasSalidas
            frmPrioridad.Owner = Me
            frmPrioridad.NAlmacen = listaAlmacenes.SelectedItems(0).Text
            frmPrioridad.NomAlmacen = listaAlmacenes.SelectedItems(0).SubItems(1).Text
            ' The aisle and row come from the column names of the first selected cell in each
            ' grid. With several rows selected, the dialog loads the heights of the first one
            ' only.
            frmPrioridad.nPasillo = TablaPasillos.Columns(TablaPasillos.SelectedCells(0).ColumnIndex).Name
            frmPrioridad.hilera = TablaHileras.Columns(TablaHileras.SelectedCells(0).ColumnIndex).Name
            frmPrioridad.lbAlmacen.Text = frmPrioridad.NAlmacen & " - " & frmPrioridad.NomAlmacen
            frmPrioridad.lbPasillo.Text = frmPrioridad.nPasillo
            ' When more than one row cell is selected, the label shows "<Sel>" instead of a single
            ' row name. On OK the same order is then applied to every selected row.
            If TablaHileras.SelectedCells.Count <> 1 Then
                frmPrioridad.lbHilera.Text = "<Sel>"
            Else
                frmPrioridad.lbHilera.Text = frmPrioridad.hilera
            End If
            ' Heights with no stored priority fall back to 100000, so they sort after every height
            ' that has one, and ties are ordered by Altura.
            ConsultaSQL("SELECT Altura,ISNULL(BloqueoEntradas,'0') as Bloqueo FROM Alturas WHERE NAlmacen='" & Replace(frmPrioridad.NAlmacen, "'", "''") & "' AND NPasillo='" & Replace(frmPrioridad.nPasillo, "'", "''") & "' AND Hilera='" & Replace(frmPrioridad.hilera, "'", "''") & "' ORDER BY ISNULL(PrioridadEntradas, 100000),Altura", frmPrioridad.dtPrioridadEntradas, -1)
            ConsultaSQL("SELECT Altura,ISNULL(BloqueoSalidas,'0') as Bloqueo FROM Alturas WHERE NAlmacen='" & Replace(frmPrioridad.NAlmacen, "'", "''") & "' AND NPasillo='" & Replace(frmPrioridad.nPasillo, "'", "''") & "' AND Hilera='" & Replace(frmPrioridad.hilera, "'", "''") & "' ORDER BY ISNULL(PrioridadSalidas, 100000),Altura", frmPrioridad.dtPrioridadSalidas, -1)
            If frmPrioridad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each Hilera As DataGridViewCell In TablaHileras.SelectedCells
                    ' Row cells coloured yellow are left unchanged, even when they are part of the
                    ' selection.
                    If Hilera.Style.BackColor <> Color.Yellow Then
                        For Each fila As DataRow In frmPrioridad.dtPrioridadEntradas.Rows
                            ' The priority is the row's 1-based position in the dialog table after
                            ' the user reorders it. For example, the third row gets
                            ' PrioridadEntradas 3. The lock column becomes "1" only when its value
                            ' reads as True, otherwise "0".
                            EjecutaSQL("UPDATE Alturas SET PrioridadEntradas='" & frmPrioridad.dtPrioridadEntradas.Rows.IndexOf(fila) + 1 & "',BloqueoEntradas='" & IIf(ExtraeCampo(fila("Bloqueo"), False, "dd/MM/yy") = True, "1", "0") & "' WHERE NAlmacen='" & Replace(frmPrioridad.NAlmacen, "'", "''") & "' AND NPasillo='" & Replace(frmPrioridad.nPasillo, "'", "''") & "' AND Hilera='" & Replace(TablaHileras.Columns(Hilera.ColumnIndex).Name, "'", "''") & "' AND Altura='" & Replace(ExtraeCampo(fila("Altura"), 0, "dd/MM/yy"), "'", "''") & "' ", True, Nothing, Nothing)
                        Next
                        ' Same write as the entry loop, but it uses the exit table and the Salidas
                        ' columns, so entry and exit orders are stored independently.
                        For Each fila As DataRow In frmPrioridad.dtPrioridadSalidas.Rows
                            EjecutaSQL("UPDATE Alturas SET PrioridadSalidas='" & frmPrioridad.dtPrioridadSalidas.Rows.IndexOf(fila) + 1 & "',BloqueoSalidas='" & IIf(ExtraeCampo(fila("Bloqueo"), False, "dd/MM/yy") = True, "1", "0") & "' WHERE NAlmacen='" & Replace(frmPrioridad.NAlmacen, "'", "''") & "' AND NPasillo='" & Replace(frmPrioridad.nPasillo, "'", "''") & "' AND Hilera='" & Replace(TablaHileras.Columns(Hilera.ColumnIndex).Name, "'", "''") & "' AND Altura='" & Replace(ExtraeCampo(fila("Altura"), 0, "dd/MM/yy"), "'", "''") & "' ", True, Nothing, Nothing)
                        Next
                    End If
                Next
            End If
        End If
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim frmPrioridad As New dlgPrioridadBloqueoAlmacenesEntradasSalidas
        frmPrioridad.Owner = Me
        ' Works on the Almacenes table and needs no selection. The same 100000 fallback puts
        ' warehouses without a priority last.
        ConsultaSQL("SELECT NAlmacen,ISNULL(BloqueoEntradas,'0') as Bloqueo FROM Almacenes ORDER BY ISNULL(PrioridadEntradas, 100000),NAlmacen", frmPrioridad.dtPrioridadEntradas, -1)
        ConsultaSQL("SELECT NAlmacen,ISNULL(BloqueoSalidas,'0') as Bloqueo FROM Almacenes ORDER BY ISNULL(PrioridadSalidas, 100000),NAlmacen", frmPrioridad.dtPrioridadSalidas, -1)
        If frmPrioridad.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each fila As DataRow In frmPrioridad.dtPrioridadEntradas.Rows
                ' Each warehouse is matched by the NAlmacen stored in its own dialog row. Each row
                ' is therefore updated individually, whatever order the user chose.
                EjecutaSQL("UPDATE Almacenes SET PrioridadEntradas='" & frmPrioridad.dtPrioridadEntradas.Rows.IndexOf(fila) + 1 & "',BloqueoEntradas='" & IIf(ExtraeCampo(fila("Bloqueo"), False, "dd/MM/yy") = True, "1", "0") & "' WHERE NAlmacen='" & Replace(ExtraeCampo(fila("NAlmacen"), 0, "dd/MM/yy"), "'", "''") & "' ", True, Nothing, Nothing)
            Next
            For Each fila As DataRow In frmPrioridad.dtPrioridadSalidas.Rows
                EjecutaSQL("UPDATE Almacenes SET PrioridadSalidas='" & frmPrioridad.dtPrioridadSalidas.Rows.IndexOf(fila) + 1 & "',BloqueoSalidas='" & IIf(ExtraeCampo(fila("Bloqueo"), False, "dd/MM/yy") = True, "1", "0") & "' WHERE NAlmacen='" & Replace(ExtraeCampo(fila("NAlmacen"), 0, "dd/MM/yy"), "'", "''") & "' ", True, Nothing, Nothing)
            Next
        End If
    End Sub

    Private Sub HojaA4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HojaA4ToolStripMenuItem.Click
        If TablaHileras.SelectedCells.Count > 0 Then
            ' Second argument 2 limits printing to the selected row; first argument 0 selects the
            ' A4 report.
            ImprimirUbicaciones(0, 2)
        End If
    End Sub

    Private Sub EtiqutetadoraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EtiqutetadoraToolStripMenuItem.Click
        If TablaHileras.SelectedCells.Count > 0 Then
            ImprimirUbicaciones(1, 2)
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the template file is missing or the printer is not ready, and True once
    ''' the whole template has been sent.
    ''' </summary>
    Public Shared Function ImprimirEtiquetaUbicacion(ByVal CodigoUbicacion As String) As Boolean
        Dim DatosLocales As New clsDatosLocales
        ' Printer settings come from the first ImpresoraEtiquetas row of the local data: the
        ' template path and the port name.
        Dim ImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow = DatosLocales.DatosLocales.ImpresoraEtiquetas(0)
        Dim sLinea As String
        Dim VrP As Integer
        ' Holds placeholder values indexed by the two-digit number after V, which gives slots 00
        ' to 99.
        Dim Articulo(99) As String

        If Not System.IO.File.Exists(ImpresoraEtiquetas.RutaUbicaciones) Then
            MsgBox("No se encuentra la etiqueta de ubicaciones", 64)
            Return False
        Else
            Dim cNAlmacen As String
            Dim cNombreAlmacen As String
            Dim cNPasillo As String
            Dim cHilera As String
            Dim cAltura As String
            Dim dtUbicacion As New DataTable
            ' Looks up the location by matching CodigoUbicacion against the EAN column. Only the
            ' first returned row is used.
            ConsultaSQL("SELECT Almacenes.Nombre AS NombreAlmacen, Alturas.NAlmacen, Alturas.NPasillo, Alturas.Hilera, Alturas.Altura FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen WHERE EAN='" & Replace(CodigoUbicacion, "'", "''") & "'", dtUbicacion, -1)
            If dtUbicacion.Rows.Count > 0 Then
                cNAlmacen = ExtraeCampo(dtUbicacion.Rows(0)("NAlmacen"), "", "dd/MM/yy")
                cNombreAlmacen = ExtraeCampo(dtUbicacion.Rows(0)("NombreAlmacen"), "", "dd/MM/yy")
                cNPasillo = ExtraeCampo(dtUbicacion.Rows(0)("NPasillo"), "", "dd/MM/yy")
                cHilera = ExtraeCampo(dtUbicacion.Rows(0)("Hilera"), "", "dd/MM/yy")
                cAltura = ExtraeCampo(dtUbicacion.Rows(0)("Altura"), "", "dd/MM/yy")
            End If

            ' Maps the configured port name to the library's numeric port code. Any other name
            ' opens no port before the readiness check.
            Select Case ImpresoraEtiquetas.Puerto
                Case "LPT1"
                    ImpresionEtiquetas.openport("0")
                Case "COM1"
                    ImpresionEtiquetas.openport("1")
                Case "COM2"
                    ImpresionEtiquetas.openport("2")
                Case "COM3"
                    ImpresionEtiquetas.openport("3")
                Case "COM4"
                    ImpresionEtiquetas.openport("4")
                Case "LPT2"
                    ImpresionEtiquetas.openport("5")
            End Select
            'verificar conexion
            If ImpresionEtiquetas.isready() = 0 Then
                MsgBox("La impresora de etiquetas está apagada o no se han configurado correctamente las comunicaciones", 64)
                ' The port is closed here because the Finally block below is not reached yet when
                ' this return happens.
                ImpresionEtiquetas.closeport()
                Return False
            End If


            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(ImpresoraEtiquetas.RutaUbicaciones, System.Text.Encoding.Default)
            Dim UltVrP As Integer

            Try
            Do
                ' ReadLine returns Nothing for an empty file. VB treats Nothing as "" in Left and in
                ' the <> "" test, so that pass sends nothing.
                sLinea = sr.ReadLine

                ' A line starting with V declares a placeholder. For "V01,x,HILERA", Val(Mid)
                ' gives 1 and BuscaCaracter finds the second comma, so the text after it
                ' ("HILERA") selects cHilera for slot 1.
                If Strings.Left(sLinea, 1) = "V" Then
                    VrP = Val(Mid(sLinea, 2, 2))
                    ' UltVrP stays one past the highest slot declared so far. Placeholders with
                    ' higher numbers are therefore not replaced on lines that come before their
                    ' declaration.
                    If UltVrP < VrP + 1 Then UltVrP = VrP + 1
                    Select Case UCase(Mid(sLinea, BuscaCaracter(sLinea, ",", 2) + 1))
                        Case "NALMACEN"
                            ' A NALMACEN field receives the code passed in, since Select Case
                            ' takes the first matching case.
                            Articulo(VrP) = CodigoUbicacion
                        Case "NOMBREALMACEN"
                            Articulo(VrP) = cNombreAlmacen
                        Case "NALMACEN"
                            Articulo(VrP) = cNAlmacen
                        Case "NPASILLO"
                            Articulo(VrP) = cNPasillo
                        Case "HILERA"
                            Articulo(VrP) = cHilera
                        Case "ALTURA"
                            Articulo(VrP) = cAltura
                    End Select
                End If
                For VrP = 0 To UltVrP - 1
                    ' Replaces each "^Vnn" with its slot value. Format(1,"00") gives "01", so
                    ' "^V01" becomes the row name in the example above. Declaration lines also
                    ' pass through this step and are sent.
                    sLinea = Replace(sLinea, "^V" & Format(VrP, "00"), Articulo(VrP))
                Next
                If sLinea <> "" Then
                    ' Accents are removed and each command ends with a carriage return before it
                    ' is sent to the printer.
                    ImpresionEtiquetas.sendcommand(QuitarAcentos(sLinea) & Chr(13))
                End If
            Loop Until sr.EndOfStream
            Finally
                sr.Close()
                ImpresionEtiquetas.closeport()
            End Try
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the Posicion-th occurrence of Caracter, or -1 if there are
    ''' fewer occurrences. For example, BuscaCaracter("a,b,c", ",", 2) returns 4.
    ''' </summary>
    Private Shared Function BuscaCaracter(ByVal Texto As String, ByVal Caracter As String, Optional ByVal Posicion As Integer = 1) As Integer
        Dim Vp As Integer
        Dim Veces As Integer

        BuscaCaracter = -1
        For Vp = 1 To Len(Texto)
            If Mid(Texto, Vp, Len(Caracter)) = Caracter Then
                Veces += 1
                If Veces = Posicion Then
                    BuscaCaracter = Vp
                    Exit For
                End If
            End If
        Next Vp
    End Function
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If TablaPasillos.SelectedCells.Count > 0 Then
            ' Second argument 1 prints every height of the selected aisle.
            ImprimirUbicaciones(0, 1)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If TablaPasillos.SelectedCells.Count > 0 Then
            ImprimirUbicaciones(1, 1)
        End If
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If listaAlmacenes.SelectedItems.Count > 0 Then
            ' Second argument 0 prints every height of the selected warehouse.
            ImprimirUbicaciones(0, 0)
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If listaAlmacenes.SelectedItems.Count > 0 Then
            ImprimirUbicaciones(1, 0)
        End If
    End Sub

    Private Sub ImprimirUbicaciones(ByVal TipoImpresion As Integer, ByVal TipoUbicacion As String)
        Dim dsImpr As New DataSetImp
        Dim ds As DataSet
        Dim strFiltro As String
        Dim Fila As DataRow
        ' Each scope adds filters to the query: the warehouse always, then the aisle, then the
        ' row, each read from the first selected item or cell.
        If TipoUbicacion = 0 Then
            strFiltro = " AND NAlmacen = '" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "'"
        ElseIf TipoUbicacion = 1 Then
            strFiltro = " AND NAlmacen = '" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "' AND NPasillo='" & Replace(TablaPasillos.Columns(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "'"
        ElseIf TipoUbicacion = 2 Then
            strFiltro = " AND NAlmacen = '" & Replace(listaAlmacenes.SelectedItems(0).Text, "'", "''") & "' AND NPasillo='" & Replace(TablaPasillos.Columns(TablaPasillos.SelectedCells(0).ColumnIndex).Name, "'", "''") & "' AND Hilera='" & Replace(TablaHileras.Columns(TablaHileras.SelectedCells(0).ColumnIndex).Name, "'", "''") & "'"
        End If
        ' "WHERE 1=1" allows the filter to be added with a leading AND. Heights are listed by
        ' aisle and row, highest first.
        ConsultaSQL("SELECT *  FROM Alturas  WHERE 1=1 " & strFiltro & " ORDER BY npasillo,hilera,altura desc ", ds)
        For Each Fila In ds.Tables(0).Rows
            If TipoImpresion = 0 Then
                ' The report row carries the code warehouse-aisle-row-height wrapped in asterisks.
                ' For example, 01, A, 3, 2 gives "*01-A-3-2*".
                dsImpr.Ubicaciones.AddUbicacionesRow(listaAlmacenes.SelectedItems(0).Text, Fila("NPasillo"), Fila("Hilera"), Fila("Altura"), "*" & listaAlmacenes.SelectedItems(0).Text & "-" & Fila("NPasillo") & "-" & Fila("Hilera") & "-" & Fila("Altura") & "*")
            ElseIf TipoImpresion = 1 Then
                ' Labels are printed one height at a time without asterisks. The Boolean result is
                ' ignored, so a failure does not stop the loop.
                Call ImprimirEtiquetaUbicacion(listaAlmacenes.SelectedItems(0).Text & "-" & Fila("NPasillo") & "-" & Fila("Hilera") & "-" & Fila("Altura"))
            End If

        Next
        ' The report is shown only after every row has been added to dsImpr.
        If TipoImpresion = 0 Then
            Dim Imprimir As New dlgImprimir
            Imprimir.Owner = Me
            Dim rpt As New fichaAlmacen
            rpt.SetDataSource(dsImpr)
            Imprimir.Impresora.ReportSource = rpt
            Imprimir.Impresora.Refresh()
            Imprimir.ShowDialog()
        End If
    End Sub


    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick

    End Sub
    Private Sub TablaHileras_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaHileras.CellContentClick

    End Sub


End Class
