' Lets the user choose where stock for point-of-sale sales is taken from: either one exact
' location (warehouse, aisle, row, height) or a list of warehouses. The settings live in
' ConfiguracionImpVentasTPV, which holds one row, and AlmacenesImpVentasTPV, which holds the
' warehouse list. On load the location combo is filled first and the saved settings are then
' applied over it. Saving validates the chosen mode, rewrites both tables and closes. The location
' is passed between loading and saving as combo text, whose part after the first "- " is later
' split on dashes.
Imports System.Data.SqlClient

Public Class dlgConfigImpVentasTPV
    Private Sub dlgConfigImpVentasTPV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before CargaConfiguracion sets its text; otherwise the default
        ' selection made here would replace the loaded location.
        CargarCombos()
        CargaConfiguracion()
    End Sub
    ''' <summary>
    ''' Reads only the first configuration row. Checking a radio button fires its CheckedChanged
    ''' handler, which shows the matching control.
    ''' </summary>
    Private Sub CargaConfiguracion()
        Dim ds As DataSet
        ConsultaSQL("Select ConfiguracionImpVentasTPV.*,Almacenes.Nombre AS Almacen from  ConfiguracionImpVentasTPV LEFT OUTER JOIN Almacenes ON ConfiguracionImpVentasTPV.NAlmacen=Almacenes.NAlmacen", ds)
        Dim row As DataRow
        If ds.Tables(0).Rows.Count > 0 Then
            row = ds.Tables(0).Rows(0)

            If ExtraeCampo(row("ExtraerUnicaUbicacion"), "", "dd/MM/yy") Then
                rbUbicacionUnica.Checked = True
                ' The text ends with "- NAlmacen-Pasillo-Hilera-Altura", the same shape
                ' GuardarConfig splits when saving.
                cbUbicacion.Text = ExtraeCampo(row("Almacen"), "", "dd/MM/yy") & " P." & _
                                            ExtraeCampo(row("Pasillo"), "", "dd/MM/yy") & " H." & _
                                            ExtraeCampo(row("Hilera"), "", "dd/MM/yy") & " A." & _
                                            ExtraeCampo(row("Altura"), "", "dd/MM/yy") & "- " & _
                                            ExtraeCampo(row("NAlmacen"), "", "dd/MM/yy") & "-" & _
                                            ExtraeCampo(row("Pasillo"), "", "dd/MM/yy") & "-" & _
                                            ExtraeCampo(row("Hilera"), "", "dd/MM/yy") & "-" & _
                                            ExtraeCampo(row("Altura"), "", "dd/MM/yy")

            Else
                rbUbicacionStock.Checked = True


                ' The warehouse list is reloaded into the grid only in warehouse-list mode. The
                ' loop reuses the row variable of the configuration row.
                ConsultaSQL("Select AlmacenesImpVentasTPV.*,Almacenes.Nombre As Almacen  from AlmacenesImpVentasTPV LEFT OUTER JOIN Almacenes ON AlmacenesImpVentasTPV.NAlmacen=Almacenes.NAlmacen", ds)
                dgUbicaciones.Rows.Clear()
                For Each row In ds.Tables(0).Rows
                    dgUbicaciones.Rows.Add()
                    dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cNAlmacen.Name).Value = ExtraeCampo(row("NAlmacen"), "", "dd/MM/yy")
                    dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cNomAlmacen.Name).Value = ExtraeCampo(row("Almacen"), "", "dd/MM/yy")
                Next
            End If
        End If
    End Sub

    Private Sub CargarCombos()
        Dim dsUbic As New DataSet
        Dim dsPas As New DataSet
        ConsultaSQL("SELECT *, Almacenes.Nombre AS Almacen FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen " & _
                    "Where Activo='True' Order By Alturas.NAlmacen,nPasillo,Hilera,Altura", dsUbic)

        ' Index 0 is a placeholder, and GuardarConfig rejects it in single-location mode.
        cbUbicacion.Items.Add(" - Seleccione - ")
        For Each rowt As DataRow In dsUbic.Tables(0).Rows
            ' Each entry is "Name P.aisle H.row A.height- EAN", so only the EAN part follows the
            ' first "- ".
            cbUbicacion.Items.Add(ExtraeCampo(rowt("Almacen"), "", "dd/MM/yy") & " P." & _
                                        ExtraeCampo(rowt("nPasillo"), "", "dd/MM/yy") & " H." & _
                                        ExtraeCampo(rowt("Hilera"), "", "dd/MM/yy") & " A." & _
                                        ExtraeCampo(rowt("Altura"), "", "dd/MM/yy") & "- " & _
                                        ExtraeCampo(rowt("EAN"), "", "dd/MM/yy"))
        Next
        ' Selects the first real location when one exists, so a location is preselected even
        ' before any configuration is loaded.
        If cbUbicacion.Items.Count > 1 Then
            cbUbicacion.SelectedIndex = 1
        Else
            cbUbicacion.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' rbUbicacionStock_CheckedChanged makes the same toggle from the other button's side, so the
    ''' visibility stays consistent whichever handler runs.
    ''' </summary>
    Private Sub rbUbicacionUnica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbUbicacionUnica.CheckedChanged
        If rbUbicacionUnica.Checked Then
            cbUbicacion.Visible = True
            gbAlmacenes.Visible = False
        Else
            cbUbicacion.Visible = False
            gbAlmacenes.Visible = True
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        GuardarConfig()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub GuardarConfig()
        If rbUbicacionUnica.Checked Then
            ' A failed check exits before anything is deleted, and the dialog stays open.
            If cbUbicacion.SelectedIndex <= 0 Then
                MsgBox("Debe indicar una ubicación de la que extraer el stock de las ventas TPV.", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            If dgUbicaciones.Rows.Count <= 0 Then
                MsgBox("Debe indicar al menos un almacén para poder continuar.", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        Dim Almacen, Pasillo, Hilera, Altura As String
        Dim RutaUbic As String
        RutaUbic = cbUbicacion.Text
        ' This depends only on the combo selection, not on the mode, so location values are also
        ' stored in warehouse-list mode when an entry beyond the placeholder is selected.
        If cbUbicacion.SelectedIndex > 0 Then
            ' Removes everything up to and including the first "- ". For "Central P.2 H.3 A.1-
            ' 5-2-3-1" this leaves "5-2-3-1". That remainder is expected to have at least four
            ' dash parts, or the indexes below fail.
            Almacen = RutaUbic.Replace(RutaUbic.Split("-")(0) & "- ", "")
            ' The variable names are offset: Pasillo holds the first part (5), which is bound to
            ' @NAlmacen. Hilera holds 2 for @Pasillo, Altura holds 3 for @Hilera, and Almacen
            ' holds 1 for @Altura.
            Pasillo = Almacen.Split("-")(0)
            Hilera = Almacen.Split("-")(1)
            Altura = Almacen.Split("-")(2)
            Almacen = Almacen.Split("-")(3)
        End If


        ' The delete followed by the insert keeps the table at a single configuration row.
        EjecutaSQL("Delete ConfiguracionImpVentasTPV", True, Nothing, Nothing)
        Dim Parametros() As SqlParameter = {New SqlParameter("@ExtraerUnicaUbicacion", IIf(rbUbicacionUnica.Checked, "True", "False")), _
                                            New SqlParameter("@NAlmacen", IIf(Pasillo Is Nothing, DBNull.Value, Pasillo)), _
                                            New SqlParameter("@Pasillo", IIf(Hilera Is Nothing, DBNull.Value, Hilera)), _
                                            New SqlParameter("@Hilera", IIf(Altura Is Nothing, DBNull.Value, Altura)), _
                                            New SqlParameter("@Altura", IIf(Almacen Is Nothing, DBNull.Value, Almacen))}
        EjecutaSQL("Insert into ConfiguracionImpVentasTPV (ExtraerUnicaUbicacion,NAlmacen,Pasillo,Hilera,Altura) values (@ExtraerUnicaUbicacion,@NAlmacen,@Pasillo,@Hilera,@Altura)", True, Parametros, Nothing)

        ' The warehouse list is rewritten from the grid in both modes. The first cell of each row
        ' is taken as the warehouse number.
        EjecutaSQL("Delete AlmacenesImpVentasTPV", True, Nothing, Nothing)
        For Each row As DataGridViewRow In dgUbicaciones.Rows
            Dim ParametrosAlm() As SqlParameter = {New SqlParameter("@NAlmacen", CStr(row.Cells(0).Value))}
            EjecutaSQL("Insert Into AlmacenesImpVentasTPV (NAlmacen) values (@NAlmacen)", True, ParametrosAlm, Nothing)
        Next

        Me.Close()
    End Sub

    Private Sub rbUbicacionStock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbUbicacionStock.CheckedChanged
        If rbUbicacionStock.Checked Then
            gbAlmacenes.Visible = True
            cbUbicacion.Visible = False
        Else
            gbAlmacenes.Visible = False
            cbUbicacion.Visible = True
        End If
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Using dlgBuscador As New dlgBuscador
            Dim Anadir As Boolean = True
            dlgBuscador.TipoBuscador = dlgBuscador.Buscadores.Almacenes
            dlgBuscador.Owner = Me
            dlgBuscador.ShowDialog()
            ' An empty code means the search dialog closed without a choice, so nothing is added.
            If dlgBuscador.Codigo = "" Then

            Else
                'Miramos que no exista ese almacen ya en el grid.
                For Each row As DataGridViewRow In dgUbicaciones.Rows
                    ' Compares codes as strings, so the same warehouse cannot be added to the grid
                    ' twice.
                    If CStr(row.Cells(cNAlmacen.Name).Value) = dlgBuscador.Codigo Then
                        Anadir = False
                        Exit For
                    End If
                Next

                If Anadir = False Then
                    MsgBox("El almacén seleccionado ya está en la lista de almacenes disponibles.", vbExclamation)
                    Exit Sub
                Else
                    dgUbicaciones.Rows.Add()
                    dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cNAlmacen.Name).Value = dlgBuscador.Codigo
                    dgUbicaciones.Rows(dgUbicaciones.Rows.Count - 1).Cells(cNomAlmacen.Name).Value = dlgBuscador.Nombre
                End If
            End If
        End Using
    End Sub
End Class
