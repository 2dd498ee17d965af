' Lets the user open documents attached to a production order, pick a customer or supplier by
' code, print an order's parameters or raw materials, and configure the process phases of the
' order's articles. A document's bytes live in its grid row's Tag and are written to the temp
' folder, then opened with the shell. Packaging and labelling settings are kept in Tags of cells
' in dgFasesProceso. Each confirmed dialog and each finished cell edit calls GuardarProcesos for
' the article at FilaArticuloSeleccionado, so those Tags hold the working state between saves.
Imports System.IO

Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a selected row. VerDocumento takes the file name and the bytes from that same selected
    ''' row.
    ''' </summary>
    Private Sub btnVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDocumento.Click
        If dgDocumentacion.SelectedRows.Count > 0 Then
            VerDocumento(dgDocumentacion.SelectedRows(0).Cells(cNombreDocumentacion.Index).Value)
        Else
            MsgBox("Debe seleccionar un documento para poder visualizarlo")
        End If
    End Sub
    ''' <summary>
    ''' Writes the stored bytes to a file in the temp folder under the document's name and opens it
    ''' with its associated program. Any error, from the cast to the launch, ends in the message
    ''' below.
    ''' </summary>
    Private Sub VerDocumento(ByVal NDocumento As String)
        If dgDocumentacion.SelectedRows.Count > 0 Then
            Dim Nombre As String = dgDocumentacion.SelectedRows(0).Cells(cNombreDocumentacion.Index).Value
            Try
                ' Es necesario crear el directorio, si no devuelve el error: no se pueden abrir los archivos
                System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath())
                ' The row's Tag must hold a Byte array. Any other content makes this cast throw,
                ' and the Catch reports it.
                Dim ArchivoBinario() As Byte = CType(dgDocumentacion.SelectedRows(0).Tag, Byte())
                ' GetTempPath ends with a separator, so plain concatenation gives a full path.
                ' FileMode.Create overwrites an earlier copy of the same name.
                Dim File As New FileStream(System.IO.Path.GetTempPath() & Nombre, FileMode.Create)
                File.Write(ArchivoBinario, 0, ArchivoBinario.GetLength(0))
                ' The stream is closed before launching, so the opening program reads a complete,
                ' unlocked file.
                File.Close()
                Dim Proceso As New ProcessStartInfo(System.IO.Path.GetTempPath() & Nombre)
                ' With shell execution the operating system chooses the program from the file
                ' extension instead of running the file itself.
                Proceso.UseShellExecute = True
                System.Diagnostics.Process.Start(Proceso)
            Catch ex As Exception
                MsgBox("Error abriendo archivo" & vbNewLine & "Error: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reuses the button's selection check and message.
    ''' </summary>
    Private Sub dgDocumentacion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDocumentacion.DoubleClick
        btnVerDocumento.PerformClick()
    End Sub


    ''' <summary>
    ''' The fields change only when the search dialog returns a code. Closing it without a choice
    ''' leaves the current customer as it is.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim f As New dlgBuscador
        f.TipoBuscador = dlgBuscador.Buscadores.Clientes
        f.Owner = Me
        f.Cargar = True
        f.ShowDialog()
        If f.Codigo <> "" Then
            txtNCliente.Text = f.Codigo
            lbCliente.Text = f.Nombre
        End If

    End Sub
    ''' <summary>
    ''' Enter with a code loads that customer. Enter on an empty box opens the search dialog
    ''' instead.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtNCliente.Text <> "" Then
                CargarDatosCliente()
            Else
                btnBuscarCliente.PerformClick()
            End If
        End If
    End Sub
    Private Sub CargarDatosCliente()
        Dim dts As New DataSet
        If txtNCliente.Text <> "" Then
            ' The pattern '%' + code matches customer codes ending in the typed text, and quotes
            ' are doubled. Typing "123" can match "000123". The first row found replaces the typed
            ' text with the full code.
            ConsultaSQL("SELECT * FROM Clientes WHERE NCliente LIKE '%" & Replace(Trim(txtNCliente.Text), "'", "''") & "'", dts)
            If dts.Tables(0).Rows.Count > 0 Then
                txtNCliente.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                lbCliente.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Tries up to three lookups, each only when the previous one found no rows: the exact code,
    ''' the code zero-padded to six characters ("45" becomes "000045"), then any code ending in the
    ''' text. Fields are filled only on exactly one match.
    ''' </summary>
    Private Sub CargarDatosProveedor()
        Dim dts As New DataSet
        If txtNProveedor.Text <> "" Then
            Dim SQLProveedor As String = "SELECT * FROM Proveedores WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", dts)
            If dts.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", dts)
            If dts.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", dts)
            If dts.Tables(0).Rows.Count = 1 Then
                txtNProveedor.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                lbProveedor.Text = ExtraeCampo(dts.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears both the code and the displayed name.
    ''' </summary>
    Private Sub btnQuitarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarCliente.Click
        txtNCliente.Text = ""
        lbCliente.Text = ""
    End Sub
    ''' <summary>
    ''' Prints only if the dialog's ok flag is set, using the design chosen there for the current
    ''' order number.
    ''' </summary>
    Private Sub IMPRIMIRPARÁMETROSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPRIMIRPARÁMETROSToolStripMenuItem.Click
        Dim dlgImpresion As New dlgTipoImpresionOrdenes
        dlgImpresion.Owner = Me
        dlgImpresion.ShowDialog()
        If dlgImpresion.ok Then
            clsOrdenProduccion.ImprimirParametros(Orden.NOrden, dlgImpresion.NDiseño, True, True, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the parameters print, but for raw materials.
    ''' </summary>
    Private Sub IMPRIMIRMATPRIMASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMPRIMIRMATPRIMASToolStripMenuItem.Click
        Dim dlgImpresion As New dlgTipoImpresionOrdenes
        dlgImpresion.Owner = Me
        dlgImpresion.ShowDialog()
        If dlgImpresion.ok Then
            clsOrdenProduccion.ImprimirMateriasPrimas(Orden.NOrden, dlgImpresion.NDiseño, True, True, Nothing)
        End If
    End Sub

    Private Sub dgArticulos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulos.CellContentClick

    End Sub
    ''' <summary>
    ''' Adds one row per process of the order, filling only the first cell with the process name.
    ''' Existing rows are kept, not cleared.
    ''' </summary>
    Private Sub GenerarTablaFasesProcesos()
        For Each d As dsAplicacion.DetalleProcesosOrdenRow In Orden.dtDetalleProcesos
            dgFasesProceso.Rows.Add(New Object() {d.Proceso})
        Next

    End Sub
    ''' <summary>
    ''' Only the three packaging-setting columns and the labelling column react. Clicks on other
    ''' cells do nothing here.
    ''' </summary>
    Private Sub dgFasesProceso_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFasesProceso.CellClick
        If e.RowIndex >= 0 Then 'SI NO ES LA CABECERA DE COLUMNAS

            ' Each cModEnvase column sits just after its check column, so ColumnIndex - 1 is the
            ' matching check cell. The box must be ticked before its settings can be opened.
            If e.ColumnIndex = cModEnvase1.Index Or e.ColumnIndex = cModEnvase2.Index Or e.ColumnIndex = cModEnvase3.Index Then
                'MODIFICACION DE PARAMETROS
                If dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Value = True Then
                    Dim f As New dlgCambiarNombreEnvase
                    f.Owner = Me
                    Select Case e.ColumnIndex
                        Case cModEnvase1.Index
                            f.TipoEnvase = 1
                            ' Headers read "Envase N: name". IndexOf is zero-based and Mid is
                            ' one-based, so +3 starts after ": ". For "Envase 1: Caja", IndexOf
                            ' gives 8 and Mid from 11 gives "Caja".
                            f.NombreEnvase1 = Mid(dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText.IndexOf(":") + 3)
                        Case cModEnvase2.Index
                            f.TipoEnvase = 2
                            ' Later packaging levels also receive the names of the earlier ones.
                            f.NombreEnvase1 = Mid(dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText.IndexOf(":") + 3)
                            f.NombreEnvase2 = Mid(dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText.IndexOf(":") + 3)
                        Case cModEnvase3.Index
                            f.TipoEnvase = 3
                            f.NombreEnvase1 = Mid(dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText.IndexOf(":") + 3)
                            f.NombreEnvase2 = Mid(dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText.IndexOf(":") + 3)
                            f.NombreEnvase3 = Mid(dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText.IndexOf(":") + 3)
                    End Select
                    ' The check cell's Tag holds "creation/quantity". For example, "True/12"
                    ' yields "True" and "12", which are converted implicitly on assignment.
                    If CStr(dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag) <> "" Then
                        Dim parametros() As String = dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag.ToString.Split("/"c)
                        f.CreacionAutomatica = parametros(0)
                        f.CantidadAutomatica = parametros(1)
                    End If

                    ' On OK the header is rebuilt with the same "Envase N: " prefix the parsing
                    ' above expects. The Tag is rewritten in the same "a/b" form before saving.
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Select Case e.ColumnIndex
                            Case cModEnvase1.Index
                                dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText = "Envase 1: " & f.NombreEnvase1
                            Case cModEnvase2.Index
                                dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText = "Envase 2: " & f.NombreEnvase2
                            Case cModEnvase3.Index
                                dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText = "Envase 3: " & f.NombreEnvase3
                        End Select

                        dgFasesProceso.Item(e.ColumnIndex - 1, e.RowIndex).Tag = f.CreacionAutomatica.ToString & "/" & f.CantidadAutomatica.ToString

                        GuardarProcesos(FilaArticuloSeleccionado)
                    End If
                Else
                    MsgBox("Debe marcar el proceso para poder modificar acceder a su configuración", MsgBoxStyle.Information)
                End If

            ElseIf e.ColumnIndex = cEtiquetado.Index Then
                'MODIFICACION DE ETIQUETADO
                Dim f As New dlgConfiguracionEtiquetado
                ' Passes True exactly when btnModificar is enabled.
                f.RevisionOrden = IIf(btnModificar.Enabled, True, False)
                ' This branch uses the Tags of the labelling cell and of the cModEnvase cells, not
                ' the check-cell Tags used by the packaging branch.
                f.dtUnidades = dgFasesProceso.Item((cEtiquetado.Index), e.RowIndex).Tag
                f.dtEnvasado1 = dgFasesProceso.Item(cModEnvase1.Index, e.RowIndex).Tag
                f.dtEnvasado2 = dgFasesProceso.Item(cModEnvase2.Index, e.RowIndex).Tag
                f.dtEnvasado3 = dgFasesProceso.Item(cModEnvase3.Index, e.RowIndex).Tag
                ' The article number comes from the selected article row's Tag. Size and colour
                ' come from its cells.
                f.NArticulo = dgArticulos.Rows(FilaArticuloSeleccionado).Tag
                f.Talla = dgArticulos.Rows(FilaArticuloSeleccionado).Cells(cTalla.Name).Value
                f.Color = dgArticulos.Rows(FilaArticuloSeleccionado).Cells(cColor.Name).Value
                f.Envasado1 = dgFasesProceso.Item(cEnvase1.Index, e.RowIndex).Value
                f.Envasado2 = dgFasesProceso.Item(cEnvase2.Index, e.RowIndex).Value
                f.Envasado3 = dgFasesProceso.Item(cEnvase3.Index, e.RowIndex).Value
                ' Saturation levels are computed from the selected article row and handed to the
                ' dialog.
                f.dtNivelesSaldo = GuardarNivelesSaldo(FilaArticuloSeleccionado)
                f.Owner = Me
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' All four Tags are written back before saving, so GuardarProcesos sees the
                    ' dialog's result.
                    dgFasesProceso.Item((cEtiquetado.Index), e.RowIndex).Tag = f.dtUnidades
                    dgFasesProceso.Item(cModEnvase1.Index, e.RowIndex).Tag = f.dtEnvasado1
                    dgFasesProceso.Item(cModEnvase2.Index, e.RowIndex).Tag = f.dtEnvasado2
                    dgFasesProceso.Item(cModEnvase3.Index, e.RowIndex).Tag = f.dtEnvasado3
                    GuardarProcesos(FilaArticuloSeleccionado)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every finished edit is saved straight away for the selected article, as long as the grid has
    ''' rows.
    ''' </summary>
    Private Sub dgFasesProceso_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFasesProceso.CellEndEdit
        If dgFasesProceso.Rows.Count > 0 Then
            GuardarProcesos(FilaArticuloSeleccionado)
        End If
    End Sub

End Class
