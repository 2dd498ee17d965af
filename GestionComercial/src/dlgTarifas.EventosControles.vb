' Lists the tariffs and loads the one selected into the edit controls, and handles the toolbar and
' text-box events of the tariff form. GeneraTabla fills the Tabla list from the Tarifas table.
' Selecting a row in Tabla reads that tariff again by code and fills the header fields, its detail
' operations (DetalleTarifas) and its commission scales (BaremosComisionesTarifas), then turns the
' edit buttons on or off. When the form's owner is frmClientes, a double-click stores the chosen
' code, reference and name in form fields and closes the form. Importing System.Drawing.Color lets
' the row colours be written without a prefix.
Imports System.Drawing.Color

Partial Public Class dlgTarifas
    Inherits System.Windows.Forms.Form

    ' Variables públicas

    '*************************************************************************************************************
    ' Rutina para generar la tabla de tarifas del cliente
    '*************************************************************************************************************
    Private Sub GeneraTabla()
        ' Clears and rebuilds the list on every call, so calling it again after a change never
        ' duplicates rows.
        Dim Data As New DataSet
        Dim NewRow As ListViewItem

        Tabla.Items.Clear()

        ' The query turns the flags into display text: a null or '0' Desactivada gives Activa 'Sí'
        ' and '1' gives 'No', while Defecto '1' gives 'Sí'. Sorting by Defecto descending puts
        ' default tariffs first, then rows are ordered by Desactivada and Referencia.
        ConsultaSQL("SELECT NTarifa AS Codigo,Referencia,Nombre,CASE ISNULL(Desactivada,'0') WHEN '1' THEN 'No' ELSE 'Sí' END as Activa,CASE ISNULL(Defecto,'0') WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto FROM Tarifas order by Defecto DESC,Desactivada,Referencia", Data)
        For Each row As DataRow In Data.Tables(0).Rows
            ' Columns go in the order code, reference, name, active, default, and
            ' Tabla_DoubleClick reads SubItems(1) and (2) as reference and name. Reordering these
            ' lines would break that handler.
            NewRow = Tabla.Items.Add(CStr(ExtraeCampo(row("Codigo"), "", "dd/MM/yy")))
            NewRow.SubItems.Add(ExtraeCampo(row("Referencia"), "", "dd/MM/yy"))
            NewRow.SubItems.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy"))
            NewRow.SubItems.Add(ExtraeCampo(row("Activa"), "", "dd/MM/yy"))
            NewRow.SubItems.Add(ExtraeCampo(row("Defecto"), "", "dd/MM/yy"))

            ' A default tariff is always green, even when it is deactivated. Otherwise an active
            ' row is light blue and an inactive one is coral. For example, Defecto 'No' and Activa
            ' 'No' gives LightCoral.
            If ExtraeCampo(row("Defecto"), "", "dd/MM/yy") = "Sí" Then
                NewRow.BackColor = LightGreen
            Else
                NewRow.BackColor = IIf(ExtraeCampo(row("Activa"), "", "dd/MM/yy") = "Sí", LightBlue, LightCoral)
            End If
        Next
    End Sub

    '******************************************************************************************************************
    ' EVENTOS DE CONTROLES
    '******************************************************************************************************************
    Private Sub txtDescripcion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.GotFocus
        ' Selects the whole text on focus so that typing replaces it. sender is late-bound as
        ' Object, so these properties are resolved at run time.
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtDescripcion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescripcion.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtObservaciones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtObservaciones_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtCodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus
        sender.SelectionStart = 0
        sender.SelectionLength = Len(sender.Text)
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
    ''' <summary>
    ''' Acts as a picker only when the form was opened with an owner whose ToString matches
    ''' frmClientes.ToString. For a Form, that string holds the type name and the caption, so the
    ''' captions must match as well.
    ''' </summary>
    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        If Not Owner Is Nothing Then
            If Owner.ToString = frmClientes.ToString Then
                If Tabla.SelectedItems.Count > 0 Then
                    ' Sets Ok and copies the selected row's code, reference and name into the
                    ' form's fields before Close.
                    Ok = True
                    Codigo = Tabla.SelectedItems.Item(0).Text
                    Referencia = Tabla.SelectedItems.Item(0).SubItems(1).Text
                    Descripcion = Tabla.SelectedItems.Item(0).SubItems(2).Text
                    Me.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also fires when the selection is cleared. With no selected item nothing runs, and the
    ''' controls keep the previously loaded tariff.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim Data As New DataSet, Data2 As New DataSet, DataSubfamilia As New DataSet
        Dim stringTipoEleccion As String, stringEleccion As String, stringOperacion As String, stringTarifa As String
        If Tabla.SelectedItems.Count > 0 Then
            ' Muestra los datos del elemento seleccionado
            ConsultaSQL("SELECT * FROM Tarifas WHERE NTarifa='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", Data)
            ' The tariff is read again by its code, with single quotes doubled for the SQL
            ' literal. If the row is gone, for example deleted after the list was built, the
            ' fields are cleared and Eliminar, Modificar and AplicarOperaciones are disabled.
            If Data.Tables(0).Rows.Count > 0 Then
                txtCodigo.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("NTarifa"), "", "dd/MM/yy")
                txtReferencia.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtDescripcion.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")

                ' A null NDivisa falls back to 0, and the other fields fall back to "" or False in
                ' the same way through ExtraeCampo's second argument.
                cbDivisa.SelectedValue = ExtraeCampo(Data.Tables(0).Rows(0).Item("NDivisa"), 0, "dd/MM/yy")

                ' The two commission options are kept opposite: baremos when ComisionBaremos is
                ' true, a fixed commission otherwise.
                opComisionBaremos.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("ComisionBaremos"), False, "dd/MM/yy")
                opComisionFija.Checked = Not opComisionBaremos.Checked
                txtComision.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("comision"), 0, "dd/MM/yy")
                txtComisionFijaOferta.Text = ExtraeCampo(Data.Tables(0).Rows(0).Item("comisionOferta"), 0, "dd/MM/yy")
                chDefecto.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("defecto"), False, "dd/MM/yy")
                chTPV.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("TPV"), False, "dd/MM/yy")
                chTarifaWeb.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("TarifaWEB"), False, "dd/MM/yy")
                ckDesactivada.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("Desactivada"), False, "dd/MM/yy")
                ckMinimos.Checked = ExtraeCampo(Data.Tables(0).Rows(0).Item("Minimos"), False, "dd/MM/yy")

                ' The detail lookup uses the code just written to txtCodigo, so it matches the
                ' header that was loaded.
                ConsultaSQL("SELECT * FROM DetalleTarifas WHERE NTarifa='" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY Indice", Data2)
                TablaOperaciones.Items.Clear()
                For Each row As DataRow In Data2.Tables(0).Rows
                    ' stringEleccion and stringTarifa are reset for each row, so a failed lookup
                    ' leaves a blank cell and not the previous row's name.
                    stringEleccion = ""
                    stringTarifa = ""
                    ' Construye el elemento que ha sido seleccionado
                    Select Case ExtraeCampo(row("TipoEleccion"), "", "dd/MM/yy")
                        Case 0
                            stringTipoEleccion = "Todos los artículos"
                        Case 1
                            stringTipoEleccion = "Familia"
                            ConsultaSQL("SELECT * FROM Familias WHERE NFamilia='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                        Case 2
                            stringTipoEleccion = "Subfamilia"
                            ' For a subfamily, CodigoEleccion holds "NFamilia/NSubfamilia", for
                            ' example "3/12". The query builds the same composite from the casts
                            ' and shows "Family name / Subfamily name".
                            ConsultaSQL("SELECT Familias.Nombre + ' / ' + Subfamilias.Nombre AS Subfamilia FROM Subfamilias INNER JOIN Familias ON Subfamilias.NFamilia = Familias.NFamilia WHERE cast(Subfamilias.NFamilia as  varchar)+'/'+cast(Subfamilias.NSubfamilia as varchar)='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Subfamilia"), "", "dd/MM/yy")
                            End If
                        Case 3
                            stringTipoEleccion = "Categoría"
                            ConsultaSQL("SELECT * FROM Categorias WHERE NCategoria='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                        Case 4
                            stringTipoEleccion = "Calidad"
                            ConsultaSQL("SELECT * FROM Calidades WHERE NCalidad='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                ' Qualities show the Calidad column, while the other lookups show
                                ' Nombre.
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Calidad"), "", "dd/MM/yy")
                            End If
                        Case 5
                            stringTipoEleccion = "Temporada"
                            ConsultaSQL("SELECT * FROM Temporadas WHERE NTemporada='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                        Case 6
                            stringTipoEleccion = "Artículo"
                            ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringEleccion = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                    End Select
                    ' TipoOperacion 0, 1 and 2 become "+ ", "- " and "x " followed by
                    ' ValorOperacion formatted with two decimals, so type 2 with 1.2 reads "x
                    ' 1.20" in the current culture's notation.
                    Select Case ExtraeCampo(row("TipoOperacion"), "", "dd/MM/yy")
                        Case 0 'suma
                            stringOperacion = "+ " & Format(ExtraeCampo(row("ValorOperacion"), "", "dd/MM/yy"), "0.00")
                        Case 1 'resta
                            stringOperacion = "- " & Format(ExtraeCampo(row("ValorOperacion"), "", "dd/MM/yy"), "0.00")
                        Case 2 'por
                            stringOperacion = "x " & Format(ExtraeCampo(row("ValorOperacion"), "", "dd/MM/yy"), "0.00")
                    End Select
                    ' TipoTarifa 0 means the operation works from cost price. Any other value is
                    ' the NTarifa of another tariff, which is shown by its Referencia.
                    Select Case ExtraeCampo(row("TipoTarifa"), "", "dd/MM/yy")
                        Case 0
                            stringTarifa = "Precio Coste"
                        Case Else
                            ConsultaSQL("SELECT * FROM Tarifas WHERE NTarifa='" & Replace(ExtraeCampo(row("TipoTarifa"), "", "dd/MM/yy"), "'", "''") & "'", DataSubfamilia)
                            If DataSubfamilia.Tables(0).Rows.Count > 0 Then
                                stringTarifa = ExtraeCampo(DataSubfamilia.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                            End If
                    End Select

                    ' Each row keeps its raw codes in Tags: TipoEleccion on the item,
                    ' CodigoEleccion on SubItems(1) and TipoTarifa on SubItems(3). This way, code
                    ' reading the list does not depend on the translated labels. The operation
                    ' column carries no Tag.
                    TablaOperaciones.Items.Add(stringTipoEleccion)
                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).Tag = ExtraeCampo(row("TipoEleccion"), "", "dd/MM/yy")

                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(stringEleccion)
                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems(1).Tag = ExtraeCampo(row("CodigoEleccion"), "", "dd/MM/yy")

                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(stringOperacion)

                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems.Add(stringTarifa)
                    TablaOperaciones.Items(TablaOperaciones.Items.Count - 1).SubItems(3).Tag = ExtraeCampo(row("TipoTarifa"), "", "dd/MM/yy")
                Next

                ' Data2 is reused for the commission scales, read in Indice order. Each one
                ' becomes a row holding the lower and upper discount, the commission and the offer
                ' commission.
                ConsultaSQL("SELECT * FROM BaremosComisionesTarifas WHERE NTarifa='" & Replace(txtCodigo.Text, "'", "''") & "' ORDER BY Indice", Data2)
                TablaBaremos.Items.Clear()
                For Each row As DataRow In Data2.Tables(0).Rows
                    TablaBaremos.Items.Add(ExtraeCampo(row("DtoInferior"), 0, "dd/MM/yy"))
                    TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(ExtraeCampo(row("DtoSuperior"), 0, "dd/MM/yy"))
                    TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(ExtraeCampo(row("Comision"), 0, "dd/MM/yy"))
                    TablaBaremos.Items(TablaBaremos.Items.Count - 1).SubItems.Add(ExtraeCampo(row("ComisionOferta"), 0, "dd/MM/yy"))
                Next

                ' Delete, modify and apply-operations become available only once a tariff has been
                ' loaded.
                btnEliminar.Enabled = True
                btnModificar.Enabled = True
                btnAplicarOperaciones.Enabled = True

            Else
                Call Limpiar()

                btnEliminar.Enabled = False
                btnModificar.Enabled = False
                btnAplicarOperaciones.Enabled = False
            End If

        End If
    End Sub


    '******************************************************************************************************************
    ' BOTONES DE LA BARRA
    '******************************************************************************************************************
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        ' The toolbar handlers only forward to the form's own routines. Cancelar is the one that
        ' receives the event arguments.
        Me.Close()
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Call Nuevo()
    End Sub
    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Call Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Call Guardar()
    End Sub
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Cancelar(sender, e)
    End Sub
    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Call Eliminar()
    End Sub
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Call Buscar()
    End Sub
    Private Sub txtComision_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComision.TextChanged
        ' Commission and reference text use the same FormatoTextBox setting, 55, as the
        ' description, while the code field uses 1.
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
End Class
