' Prints customer address labels onto sheets that hold a grid of labels, and can show a print
' preview first. On load, customers are read into BufferEtiq and listed in Tabla. The last label
' format code and the label printer name are restored from the current user's registry, and
' setting the format code fires ActuDatosEtiq, which loads margins, label size, spacing, grid size
' and paper name. Printing or previewing reloads BufferEtiq from the ticked rows, copies it into
' BufferEtiq2 shifted by the chosen starting position, and resets the sheet counters.
' Documento_PrintPage then draws one sheet per call, advancing NHoja between calls. BufferEtiq is
' kept with one trailing spare slot, so N entries occupy N+1 elements.
Imports Microsoft.Win32
Imports System.Drawing.Printing
Public Class dlgImprimirEtiquetasHoja
    Private Impresora As String
    ''' <summary>
    ''' Every printed coordinate, a sum of format and field offsets, is multiplied by this factor
    ''' before being passed to DrawString.
    ''' </summary>
    Private Const APulgada As Double = 3.94
    Private TextoFuente As String

    ''' <summary>
    ''' NEtiquetas counts label positions, including the blank ones skipped before the starting
    ''' label. NHojas and NHoja are the sheet count and the current sheet, and NHoja persists across
    ''' PrintPage calls. Filas and Columnas describe the grid on one sheet.
    ''' </summary>
    Private NEtiquetas, NLineas, NEtiqueta, NHojas, NHoja, Filas, Columnas As Integer
    Private MargenX, MargenY, EtiquetaX, EtiquetaY As Single
    Private SeparacionY, SeparacionX As Single
    ''' <summary>
    ''' Papel is not reset between runs, so it keeps the last paper size matched by name.
    ''' </summary>
    Private Papel As PaperSize = Nothing
    Private TextoPapel As String
    ''' <summary>
    ''' BufferEtiq2 is the print-ordered copy of BufferEtiq, with index equal to label position
    ''' across all sheets. Leading positions before the starting label hold empty Etiq values.
    ''' </summary>
    Private BufferEtiq2(0) As Etiq


    Private Sub dlgImprimirEtiquetasHoja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)

        Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\EtiquetaHoja", True)

        ' Si la clave no existe la crea
        If rkApp Is Nothing Then rkApp = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\EtiquetaHoja")
        ' Assigning the stored code fires lbNEtiqueta_TextChanged, so the format geometry is
        ' loaded before the user acts.
        If Not rkApp Is Nothing Then lbNEtiqueta.Text = rkApp.GetValue("NEtiqueta", "")
        rkApp.Close()

        rkApp = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\Impresoras", True)
        ' Si la clave no existe la crea
        If rkApp Is Nothing Then rkApp = Registry.CurrentUser.CreateSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\Impresoras")
        ' Impresora is checked only when printing; the preview takes its printer from
        ' ImpresorasDef instead.
        If Not rkApp Is Nothing Then Impresora = rkApp.GetValue("ImpresoraEtiq", "")

        rkApp.Close()

        CargarClientes()

        ' With the spare-slot convention, a length of 1 means no customers, so the list stays
        ' empty. Each row's text is its 1-based position, and SubItems(1) holds the customer code
        ' that CargarSeleccionados and btnQuitar_Click later match on.
        If BufferEtiq.GetLength(0) > 1 Then
            For i As Integer = 0 To BufferEtiq.GetLength(0) - 2
                With Tabla.Items.Add((i + 1).ToString)
                    .SubItems.Add(BufferEtiq(i).CodCliente)
                    .SubItems.Add(BufferEtiq(i).Nombre)
                    .Checked = False
                End With
            Next
        End If
        btnQuitar.Enabled = False

    End Sub
    ''' <summary>
    ''' Customers are appended to whatever BufferEtiq already holds, in NCLIENTE order. The right
    ''' outer join keeps customers whose town, province or country does not resolve, and the missing
    ''' names come through ExtraeCampo as empty strings.
    ''' </summary>
    Private Sub CargarClientes()
        Dim dtsCliente As New DataSet()
        Dim drwCliente As DataRow

        ConsultaSQL("SELECT Clientes.*, Poblaciones.Nombre AS Poblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia   " & _
                    "FROM Paises INNER JOIN  Provincias ON Paises.Codigo = Provincias.NPais INNER JOIN " & _
                    " Poblaciones ON Provincias.Codigo = Poblaciones.NProvincia AND Paises.Codigo = Poblaciones.NPais RIGHT OUTER JOIN " & _
                    " Clientes ON Provincias.NPais = Clientes.NPais AND Provincias.Codigo = Clientes.NProvincia AND Paises.Codigo = Clientes.NPais AND  " & _
                    " Poblaciones.NProvincia = Clientes.NProvincia AND Poblaciones.NPais = Clientes.NPais AND  " & _
                    " Poblaciones.Codigo = Clientes.NPoblacion ORDER BY NCLIENTE", dtsCliente)

        For Each drwCliente In dtsCliente.Tables(0).Rows
            ' Growing by one and filling index Length-2 writes into the previous spare slot and
            ' leaves a new empty one at the end. For example, length 1 becomes 2, index 0 is
            ' filled and index 1 stays spare.
            ReDim Preserve BufferEtiq(BufferEtiq.GetLength(0))
            BufferEtiq(BufferEtiq.GetLength(0) - 2).CodCliente = ExtraeCampo(drwCliente("NCLiente"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Nombre = ExtraeCampo(drwCliente("Nombre"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Direccion = ExtraeCampo(drwCliente("Direccion"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Poblacion = ExtraeCampo(drwCliente("Poblacion"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Provincia = ExtraeCampo(drwCliente("Provincia"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Pais = ExtraeCampo(drwCliente("Pais"), "", "dd/MM/yy")
            BufferEtiq(BufferEtiq.GetLength(0) - 2).Telefono = ExtraeCampo(drwCliente("Telefono"), "", "dd/MM/yy")
        Next
    End Sub
    ''' <summary>
    ''' BufferEtiq is rebuilt from scratch, with one query per ticked row keyed by the customer code
    ''' in SubItems(1). Unticked rows are left out, so the buffer afterwards reflects only the
    ''' current selection.
    ''' </summary>
    Private Sub CargarSeleccionados()
        Dim dtsCliente As New DataSet()
        Dim drwCliente As DataRow
        ReDim BufferEtiq(0)

        For i As Integer = 0 To Tabla.Items.Count - 1
            If Tabla.Items(i).Checked Then
                ConsultaSQL("SELECT Clientes.*, Poblaciones.Nombre AS Poblacion, Paises.Nombre As Pais, Provincias.Nombre As Provincia   " & _
                      "FROM Paises INNER JOIN  Provincias ON Paises.Codigo = Provincias.NPais INNER JOIN " & _
                      " Poblaciones ON Provincias.Codigo = Poblaciones.NProvincia AND Paises.Codigo = Poblaciones.NPais RIGHT OUTER JOIN " & _
                      " Clientes ON Provincias.NPais = Clientes.NPais AND Provincias.Codigo = Clientes.NProvincia AND Paises.Codigo = Clientes.NPais AND  " & _
                      " Poblaciones.NProvincia = Clientes.NProvincia AND Poblaciones.NPais = Clientes.NPais AND  " & _
                      " Poblaciones.Codigo = Clientes.NPoblacion Where NCliente='" & Replace(Tabla.Items(i).SubItems(1).Text, "'", "''") & "'", dtsCliente)

                For Each drwCliente In dtsCliente.Tables(0).Rows
                    ReDim Preserve BufferEtiq(BufferEtiq.GetLength(0))
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).CodCliente = ExtraeCampo(drwCliente("NCLiente"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Nombre = ExtraeCampo(drwCliente("Nombre"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Direccion = ExtraeCampo(drwCliente("Direccion"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Poblacion = ExtraeCampo(drwCliente("Poblacion"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Provincia = ExtraeCampo(drwCliente("Provincia"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Pais = ExtraeCampo(drwCliente("Pais"), "", "dd/MM/yy")
                    BufferEtiq(BufferEtiq.GetLength(0) - 2).Telefono = ExtraeCampo(drwCliente("Telefono"), "", "dd/MM/yy")
                Next
            End If
        Next

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The steps are: reload the ticked customers, settle the label format, validate the printer
    ''' and starting label, persist the format, lay the labels out in BufferEtiq2, select the paper,
    ''' and print.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        CargarSeleccionados()

        If BufferEtiq.GetLength(0) <= 1 Then
            MsgBox("No hay etiquetas a imprimir.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim frmImprEtiq As New dlgImprFormEtiq
        frmImprEtiq.Owner = Me

        'Cargar todas las Etiquetas
        If Len(lbNEtiqueta.Text) = 6 Then frmImprEtiq.cmbFormatoEtiq.Items.Add(lbNEtiqueta.Text & " - " & lbEtiqueta.Text)

        ' Entries with a label path offer their TipoEtiq in the format combo, and a type is added
        ' only when FindStringExact does not already find it.
        For i As Integer = 0 To BufferEtiq.GetLength(0) - 2
            If BufferEtiq(i).RutaEtiq <> "" Then
                frmImprEtiq.cmbFormatoEtiq.SelectedIndex = frmImprEtiq.cmbFormatoEtiq.FindStringExact(BufferEtiq(i).TipoEtiq)
                If frmImprEtiq.cmbFormatoEtiq.SelectedIndex < 0 Then
                    frmImprEtiq.cmbFormatoEtiq.Items.Add(BufferEtiq(i).TipoEtiq)
                End If
            End If
        Next

        ' Si hay mas de un formato de etiqueta, pedirlo
        If frmImprEtiq.cmbFormatoEtiq.Items.Count >= 1 Then
            ' The dialog is skipped only when the single combo entry is the stored, well-formed
            ' format, because its geometry is already loaded.
            If Len(lbNEtiqueta.Text) = 6 And frmImprEtiq.cmbFormatoEtiq.Items.Count = 1 Then
            Else
                If frmImprEtiq.ShowDialog() = DialogResult.OK Then
                    ' Assigning the text fires TextChanged, and ActuDatosEtiq is then called again
                    ' explicitly.
                    lbNEtiqueta.Text = frmImprEtiq.cmbFormatoEtiq.Text
                    ActuDatosEtiq()
                Else
                    Exit Sub
                End If
            End If
        Else
            MsgBox("No se ha indicado el formato de etiqueta para la impresion", MsgBoxStyle.Information)
            Exit Sub
        End If


        If lbNEtiqueta.Text = "" Then
            MsgBox("No se ha indicado el formato de etiqueta para la impresion", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Impresora = "" Then
            MsgBox("Debe seleccionar una impresora para imprimir las etiquetas", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The starting label must be between 1 and Filas*Columnas, the number of labels on one
        ' sheet, so it can only shift labels within the first sheet.
        If txtEtiquetaInicio.Text = "" OrElse txtEtiquetaInicio.Text = 0 Or txtEtiquetaInicio.Text > Filas * Columnas Then
            MsgBox("Debe introducir el número de etiqueta válido a partir del cual se imprimirá", MsgBoxStyle.Exclamation)
            txtEtiquetaInicio.Focus()
            Exit Sub
        End If


        ' The key exists at this point because the Load handler creates it when it is missing.
        Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\EtiquetaHoja", True)
        rkApp.SetValue("NEtiqueta", lbNEtiqueta.Text)
        rkApp.Close()

        'Debe indicar cuantas vueltas te tienes que dar
        NEtiquetas = BufferEtiq.Length - 1 + CDbl(txtEtiquetaInicio.Text) - 1
        ' NEtiquetas counts label positions, which is the entries plus the skipped leading
        ' positions. For example, 5 customers starting at label 3 on a 2-column, 3-row sheet give
        ' NEtiquetas = 5 + 2 = 7, NLineas = 3 + 1 = 4 and NHojas = Fix(7/6) + 1 = 2.
        NLineas = Fix(NEtiquetas / Columnas) + IIf(NEtiquetas Mod Columnas = 0, 0, 1)
        NHojas = Fix(NEtiquetas / (Columnas * Filas)) + IIf(NEtiquetas Mod (Columnas * Filas) = 0, 0, 1)

        NHoja = 0
        ' ReDim(NEtiquetas) gives NEtiquetas+1 slots, and the loop below also copies the spare
        ' slot, which lands on the last index. With 5 entries starting at 3, entries go to indices
        ' 2 to 6 and the spare goes to 7.
        ReDim BufferEtiq2(NEtiquetas)
        For i As Integer = 0 To BufferEtiq.Length - 1
            BufferEtiq2(i + CDbl(txtEtiquetaInicio.Text) - 1) = BufferEtiq(i)
        Next

        Documento.PrinterSettings.PrinterName = Impresora

        ' The format's paper is matched by exact PaperName against the sizes the selected printer
        ' reports.
        For i As Integer = 0 To Documento.PrinterSettings.PaperSizes.Count - 1
            If Documento.PrinterSettings.PaperSizes(i).PaperName = TextoPapel Then
                Papel = Documento.PrinterSettings.PaperSizes(i)
                Exit For
            End If
        Next

        If Not Papel Is Nothing Then
            Documento.DefaultPageSettings.PaperSize = Papel
        End If

        ' Print raises PrintPage once per sheet, until a handler call leaves HasMorePages False.
        Documento.Print()

    End Sub
    ''' <summary>
    ''' Maps a field name stored in DetalleEtiquetas to the matching member of the label at that
    ''' position. An unrecognised name returns Nothing, so only the prefix text is drawn for that
    ''' field.
    ''' </summary>
    Private Function TextoCampo(ByVal Campo As String, ByVal NEtiqueta As Integer) As String
        Select Case Campo
            Case "Codigo de Cliente" : Return BufferEtiq2(NEtiqueta).CodCliente
            Case "Nombre" : Return BufferEtiq2(NEtiqueta).Nombre
            Case "Direccion" : Return BufferEtiq2(NEtiqueta).Direccion
            Case "Poblacion" : Return BufferEtiq2(NEtiqueta).Poblacion
            Case "Provincia" : Return BufferEtiq2(NEtiqueta).Provincia
            Case "Pais" : Return BufferEtiq2(NEtiqueta).Pais
            Case "Telefono" : Return BufferEtiq2(NEtiqueta).Telefono
        End Select
    End Function
    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        If MsgBox("¿Desea quitar de la lista las etiquetas seleccionadas?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            While Tabla.SelectedItems.Count > 0
                ' Entries are found by client code, since printing may have rebuilt BufferEtiq
                ' with only the ticked rows. Entries are first marked and then compacted.
                For k As Integer = 0 To BufferEtiq.GetLength(0) - 2
                    If BufferEtiq(k).CodCliente = Tabla.SelectedItems(0).SubItems(1).Text Then
                        BufferEtiq(k).CodCliente = "#ELIMINADO#"
                        Exit For
                    End If
                Next
                Tabla.Items.Remove(Tabla.SelectedItems(0))
            End While
            ' Buffer is compacted with the same spare-slot convention. Each kept entry is written
            ' into the last slot and the array then grows by one, so 3 entries with 1 removed
            ' leave a length of 3.
            Dim Buffer(0) As Etiq
            For i As Integer = 0 To BufferEtiq.GetLength(0) - 2
                If BufferEtiq(i).CodCliente <> "#ELIMINADO#" Then
                    Buffer(Buffer.GetLength(0) - 1) = BufferEtiq(i)
                    ReDim Preserve Buffer(Buffer.GetLength(0))
                End If
            Next
            ' Reallocating at the same length and copying up to Length-2 leaves the trailing slot
            ' empty.
            ReDim BufferEtiq(Buffer.GetLength(0) - 1)
            For i As Integer = 0 To Buffer.GetLength(0) - 2
                BufferEtiq(i) = Buffer(i)
            Next
            ' Renumbering keeps the item texts consecutive.
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Text = i + 1
            Next
        End If
    End Sub

    Private Sub btnBorrarBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarBuffer.Click
        If MsgBox("¿Desea borrar todas las etiquetas de la lista?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' ReDim(0) restores the empty state, a single spare slot and no entries.
            ReDim BufferEtiq(0)
            Tabla.Items.Clear()
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            btnQuitar.Enabled = True
        Else
            btnQuitar.Enabled = False
        End If
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        Dim frm As New dlgConfigEtiqueta
        frm.Owner = Me
        frm.ShowDialog()
        ' The label is blanked first, so the comparison below is against an empty string, and any
        ' non-empty code returned is assigned, which fires ActuDatosEtiq. An empty code takes the
        ' explicit call instead. The chosen code is then persisted for the next load.
        If frm.Ok Then
            lbNEtiqueta.Text = ""
            If frm.NEtiqueta <> lbNEtiqueta.Text Then
                lbNEtiqueta.Text = frm.NEtiqueta
            Else
                ActuDatosEtiq()
            End If
            Dim rkApp As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Quavoria Technology\\GestionComercial\\EtiquetaHoja", True)
            rkApp.SetValue("NEtiqueta", lbNEtiqueta.Text)
            rkApp.Close()
        Else
            ' On cancel the format data is reloaded, since the configuration dialog may have
            ' changed the stored format.
            ActuDatosEtiq()
        End If

    End Sub
    Private Sub lbNEtiqueta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNEtiqueta.TextChanged
        ActuDatosEtiq()
    End Sub
    ''' <summary>
    ''' Only a six-character code is looked up. If no row matches, the margins, grid and paper name
    ''' keep their previous values, and Filas and Columnas also drive the starting-label check. A
    ''' missing paper name falls back to the first paper size of Documento's printer.
    ''' </summary>
    Private Sub ActuDatosEtiq()
        If Len(lbNEtiqueta.Text) = 6 Then
            Dim dtsEtiqueta As New DataSet()
            ConsultaSQL("SELECT * FROM Etiquetas WHERE Codigo='" & Replace(lbNEtiqueta.Text, "'", "''") & "'", dtsEtiqueta)
            If dtsEtiqueta.Tables(0).Rows.Count > 0 Then
                lbEtiqueta.Text = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                MargenX = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("MargenX"), 0, "dd/MM/yy")
                MargenY = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("MargenY"), 0, "dd/MM/yy")
                EtiquetaX = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("EtiquetaX"), 0, "dd/MM/yy")
                EtiquetaY = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("EtiquetaY"), 0, "dd/MM/yy")
                Filas = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("Filas"), 0, "dd/MM/yy")
                Columnas = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("Columnas"), 0, "dd/MM/yy")

                SeparacionY = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("SeparacionY"), 0, "dd/MM/yy")
                SeparacionX = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("SeparacionX"), 0, "dd/MM/yy")
                TextoPapel = ExtraeCampo(dtsEtiqueta.Tables(0).Rows(0).Item("Papel"), Documento.PrinterSettings.PaperSizes(0).PaperName, "dd/MM/yy")
            End If
        Else
            lbEtiqueta.Text = ""
        End If
    End Sub

    Private Sub Documento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        Dim dtsEtiqueta As New DataSet()
        Dim dtsEtiq As New DataSet()
        Dim dwrEtiq As DataRow

        Dim NCampos, PrimeraVez As Integer
        Dim FuenteEtiq As Font
        Dim CadenaImpr As String = Nothing

        Dim CampoImpr As String, PosX, PosY As Single
        Dim X, Y As Integer
        Dim Texto As String

        ' The last sheet draws only the remaining positions. With 7 positions and 6 per sheet,
        ' sheet 0 draws 6 and sheet 1 draws 7 - 6 = 1.
        If NHoja = NHojas - 1 Then
            NCampos = NEtiquetas - NHoja * Filas * Columnas
        Else
            NCampos = Columnas * Filas
        End If

        For j As Integer = 0 To NCampos - 1
            ' Positions fill row by row. For example, with 2 columns, j = 3 gives X = 1 and Y = 1.
            X = j Mod Columnas
            Y = Fix(j / Columnas) Mod Filas

            'Selecciona formatos de etiqueta
            'Cargando Fuentes
            ConsultaSQL("SELECT Indice,Nombre,PosX,PosY,Fuente,TextoPrevio FROM DetalleEtiquetas WHERE Codigo='" & Replace(lbNEtiqueta.Text, "'", "''") & "'", dtsEtiqueta)
            For Each dwrEtiq In dtsEtiqueta.Tables(0).Rows
                CampoImpr = ExtraeCampo(dwrEtiq.Item("Nombre"), "", "dd/MM/yy")
                PosX = CInt(ExtraeCampo(dwrEtiq.Item("PosX"), 0, "dd/MM/yy"))
                PosY = CInt(ExtraeCampo(dwrEtiq.Item("PosY"), 0, "dd/MM/yy"))

                Try
                    ' Leading blank positions on the first sheet get no prefix text. If the
                    ' conversion fails, the catch keeps the Texto value from the previous
                    ' iteration.
                    Texto = IIf(NHoja = 0 And j < CInt(txtEtiquetaInicio.Text - 1), "", ExtraeCampo(dwrEtiq("TextoPrevio"), "", "dd/MM/yy"))
                Catch
                End Try
                FuenteEtiq = LeerFuente(ExtraeCampo(dwrEtiq.Item("Fuente"), TextoFuente, "dd/MM/yy"))
                ' The data index is the absolute position, so sheet 1 of a 6-label sheet starts at
                ' BufferEtiq2(6). Blank positions hold empty Etiq values, so only the prefix and
                ' the space are drawn.
                CadenaImpr = Texto & " " & TextoCampo(CampoImpr, (NHoja * Columnas * Filas + j))
                ' X offset = (MargenX + PosX + X*(SeparacionX + EtiquetaX)) * APulgada. For
                ' example, with margin 5, field offset 2, X = 1, separation 3 and width 60, it is
                ' 70 * 3.94 = 275.8. Y is computed the same way.
                e.Graphics.DrawString(CadenaImpr, FuenteEtiq, Brushes.Black, (MargenX + PosX + (X * SeparacionX) + (X * EtiquetaX)) * APulgada, (MargenY + PosY + (Y * EtiquetaY) + (Y * SeparacionY)) * APulgada, New StringFormat())
                ' The font is created per field and disposed right after drawing.
                If Not FuenteEtiq Is Nothing Then FuenteEtiq.Dispose()
            Next

            ' HasMorePages is overwritten on every position, so the value from the last position
            ' counts. On a full sheet that is not the last, the final position is the bottom-right
            ' corner, which requests another page and advances NHoja.
            If Y = Filas - 1 And X = Columnas - 1 And Not NHoja = NHojas - 1 Then
                e.HasMorePages = True
                NHoja += 1
            Else
                e.HasMorePages = False
            End If
        Next

    End Sub
    ''' <summary>
    ''' Only the name and size are read: the text before the first semicolon is the name, and
    ''' everything after it must be numeric or the size falls back to 10. For example, "Arial;12"
    ''' gives Arial 12, and "Arial;12;1" gives Arial 10. Text with no semicolon makes Mid throw, and
    ''' Nothing is returned.
    ''' </summary>
    Private Function LeerFuente(ByVal Texto As String) As Font
        'Nombre;Tamaño;Bold;Italic
        Try
            Dim Indice As Integer = InStr(Texto, ";")
            Return New Font(Mid(Texto, 1, Indice - 1), IIf(IsNumeric(Mid(Texto, Indice + 1)), Mid(Texto, Indice + 1), "10"))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Repeats the print setup without the format dialog, the printer check or the paper selection,
    ''' then shows Documento in the preview dialog, which raises PrintPage to render the sheets.
    ''' </summary>
    Private Sub btnPrevisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevisualizar.Click
        Dim dtsEtiqueta As New DataSet()

        CargarSeleccionados()
        If BufferEtiq.GetLength(0) <= 1 Then
            MsgBox("No hay etiquetas a imprimir.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If lbNEtiqueta.Text = "" Then
            MsgBox("No se ha indicado el formato de etiqueta para la impresion", MsgBoxStyle.Information)
            Exit Sub
        End If
        If txtEtiquetaInicio.Text = "" OrElse txtEtiquetaInicio.Text = 0 Or txtEtiquetaInicio.Text > Filas * Columnas Then
            MsgBox("Debe introducir el número de etiqueta válido a partir del cual se imprimirá", MsgBoxStyle.Exclamation)
            txtEtiquetaInicio.Focus()
            Exit Sub
        End If

        NEtiquetas = BufferEtiq.Length - 1 + CDbl(txtEtiquetaInicio.Text) - 1
        NLineas = Fix(NEtiquetas / Columnas) + IIf(NEtiquetas Mod Columnas = 0, 0, 1)
        NHojas = Fix(NEtiquetas / (Columnas * Filas)) + IIf(NEtiquetas Mod (Columnas * Filas) = 0, 0, 1)
        ' NHoja must be zero before the preview renders, or PrintPage would start from a later
        ' sheet.
        NHoja = 0

        ReDim BufferEtiq2(NEtiquetas)
        For i As Integer = 0 To BufferEtiq.Length - 1
            BufferEtiq2(i + CDbl(txtEtiquetaInicio.Text) - 1) = BufferEtiq(i)
        Next

        pdImpresora.PrinterSettings = New PrinterSettings()

        Try
            ' An exception from setting the printer or showing the preview is reported in a
            ' message box instead of propagating.
            Documento.PrinterSettings.PrinterName = ImpresorasDef.ImpresoraEtiq
            ppdImpresion.Document = Documento
            ppdImpresion.Refresh()
            ppdImpresion.ShowInTaskbar = False
            ppdImpresion.WindowState = FormWindowState.Maximized
            ppdImpresion.StartPosition = FormStartPosition.CenterScreen
            ppdImpresion.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try


    End Sub


    Private Sub txtEtiquetaInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEtiquetaInicio.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Checked rows decide which customers CargarSeleccionados loads for printing or preview.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        If chTodos.Checked Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Checked = True
            Next
        Else
            For i As Integer = 0 To Tabla.Items.Count - 1
                Tabla.Items(i).Checked = False
            Next
        End If
    End Sub
End Class
