' Drives the representatives' terminal screen: it shows or hides the article and rate selection
' lists, edits the news grid and the rate list, and starts data or image generation for terminals.
' Generation runs a clsTerminalPDARepresentante method on a worker thread. Meanwhile the UI thread
' polls every 100 ms, copying ProgresoActualizacionTerminalesMoviles into lbEstado and calling
' Application.DoEvents. BloquearEnvio(True) and BloquearEnvio(False) bracket every run. The
' per-terminal work lives in GenerarDatosTerminal, called once by ActualizarPDA and once per
' listed terminal by ActualizarPDAS, and CargarDatosRegistro then refreshes the shown record.
Partial Public Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

    ''' ----------------------------------------------------------------
    ''' <summary>
    ''' Cambia el estado de los controles
    ''' en función de la opción de selección de
    ''' artículos
    ''' </summary>
    ''' ----------------------------------------------------------------
    Private Sub CambioSeleccionArticulos()
        ' Both the "selected" and the "exclude" options need the list and its panel, so only the
        ' "all" option hides them; with no option checked nothing changes.
        If opTodosArticulos.Checked Then
            TablaSeleccion.Visible = False
            Panel5.Visible = False
        ElseIf opArticulosSeleccionados.Checked Then
            TablaSeleccion.Visible = True
            Panel5.Visible = True
        ElseIf opExcluirArticulos.Checked Then
            TablaSeleccion.Visible = True
            Panel5.Visible = True
        End If
    End Sub

    Private Sub opArticulosSeleccionados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opArticulosSeleccionados.CheckedChanged
        CambioSeleccionArticulos()
    End Sub

    Private Sub opExcluirArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opExcluirArticulos.CheckedChanged
        CambioSeleccionArticulos()
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The new row gets two blank cells and today's date in the third, e.g. "05/03/2024" for 5
        ' March 2024.
        dgNoticiero.Rows.Add(New Object() {"", "", Format(Now, "dd/MM/yyyy")})
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If dgNoticiero.SelectedCells.Count > 0 Then
            If MsgBox("Seguro que desea eliminar la noticia seleccionada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The row deleted is the one holding the first selected cell, so selecting cells
                ' across several rows removes just that one row.
                dgNoticiero.Rows.Remove(dgNoticiero.Rows(dgNoticiero.SelectedCells(0).RowIndex))
            End If
        End If
    End Sub

    Private Sub tsCrearFicheroImagenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsCrearFicheroImagenes.Click
        Dim hilo As Threading.Thread
        Dim terminal As clsTerminalPDARepresentante

        BloquearEnvio(True)

        If Tabla.SelectedRows.Count > 0 Then
            ' Only the first selected row is used, even when several are selected.
            Dim Codigo As String = Tabla.SelectedRows(0).Cells(cCodigo.Index).Value

            terminal = New clsTerminalPDARepresentante(Codigo)

            If Not System.IO.Directory.Exists(terminal.RutaSincronizacion) Then
                ' Unlock before Exit Sub, because the unlock at the end of the method is skipped
                ' on this path.
                BloquearEnvio(False)
                MsgBox("No se puede encontrar la ruta de sincronización del terminal " & Codigo, vbInformation)
                Exit Sub
            Else
                ' Reset before the thread starts, so the run begins from this value.
                MostrarMensajeAvisoActualizacionPDAS = -1
                hilo = New Threading.Thread(AddressOf terminal.GenerarFicheroImagenes)
                hilo.Start()
                ' The UI thread polls here instead of joining the thread. DoEvents keeps the form
                ' painting and lbEstado changing while the worker runs.
                While hilo.IsAlive
                    lbEstado.Text = ProgresoActualizacionTerminalesMoviles
                    System.Threading.Thread.Sleep(100)
                    Application.DoEvents()
                End While
                ' Runs only after the thread has finished, so the record shows the outcome of this
                ' run.
                CargarDatosRegistro(terminal.Codigo)
            End If
        Else
            MsgBox("Debe seleccionar un terminal", vbInformation)
        End If
        BloquearEnvio(False)
    End Sub


    Private Sub cbRepresentante_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRepresentante.SelectedIndexChanged
        ' gbClientes is shown only when the combo's selected value is 0; any other value hides it.
        If cbRepresentante.SelectedValue = 0 Then
            gbClientes.Visible = True
        Else
            gbClientes.Visible = False
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If Tabla.SelectedRows.Count > 0 Then
            ' The code cell is converted with CInt, so a non-numeric code throws here.
            ActualizarPDA(CInt(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value), 2)
        Else
            MsgBox("Debe seleccionar un terminal", vbInformation)
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ActualizarPDAS(2)
    End Sub

  Private Sub rbWeb_CheckedChanged(sender As Object, e As EventArgs) Handles rbWeb.CheckedChanged
    CambioTipoTerminal()
  End Sub

  Private Sub txtCantidadImpedirUnidades_TextChanged(sender As Object, e As EventArgs) Handles txtCantidadImpedirUnidades.TextChanged
    FormatoTextBox(sender, 1)
  End Sub

  Private Sub btnAñadirSeleccionTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirSeleccionTarifa.Click
    Dim Buscador As New dlgBuscador

    Buscador.Owner = Me

    ' The setting decides whether the search lists rate groups or single rates; both kinds end up
    ' in the same list.
    If ModuloComun.Aplicacion.FuncionamientoGruposTarifas Then
      Buscador.TipoBuscador = dlgBuscador.Buscadores.GruposDeTarifas
    Else
      Buscador.TipoBuscador = dlgBuscador.Buscadores.Tarifas
    End If

    Buscador.ShowDialog()

    ' An empty code means nothing was chosen, and the list is left unchanged.
    If Buscador.Codigo <> "" Then
      For Each el As ListViewItem In TablaTarifas.Items
        ' Duplicates are found by the Tag, which holds the code, not by the shown text. Picking
        ' code 5 a second time shows the warning and adds nothing.
        If Buscador.Codigo = el.Tag Then
          MsgBox("Atención: Ya se ha especificado esta tarifa", vbInformation)
          Exit Sub
        End If
      Next

      ' Each entry shows the reference, stores the code in Tag and adds the name as a subitem.
      ' Later reads of the list depend on this layout.
      TablaTarifas.Items.Add(Buscador.Referencia)
      TablaTarifas.Items(TablaTarifas.Items.Count - 1).Tag = Buscador.Codigo
      TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(Buscador.Nombre)
    End If
  End Sub

  Private Sub btnEliminarOperacionTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarOperacionTarifa.Click
    For Each el As ListViewItem In TablaTarifas.SelectedItems
      el.Remove()
    Next
  End Sub

  Private Sub CambioSeleccionTarifas()
    ' Same rule as for articles: only the "all rates" option hides the list and its panel.
    If opTodasTarifas.Checked Then
      TablaTarifas.Visible = False
      Panel6.Visible = False
    ElseIf opTarifasSeleccionadas.Checked Then
      TablaTarifas.Visible = True
      Panel6.Visible = True
    ElseIf opExcluirTarifas.Checked Then
      TablaTarifas.Visible = True
      Panel6.Visible = True
    End If
  End Sub

  Private Sub opTodasTarifas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTodasTarifas.CheckedChanged
    CambioSeleccionTarifas()
  End Sub

  Private Sub opTarifasSeleccionadas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opTarifasSeleccionadas.CheckedChanged
    CambioSeleccionTarifas()
  End Sub

  Private Sub opExcluirTarifas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opExcluirTarifas.CheckedChanged
    CambioSeleccionTarifas()
  End Sub


  ''' <summary>
  ''' Generates the data of one terminal and delivers it as Tipo says (TipoActualizacionPDAS of
  ''' clsTerminalPDARepresentante.GenerarDatos): 0 by cable (Datos.xml left in its
  ''' synchronisation folder), 1 by e-mail, 2 stored in the database. Handheld terminals
  ''' (TipoTerminal 0) use GenerarDatos and desktop ones (1) GenerarDatosPC; web terminals read
  ''' their data from the web and get nothing here.
  ''' </summary>
  Private Sub GenerarDatosTerminal(ByVal NTerminal As Integer, ByVal Tipo As Integer)
    ' Starting as Nothing lets any TipoTerminal other than 0 or 1, such as web, skip the thread
    ' and the wait loop.
    Dim hilo As Threading.Thread = Nothing
    Dim terminal As New clsTerminalPDARepresentante(NTerminal)

    ' Datos.xml is written in the synchronisation folder whatever the delivery.
    If Not System.IO.Directory.Exists(terminal.RutaSincronizacion) Then
      MsgBox("No se puede encontrar la ruta de sincronización del terminal " & NTerminal, vbInformation)
      Exit Sub
    End If

    ' Shared values that the generation methods read; they must be set before the thread starts.
    TipoActualizacionPDAS = Tipo
    MostrarMensajeAvisoActualizacionPDAS = -1
    If terminal.TipoTerminal = 1 Then
      hilo = New Threading.Thread(AddressOf terminal.GenerarDatosPC)
    ElseIf terminal.TipoTerminal = 0 Then
      hilo = New Threading.Thread(AddressOf terminal.GenerarDatos)
    End If
    If Not hilo Is Nothing Then
      hilo.Start()
      ' This waits until generation ends, so terminals are processed one at a time and never
      ' overlap.
      While hilo.IsAlive
        lbEstado.Text = ProgresoActualizacionTerminalesMoviles
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
      End While
    End If
  End Sub

  ''' <summary>
  ''' Updates the terminal NTerminal (see GenerarDatosTerminal) and shows its record again, with
  ''' the new entry of its history.
  ''' </summary>
  Private Sub ActualizarPDA(ByVal NTerminal As Integer, ByVal Tipo As Integer)
    ' The lock is taken here and not in GenerarDatosTerminal, so it still gets released when that
    ' method returns early.
    BloquearEnvio(True)
    GenerarDatosTerminal(NTerminal, Tipo)
    CargarDatosRegistro(NTerminal)
    BloquearEnvio(False)
  End Sub

  ''' <summary>
  ''' Updates every terminal, one after the other (see GenerarDatosTerminal).
  ''' </summary>
  Private Sub ActualizarPDAS(ByVal Tipo As Integer)
    BloquearEnvio(True)
    ' Terminals are taken in the order the list returns them. A terminal with no folder shows its
    ' message, and the loop moves on to the next one.
    For Each Fila As DataRow In clsTerminalPDARepresentante.ObtenerListaTerminales().Rows
      GenerarDatosTerminal(CInt(Fila("Codigo")), Tipo)
    Next
    ' Only the terminal selected in the grid has its record reloaded, even though every terminal
    ' was updated.
    If Tabla.SelectedRows.Count > 0 Then CargarDatosRegistro(Tabla.SelectedRows(0).Cells(cCodigo.Index).Value)
    BloquearEnvio(False)
  End Sub
End Class
