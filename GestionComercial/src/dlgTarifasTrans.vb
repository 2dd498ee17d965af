' Edits one carrier's price table as a grid, with one row per zone and one column per Baremo
' value, and saves it back to TarifasTrans. A carrier can be chosen by typing its code and
' pressing Enter, through the search dialog, or through the carriers dialog. Each of these paths
' reads the carrier row, uses its TiposBultos flag to show or hide the package-type combo, fills
' that combo, and calls CargaTabla to rebuild the grid. Guardar first deletes the stored prices
' for the carrier, or only for the chosen package type, and then inserts one row per non-empty
' price cell. While a price cell is being edited, its editing control's TextChanged is routed to
' FormatoTextBox; the handler is added in EditingControlShowing and removed in CellEndEdit.
Imports System.Windows.Forms.Form
Imports System.Data
Imports System.Data.SqlClient

Public Class dlgTarifasTrans
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    Dim Filtro As String
    Dim Archivado As Boolean
    Dim NAlbaran As String
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' Holds the grid's text editing control for the cell being edited, so CellEndEdit can detach
    ''' the TextChanged handler attached in EditingControlShowing.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    Dim EditingControlCar As DataGridViewTextBoxEditingControl

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub dlgTarifasTrans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub txtNTransportista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNTransportista.KeyDown
        Dim rs As New DataSet
        ' Enter with text looks the carrier up; Enter on an empty box opens the search dialog
        ' instead.
        If e.KeyCode = Keys.Enter And txtNTransportista.Text <> "" Then
            ' The leading % matches any code that ends with the typed text; the shortest comes first,
            ' so the typed code itself is used when it exists, else the first returned row.
            ModuloComun.ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista LIKE '%" & Replace(Trim(txtNTransportista.Text), "'", "''") & "' ORDER BY LEN(NTransportista)", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                ' TiposBultos decides whether prices are split by package type; CargaTabla and
                ' Guardar later test cbTipo.Visible rather than re-reading this flag.
                If ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("TiposBultos"), False, "dd/MM/yy") Then
                    cbTipo.Visible = True
                    Label1.Visible = True
                    ' Filling the combo selects its first item, which fires
                    ' cbTipo_SelectedIndexChanged and reloads the grid from
                    ' txtNTransportista.Text, so the text box must already hold the carrier code.
                    Call CargaComboTiposBultos(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
                Else
                    cbTipo.Visible = False
                    Label1.Visible = False
                    cbTipo.Items.Clear()
                End If
                Call CargaTabla(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
            Else
                ' With no matching carrier, the code is cleared and focus stays on the box; the
                ' grid keeps its previous contents.
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If
        ElseIf e.KeyCode = Keys.Enter And txtNTransportista.Text = "" Then
            btnBuscarTransportista.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Lists the carrier's package types. Clearing resets SelectedIndex to -1, so setting it to 0
    ''' always raises SelectedIndexChanged when at least one type exists. With no types the combo
    ''' stays empty, and its Text is what CargaTabla and Guardar use as TipoBulto.
    ''' </summary>
    Private Sub CargaComboTiposBultos(ByVal NTransportista As String)
        Dim rs2 As New DataSet
        Dim FILA As DataRow

        ModuloComun.ConsultaSQL("Select * from TiposBultos Where NTransportista='" & Replace(NTransportista, "'", "''") & "'", rs2)
        cbTipo.Items.Clear()
        For Each FILA In rs2.Tables(0).Rows
            cbTipo.Items.Add(ModuloComun.ExtraeCampo(FILA("Tipo"), "", "dd/MM/yy"))
        Next
        If cbTipo.Items.Count > 0 Then
            cbTipo.SelectedIndex = 0
        End If
    End Sub
    Private Sub txtNTransportista_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNTransportista.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub
    Private Sub btnBuscarTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTransportista.Click
        Dim f As New dlgBuscador
        Dim rs As New DataSet
        f.Owner = Me
        f.TipoBuscador = dlgBuscador.Buscadores.Transportistas
        f.ShowDialog()
        ' An empty Codigo means the search ended without a choice. Otherwise the carrier row is
        ' re-read by exact code and handled the same way as the Enter path.
        If f.Codigo <> "" Then
            txtNTransportista.Text = f.Codigo
            lbTransportista.Text = f.Nombre
            ModuloComun.ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista ='" & Replace(f.Codigo, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                If ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("TiposBultos"), False, "dd/MM/yy") Then
                    cbTipo.Visible = True
                    Label1.Visible = True
                    Call CargaComboTiposBultos(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
                Else
                    Label1.Visible = False
                    cbTipo.Visible = False
                    cbTipo.Items.Clear()
                End If
                Call CargaTabla(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
            Else
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If
        End If
    End Sub
    Private Sub btnTransportistas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransportistas.Click
        Dim fTransportistas As New dlgTransportistas
        fTransportistas.Owner = Me
        fTransportistas.Origen = True
        fTransportistas.ShowDialog()

        ' Only a confirmed choice from the carriers dialog loads the carrier; closing it otherwise
        ' leaves the form unchanged.
        If fTransportistas.Ok = True Then
            Dim rs As New DataSet
            txtNTransportista.Text = fTransportistas.Codigo
            lbTransportista.Text = fTransportistas.Descripcion
            ModuloComun.ConsultaSQL("SELECT * FROM Transportistas WHERE NTransportista ='" & Replace(fTransportistas.Codigo, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                txtNTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy")
                lbTransportista.Text = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                If ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("TiposBultos"), False, "dd/MM/yy") Then
                    cbTipo.Visible = True
                    Label1.Visible = True
                    Call CargaComboTiposBultos(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
                Else
                    Label1.Visible = False
                    cbTipo.Visible = False
                    cbTipo.Items.Clear()
                End If
                Call CargaTabla(ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("NTransportista"), "", "dd/MM/yy"))
            Else
                txtNTransportista.Text = ""
                txtNTransportista.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. Column 0 is read-only and shows zone names, with each zone
    ''' code kept in the cell Tag. Every other column has the Baremo value as its Name and a display
    ''' text as its HeaderText. Each cell gets the matching TarifasTrans price, or "0" when none
    ''' exists.
    ''' </summary>
    Private Sub CargaTabla(ByVal NTransportista As String)
        Dim FILA As DataRow
        Dim rsZonas As New DataSet
        Dim rsBaremo As New DataSet
        Dim rsP As New DataSet
        Dim i As Integer
        Dim R As Integer
        Dim X As Integer

        Grid.AllowUserToOrderColumns = False
        Grid.AllowUserToResizeColumns = False
        Grid.AllowUserToResizeRows = False

        Grid.Columns.Clear()
        i = 1
        ' Baremos are read in ascending order, so the columns run from the lowest value to the
        ' highest.
        ModuloComun.ConsultaSQL("Select Baremo from Baremos Where NTransportista='" & Replace(NTransportista, "'", "''") & "' Order BY Baremo", rsBaremo)
        Grid.Columns.Add("Baremos", "")
        Grid.Columns(0).ReadOnly() = True
        Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Grid.Columns(0).Width = 80
        Dim AlineacionCenter As New DataGridViewCellStyle
        AlineacionCenter.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim BM As Boolean = True
        Dim rs As New DataSet
        Dim Minimo As Boolean
        Dim Maximo As Boolean
        ' The carrier's minimo and maximo flags only change how the first and last headers are
        ' labelled; a carrier with no row leaves both off.
        ModuloComun.ConsultaSQL("Select minimo,maximo from Transportistas Where NTransportista='" & Replace(NTransportista, "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            Minimo = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("minimo"), False, "dd/MM/yy")
            Maximo = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("maximo"), False, "dd/MM/yy")
        Else
            Minimo = False
            Maximo = False
        End If
        If rsBaremo.Tables(0).Rows.Count > 0 Then
            For Each FILA In rsBaremo.Tables(0).Rows
                ' Example: with baremos 5, 10 and 20 and both flags set, the headers are "5 m",
                ' "10" and "20 M". With a single baremo, the first branch wins and it is shown as
                ' "X m".
                If i = 1 And Minimo = True Then
                    Grid.Columns.Add(ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy") & " m")
                ElseIf i = rsBaremo.Tables(0).Rows.Count And Maximo = True Then
                    Grid.Columns.Add(ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy") & " M")
                Else
                    Grid.Columns.Add(ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(FILA("Baremo"), "", "dd/MM/yy"))
                End If
                Grid.Columns(i).Width = 60
                Grid.Columns(i).ReadOnly() = False
                Grid.Columns(i).DefaultCellStyle = AlineacionCenter
                Grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                i = i + 1
            Next
        Else

            ' With no baremos, a single unnamed column with an empty header is added. The empty
            ' header makes loading query "Baremo is null" and makes saving insert a null Baremo.
            ' That price column is read-only here.
            Grid.Columns.Add("", "")
            Grid.Columns(1).ReadOnly() = True

            Grid.Columns(0).Width = 60
            Grid.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            Grid.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        End If
        Grid.Columns(Grid.Columns.Count - 1).Width = 60

        i = 0
        Dim AlineacionCenter2 As New DataGridViewCellStyle
        AlineacionCenter2.Alignment = DataGridViewContentAlignment.MiddleRight
        ModuloComun.ConsultaSQL("Select * from Zonas Where NTransportista='" & Replace(NTransportista, "'", "''") & "' Order by NZona", rsZonas)
        For Each FILA In rsZonas.Tables(0).Rows
            Dim filaEstado As New DataGridViewRow()
            filaEstado.CreateCells(Grid)
            filaEstado.Cells(0).Value = ModuloComun.ExtraeCampo(FILA("Nombre"), "", "dd/MM/yy")
            filaEstado.Cells(0).Tag = ModuloComun.ExtraeCampo(FILA("NZona"), "", "dd/MM/yy")
            ' One query runs per zone and column, filtered by package type when the combo is
            ' visible.
            For R = 1 To Grid.Columns.Count - 1
                If cbTipo.Visible = True Then
                    ' Commas in the column Name are turned into periods so a decimal baremo is
                    ' sent in SQL form, for example "2,5" becomes '2.5'. An empty header selects
                    ' the null-baremo price.
                    ModuloComun.ConsultaSQL("Select * from TarifasTrans  where TipoBulto='" & Replace(cbTipo.Text, "'", "''") & "' and NTransportista='" & Replace(NTransportista, "'", "''") & "' and NZona='" & Replace(ModuloComun.ExtraeCampo(FILA("NZona"), "", "dd/MM/yy"), "'", "''") & "' and Baremo" & IIf(Grid.Columns(R).HeaderText = "", " is null", "='" & Replace(Replace(Grid.Columns(R).Name, ",", "."), "'", "''") & "'") & "", rsP)
                    If rsP.Tables(0).Rows.Count > 0 Then
                        filaEstado.Cells(R).Value = ModuloComun.ExtraeCampo(rsP.Tables(0).Rows(0).Item("Precio"), "", "dd/MM/yy")
                    Else
                        ' A missing price shows as "0", so saving afterwards stores an explicit 0
                        ' for that zone and baremo.
                        filaEstado.Cells(R).Value = "0"
                    End If
                Else
                    ModuloComun.ConsultaSQL("Select * from TarifasTrans  where NTransportista='" & Replace(NTransportista, "'", "''") & "' and NZona='" & Replace(ModuloComun.ExtraeCampo(FILA("NZona"), "", "dd/MM/yy"), "'", "''") & "' and Baremo" & IIf(Grid.Columns(R).HeaderText = "", " is null", "='" & Replace(Replace(Grid.Columns(R).Name, ",", "."), "'", "''") & "'") & "", rsP)
                    If rsP.Tables(0).Rows.Count > 0 Then
                        filaEstado.Cells(R).Value = ModuloComun.ExtraeCampo(rsP.Tables(0).Rows(0).Item("Precio"), "", "dd/MM/yy")
                    Else
                        filaEstado.Cells(R).Value = "0"
                    End If
                End If
            Next
            Grid.Rows.Insert(i, filaEstado)
            i = i + 1
        Next

        ' Size is 60 pixels per column plus 30, capped at 957; for example, 5 columns give 330.
        ' Height is 22 per row plus 43, capped at 572; for example, 10 rows give 263.
        If Grid.Columns.Count * 60 + 30 > 957 Then
            Grid.Width = 957
        Else
            Grid.Width = Grid.Columns.Count * 60 + 30
        End If
        If Grid.Rows.Count * 22 + 43 > 572 Then
            Grid.Height = 572
        Else
            Grid.Height = Grid.Rows.Count * 22 + 43
        End If
        ' Clears the default selection and selects the first price cell, skipping the read-only
        ' zone name column.
        If Grid.Rows.Count > 0 Then
            For X = 0 To Grid.SelectedCells.Count - 1
                Grid.SelectedCells(X).Selected = False
            Next
            If Grid.Rows(0).Cells.Count > 1 Then
                Grid.Rows(0).Cells(1).Selected = True
            End If
        End If
    End Sub

    Private Sub dlgTarifasTrans_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The control box is removed on every resize, so the form is closed through btnCerrar.
        ControlBox = False
    End Sub
    Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellClick
        If Grid.SelectedCells.Count > 0 Then
            ' BeginEdit(True) opens the editor with the whole value selected, so typing replaces
            ' the price straight away.
            Grid.BeginEdit(True)
        End If
    End Sub

    Private Sub Grid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellContentClick

    End Sub
    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub
    Sub editingControlCar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' The grid reuses its editing control between cells. Without detaching here, each edit would
    ''' add another handler and FormatoTextBox would run several times per keystroke.
    ''' </summary>
    Private Sub Grid_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        If Not EditingControlCar Is Nothing Then
            RemoveHandler EditingControlCar.TextChanged, AddressOf editingControlCar_TextChanged
        End If
    End Sub
    Private Sub Grid_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid.EditingControlShowing
        If Grid.SelectedCells.Count > 0 Then
            ' Only price columns get the formatting handler; column 0 is the read-only zone name.
            If Grid.SelectedCells(0).ColumnIndex > 0 Then
                EditingControlNum = e.Control
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Call Guardar()
    End Sub
    ''' <summary>
    ''' Saves the whole grid as the carrier's tariff. The steps are: commit the edit, check that the
    ''' carrier exists, check that there are price columns, ask for confirmation, lock the UI,
    ''' delete the stored rows, and insert the grid values.
    ''' </summary>
    Private Sub Guardar()
        Dim rs As New DataSet
        Dim NZona As String
        Dim NTransportista2 As String
        Dim Baremo As Double
        Dim Precio As Double

        ' Commits the cell being edited; otherwise its typed value would not be in Cell.Value and
        ' would be lost.
        Grid.EndEdit()
        ModuloComun.ConsultaSQL("Select * from Transportistas Where NTransportista='" & Replace(txtNTransportista.Text, "'", "''") & "'", rs)
        If rs.Tables(0).Rows.Count > 0 Then
            NTransportista2 = ModuloComun.ExtraeCampo(rs.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
        Else
            MsgBox("Debe escojer un transportista valido para poder guardar la tarifa.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' One column or fewer means only the zone column, or nothing, so there are no prices to
        ' store.
        If Grid.ColumnCount <= 1 Then
            MsgBox("No hay ningun dato en la tarifa para guardar", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Se va a guardar la tarifa actual para el transportista " & NTransportista2 & " , ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' DoEvents lets the disabled state repaint before the long run of deletes and inserts.
        Grid.Enabled = False
        gbTransportista.Enabled = False
        Application.DoEvents()
        If cbTipo.Visible = False Then
            ' Without package types, every tariff row of the carrier is replaced. With types, only
            ' the rows of the type in cbTipo are replaced, and other types stay as they were.
            Call ModuloComun.EjecutaSQL("Delete TarifasTrans" & " WHere NTransportista='" & Replace(txtNTransportista.Text, "'", "''") & "'", True, Nothing, Nothing)
        Else
            Call ModuloComun.EjecutaSQL("Delete TarifasTrans WHere NTransportista='" & Replace(txtNTransportista.Text, "'", "''") & "' and TipoBulto='" & Replace(cbTipo.Text, "'", "''") & "'", True, Nothing, Nothing)
        End If
        For X = 0 To Grid.Rows.Count - 1
            For y = 1 To Grid.Rows(X).Cells.Count - 1
                If CStr(Grid.Rows(X).Cells(y).Value) <> "" Then
                    ' The cell value is converted to Double under the current culture. Text that
                    ' cannot convert raises an exception, and the rows inserted up to that point
                    ' are kept.
                    Precio = Grid.Rows(X).Cells(y).Value

                    NZona = Grid.Rows(X).Cells(0).Tag
                    ' Baremo is only set for named columns; the empty-header column is stored with
                    ' a null Baremo instead.
                    If Grid.Columns(y).HeaderText <> "" Then Baremo = Grid.Columns(y).Name

                    ' Numbers are turned into text with the culture's decimal comma replaced by a
                    ' period, so a price of 12,5 is sent as '12.5'. TipoBulto is null when the
                    ' combo is hidden.
                    Call ModuloComun.EjecutaSQL("Insert into TarifasTrans (NTransportista,NZona,Baremo,Precio,TipoBulto) values ('" & Replace(txtNTransportista.Text, "'", "''") & "','" & Replace(NZona, "'", "''") & "'," & IIf(Grid.Columns(y).HeaderText = "", "null", "'" & Replace(Baremo, ",", ".") & "'") & ",'" & Replace(Precio, ",", ".") & "'," & IIf(cbTipo.Visible = True, "'" & Replace(cbTipo.Text, "'", "''") & "'", "null") & ")", True, Nothing, Nothing)
                End If
            Next y
        Next X
        MsgBox("Tarifa guardada correctamente", MsgBoxStyle.Information)
        ' Re-enables editing only after every insert has finished.
        Grid.Enabled = True
        gbTransportista.Enabled = True
        Application.DoEvents()
    End Sub
    Private Sub cbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipo.SelectedIndexChanged
        ' Changing the package type reloads the grid with that type's prices, so edits not yet
        ' saved for the previous type are discarded.
        Call CargaTabla(txtNTransportista.Text)
    End Sub
End Class
