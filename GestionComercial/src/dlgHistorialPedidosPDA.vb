''' <summary>
''' Lists the orders that one representative's PDA terminal has sent, lets the user filter and open
''' them, and moves them between the received and imported states. NPDA must be set before the form
''' loads, because Load builds the terminal from it, fills the state combo and then fills dtPedidos
''' through GenerarTabla. For file-based terminals each order is an XML file: those in the
''' synchronisation folder count as Recibido, and those in the history folder count as Importado or
''' Eliminado. For Web terminals, rows come from clsTerminalPDARepresentante's Web loaders instead.
''' The grid is bound to dtPedidos, every filter control rebuilds its DefaultView filter, and the
''' two move buttons either update rows in place or reload the whole table.
''' </summary>
Public Class dlgHistorialPedidosPDA

    ''' <summary>
    ''' Terminal number read once in Load; setting it after the form has loaded has no effect on the
    ''' terminal used.
    ''' </summary>
    Public NPDA As Integer
    Private Terminal As clsTerminalPDARepresentante
    ''' <summary>
    ''' Single table reused for the dialog's lifetime: GenerarTabla clears and refills it, the grid
    ''' binds to it, and ActualizarFiltro filters its DefaultView.
    ''' </summary>
    Private dtPedidos As New dsAplicacion.PedidosPDADataTable
    ''' <summary>
    ''' The member names are stored as the Estado text in dtPedidos and become the combo items, so
    ''' the state filter and the button checks compare against these exact names.
    ''' </summary>
    Public Enum EstadoPedidoXML
        Recibido
        Importado
        Eliminado
    End Enum

    Private Sub dlgHistorialPedidosPDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before GenerarTabla, which reads the terminal type, folders and representative
        ' number.
        Me.Terminal = New clsTerminalPDARepresentante(Me.NPDA)
        CargarCombos()
        GenerarTabla()
    End Sub
    Private Sub CargarCombos()
        Dim Estados() As String
        ' Items follow declaration order, so index 0 selects Recibido; setting it raises
        ' SelectedIndexChanged and runs ActualizarFiltro on the still-empty table.
        Estados = [Enum].GetNames(GetType(EstadoPedidoXML))
        Me.cbEstado.Items.AddRange(Estados)
        Me.cbEstado.SelectedIndex = 0

    End Sub

    Private Sub GenerarTabla()
        Dim dtRepresentantes As New DataTable
        ' Clearing first lets the move buttons call this again without duplicating rows.
        dtPedidos.Rows.Clear()
        ' All representatives are loaded once and then looked up per order through the view's
        ' RowFilter instead of one query per file.
        ModuloComun.ConsultaSQL("SELECT NRepresentante,Nombre FROM Representantes", dtRepresentantes, -1)
        Dim dvRepresentantes As New DataView(dtRepresentantes)

        ' A file-based terminal needs both folders to exist; if either is missing it falls to the
        ' final message. A Web terminal takes the ElseIf branch whatever the folders.
        If Me.Terminal.TipoTerminal <> clsTerminalPDARepresentante.enuTipoTerminalPDA.Web And IO.Directory.Exists(Terminal.RutaSincronizacion) And IO.Directory.Exists(Terminal.RutaHistorico) Then

            Dim ArchivosSincronizacion() As String = IO.Directory.GetFiles(Terminal.RutaSincronizacion)
            For indice As Integer = 0 To ArchivosSincronizacion.Length - 1
                Dim Fichero As New IO.FileInfo(ArchivosSincronizacion(indice))
                ' Any file whose name contains "Pedido" (case-sensitive) is read, whatever its
                ' extension.
                If Fichero.Name.Contains("Pedido") Then
                    Dim dsPedidos As New DataSet()
                    dsPedidos.ReadXml(ArchivosSincronizacion(indice), XmlReadMode.Auto)
                    ' Files without a Pedidos table or with no rows in it are skipped; only the
                    ' first row of that table describes the order.
                    If dsPedidos.Tables.IndexOf("Pedidos") >= 0 Then
                        If dsPedidos.Tables.Item("Pedidos").Rows.Count > 0 Then

                            Dim rwPedido As DataRow = dsPedidos.Tables.Item("Pedidos").Rows.Item(0)

                            Dim RepresentanteStr As String = ""
                            ' Stays the default Date value when the file has no FechaRecepcion
                            ' column.
                            Dim FechaRecepcion As Date = Nothing
                            ' If no representative matches the number, the name stays "" and the
                            ' row is still added.
                            dvRepresentantes.RowFilter = "NRepresentante='" & ModuloComun.ExtraeCampo(rwPedido.Item("NRepresentante"), "", "dd/MM/yy") & "'"
                            If dvRepresentantes.Count > 0 Then
                                RepresentanteStr = ModuloComun.ExtraeCampo(dvRepresentantes(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                            If dsPedidos.Tables.Item("Pedidos").Columns.Contains("FechaRecepcion") Then
                                FechaRecepcion = ModuloComun.ExtraeCampo(rwPedido.Item("FechaRecepcion"), Nothing, "dd/MM/yy")
                            End If
                            ' Everything in the synchronisation folder is listed as Recibido; the
                            ' file name is kept so MostrarPedidoPDA and MoverPedidoPDA can find
                            ' the file again.
                            dtPedidos.AddPedidosPDARow(ModuloComun.ExtraeCampo(rwPedido.Item("NPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("Cliente"), "", "dd/MM/yy"), RepresentanteStr, ModuloComun.ExtraeCampo(rwPedido.Item("NRepresentante"), "", "dd/MM/yy"), FechaRecepcion, ModuloComun.ExtraeCampo(rwPedido.Item("FechaPedido"), Now, "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaEntrega"), Now, "dd/MM/yy"), EstadoPedidoXML.Recibido.ToString, Fichero.Name)

                        End If
                    End If
                End If
            Next


            ArchivosSincronizacion = IO.Directory.GetFiles(Terminal.RutaHistorico)
            For indice As Integer = 0 To ArchivosSincronizacion.Length - 1
                Dim Fichero As New IO.FileInfo(ArchivosSincronizacion(indice))
                If Fichero.Name.Contains("Pedido") Then
                    Dim dsPedidos As New DataSet()
                    dsPedidos.ReadXml(ArchivosSincronizacion(indice), XmlReadMode.Auto)
                    If dsPedidos.Tables.IndexOf("Pedidos") >= 0 Then
                        If dsPedidos.Tables.Item("Pedidos").Rows.Count > 0 Then

                            Dim rwImportado As DataRow = dsPedidos.Tables.Item("Pedidos").Rows.Item(0)

                            ' History files count as Importado unless they carry an Eliminado
                            ' column whose value selects Eliminado.
                            Dim Estado As EstadoPedidoXML = EstadoPedidoXML.Importado
                            Dim RepresentanteStr As String = ""
                            Dim FechaRecepcion As Date = Nothing

                            dvRepresentantes.RowFilter = "NRepresentante='" & ModuloComun.ExtraeCampo(rwImportado.Item("NRepresentante"), "", "dd/MM/yy") & "'"
                            If dvRepresentantes.Count > 0 Then
                                RepresentanteStr = ModuloComun.ExtraeCampo(dvRepresentantes(0).Item("Nombre"), "", "dd/MM/yy")
                            End If
                            If dsPedidos.Tables.Item("Pedidos").Columns.Contains("FechaRecepcion") Then
                                FechaRecepcion = ModuloComun.ExtraeCampo(rwImportado.Item("FechaRecepcion"), Nothing, "dd/MM/yy")
                            End If
                            If dsPedidos.Tables.Item("Pedidos").Columns.Contains("Eliminado") Then
                                ' MoverPedidoPDA writes this flag, so a history file written by a
                                ' move from the Recibidos button reads back as Importado and one
                                ' flagged as deleted reads back as Eliminado.
                                Estado = IIf(ModuloComun.ExtraeCampo(rwImportado.Item("Eliminado"), False, "dd/MM/yy"), EstadoPedidoXML.Eliminado, EstadoPedidoXML.Importado)
                            End If

                            dtPedidos.AddPedidosPDARow(ModuloComun.ExtraeCampo(rwImportado.Item("NPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwImportado.Item("Cliente"), "", "dd/MM/yy"), RepresentanteStr, ModuloComun.ExtraeCampo(rwImportado.Item("NRepresentante"), "", "dd/MM/yy"), FechaRecepcion, ModuloComun.ExtraeCampo(rwImportado.Item("FechaPedido"), Now, "dd/MM/yy"), ModuloComun.ExtraeCampo(rwImportado.Item("FechaEntrega"), Now, "dd/MM/yy"), Estado.ToString, Fichero.Name)

                        End If
                    End If
                End If
            Next
        ElseIf Me.Terminal.TipoTerminal = clsTerminalPDARepresentante.enuTipoTerminalPDA.Web Then
            ' Pending Web orders are all listed as Recibido with an empty file name, because Web
            ' orders are later opened and marked by NPedido, not by file.
            Dim dtPedidosWeb As DataTable = clsTerminalPDARepresentante.CargarPedidosPendientesImportarWeb(Me.Terminal.NRepresentante)
            For Each rwPedido As DataRow In dtPedidosWeb.Rows
                dtPedidos.AddPedidosPDARow(ModuloComun.ExtraeCampo(rwPedido.Item("NPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("Cliente"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("Representante"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("NRepresentante"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaPedido"), Now, "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaEntrega"), Now, "dd/MM/yy"), EstadoPedidoXML.Recibido.ToString, "")
            Next

            ' Imported Web orders take their Estado text as the source returns it. The state
            ' filter only matches it when that text equals one of the enum names.
            dtPedidosWeb = clsTerminalPDARepresentante.CargarPedidosImportadosWeb(Me.Terminal.NRepresentante)
            For Each rwPedido As DataRow In dtPedidosWeb.Rows
                dtPedidos.AddPedidosPDARow(ModuloComun.ExtraeCampo(rwPedido.Item("NPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("Cliente"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("Representante"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("NRepresentante"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaPedido"), "", "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaPedido"), Now, "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("FechaEntrega"), Now, "dd/MM/yy"), ModuloComun.ExtraeCampo(rwPedido.Item("EstadoPedido"), "", "dd/MM/yy"), "")
            Next

        Else
            ' Reached only by a file-based terminal with a missing folder; the grid is still bound
            ' below, showing an empty table.
            MsgBox("No existe la ruta de sincronizacion", MsgBoxStyle.Information)
        End If


        ' The designer columns are kept and bound by their DataPropertyName instead of generating
        ' one column per table field.
        TablaPedidos.AutoGenerateColumns = False
        TablaPedidos.DataSource = dtPedidos
        TablaPedidos.Sort(Me.cFechaPedido, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub TablaPedidos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPedidos.CellClick
        ' Header cells report index -1, so clicks on row or column headers are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then

            Select Case e.ColumnIndex

                Case Me.cMostrar.Index
                    MostrarPedidoPDA(e.RowIndex)

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Opens the order in the grid row IndiceFila in a dlgPedido, loading it from the Web source or
    ''' from the XML file named in the row.
    ''' </summary>
    Private Sub MostrarPedidoPDA(ByVal IndiceFila As Integer)

        ' IndiceFila is a grid index, which after sorting or filtering no longer matches the
        ' dtPedidos row position, so values are read from the grid row.
        Dim RowPedido As DataGridViewRow = Me.TablaPedidos.Rows(IndiceFila)
        Dim ArchivosSincronizacion() As String
        If Me.Terminal.TipoTerminal = clsTerminalPDARepresentante.enuTipoTerminalPDA.Web Then
            Dim dsPedido As New DataSet
            dsPedido = clsTerminalPDARepresentante.CargarPedidoWeb(RowPedido.Cells(Me.cNPedido.Index).Value)
            Dim dlgVerPedido As New dlgPedido()
            dlgVerPedido.Owner = Me
            dlgVerPedido.dsXMLPedidoPDACargar = dsPedido
            dlgVerPedido.ShowDialog()
        Else
            ' Recibido files live in the synchronisation folder; Importado and Eliminado files
            ' live in the history folder.
            If RowPedido.DataBoundItem.Item("Estado") = EstadoPedidoXML.Recibido.ToString Then
                ArchivosSincronizacion = IO.Directory.GetFiles(Me.Terminal.RutaSincronizacion)
            Else
                ArchivosSincronizacion = IO.Directory.GetFiles(Me.Terminal.RutaHistorico)
            End If


            For indice As Integer = 0 To ArchivosSincronizacion.Length - 1
                Dim Fichero As New IO.FileInfo(ArchivosSincronizacion(indice))
                ' Matches the exact file name stored in the row; if no file matches, nothing is
                ' shown.
                If Fichero.Name = CStr(RowPedido.Cells(Me.cNombreFichero.Name).Value) Then
                    Dim dsPedidos As New DataSet()
                    ' A file that cannot be read is reported in a message box and the dialog is
                    ' not opened.
                    Try
                        dsPedidos.ReadXml(ArchivosSincronizacion(indice))

                        Dim dlgVerPedido As New dlgPedido()
                        dlgVerPedido.Owner = Me
                        dlgVerPedido.dsXMLPedidoPDACargar = dsPedidos
                        dlgVerPedido.ShowDialog()
                    Catch ex As Exception
                        MsgBox("No se pudo abrir el pedido: " & ex.Message, MsgBoxStyle.Exclamation)
                    End Try
                    Exit For
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Moves the order file from Origen to Destino with the Eliminado flag set for NuevoEstado,
    ''' then updates the bound row's Estado. The file is found by the exact file name stored in the
    ''' row, and only the first file listed that matches is moved.
    ''' </summary>
    Private Sub MoverPedidoPDA(ByVal Row As DataRow, ByVal Origen As String, ByVal Destino As String, ByVal NuevoEstado As EstadoPedidoXML)

        ' If Row's Estado no longer matches the folder it was listed from, no file name matches
        ' and nothing is moved.
        Dim ArchivosSincronizacion() As String = IO.Directory.GetFiles(Origen)
        For indice As Integer = 0 To ArchivosSincronizacion.Length - 1
            Dim Fichero As New IO.FileInfo(ArchivosSincronizacion(indice))
            If Fichero.Name = ModuloComun.ExtraeCampo(Row.Item("NombreArchivo"), "", "dd/MM/yy") Then
                Dim dsPedidos As New DataSet()
                Try
                    dsPedidos.ReadXml(ArchivosSincronizacion(indice))
                    ' Files from the synchronisation folder usually lack the column, so it is
                    ' added as Boolean before the flag is set on the first row.
                    If Not dsPedidos.Tables.Item("Pedidos").Columns.Contains("Eliminado") Then
                        dsPedidos.Tables.Item("Pedidos").Columns.Add("Eliminado", New Boolean().GetType)
                    End If
                    If NuevoEstado = EstadoPedidoXML.Eliminado Then
                        dsPedidos.Tables.Item("Pedidos").Rows.Item(0).Item("Eliminado") = True
                    Else
                        dsPedidos.Tables.Item("Pedidos").Rows.Item(0).Item("Eliminado") = False
                    End If
                    ' The new name is "Pedido_" plus NPedido plus the current day, month, year,
                    ' hour and minute, so moving the same order twice within one minute produces
                    ' the same target name.
                    Dim RutaDestino As String = RutaDentroDeCarpeta(Destino, "Pedido_" & ModuloComun.ExtraeCampo(Row.Item("NPedido"), "", "dd/MM/yy") & "_" & Format(Now, "dd-MM-yyyy-HH-mm") & ".xml")
                    ' Clears any file already at the target, so a same-minute name collision
                    ' overwrites instead of failing the write.
                    IO.File.Delete(RutaDestino)
                    ' Writing the schema keeps Eliminado typed as Boolean when GenerarTabla reads
                    ' the file back with ReadXml.
                    dsPedidos.WriteXml(RutaDestino, XmlWriteMode.WriteSchema)
                    ' The source is deleted only after the write succeeds; if the write throws,
                    ' the original file stays where it was.
                    IO.File.Delete(ArchivosSincronizacion(indice))
                    ' Updating the bound row in place keeps the grid and any later move or view in
                    ' step with the new file without reloading the table.
                    Row.Item("Estado") = NuevoEstado.ToString
                    Row.Item("NombreArchivo") = IO.Path.GetFileName(RutaDestino)
                Catch ex As Exception
                    MsgBox("No se pudo mover el pedido: " & ex.Message, MsgBoxStyle.Exclamation)
                End Try
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Returns the full path of NombreArchivo inside Carpeta, or throws IOException unless it
    ''' resolves to a file directly in that folder. For example, "Pedido_7_x.xml" inside C:\Sync
    ''' gives C:\Sync\Pedido_7_x.xml, while "..\a.xml" or "sub\a.xml" throws.
    ''' </summary>
    Private Function RutaDentroDeCarpeta(ByVal Carpeta As String, ByVal NombreArchivo As String) As String
        ' Base ends with a separator, so a sibling folder such as C:\SyncOld cannot pass the
        ' prefix test meant for C:\Sync.
        Dim Base As String = IO.Path.GetFullPath(Carpeta & "\")
        If Not Base.EndsWith(IO.Path.DirectorySeparatorChar.ToString) Then
            Base = Base & IO.Path.DirectorySeparatorChar
        End If
        Dim Ruta As String = IO.Path.GetFullPath(Carpeta & "\" & NombreArchivo)
        ' Rejects paths that leave the folder, that name the folder itself, or that contain
        ' another separator after the base, which would place the file in a subfolder.
        If Not Ruta.StartsWith(Base, StringComparison.OrdinalIgnoreCase) OrElse Ruta.Length = Base.Length OrElse Ruta.IndexOf(IO.Path.DirectorySeparatorChar, Base.Length) >= 0 Then
            Throw New IO.IOException("Ruta de pedido no válida")
        End If
        Return Ruta
    End Function

    ''' <summary>
    ''' Every filter check box follows this pattern. It shows or hides its input and reapplies the
    ''' filter, and unchecking drops that condition even though the input keeps its text.
    ''' </summary>
    Private Sub ckNPedido_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckNPedido.CheckedChanged
        If Me.ckNPedido.Checked Then
            Me.txtNPedido.Visible = True
        Else
            Me.txtNPedido.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub

    Private Sub txtNPedido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNPedido.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 56)
        Me.ActualizarFiltro()
    End Sub

    Private Sub ckEstado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEstado.CheckedChanged
        If Me.ckEstado.Checked Then
            Me.PanelEstado.Visible = True
        Else
            Me.PanelEstado.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Me.ActualizarFiltro()
    End Sub
    Private Sub ckCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckCliente.CheckedChanged
        If Me.ckCliente.Checked Then
            Me.txtCliente.Visible = True
            Me.btnBuscarCliente.Visible = True
        Else
            Me.txtCliente.Visible = False
            Me.btnBuscarCliente.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 55)
        Me.ActualizarFiltro()
    End Sub

    ''' <summary>
    ''' Only the client name is copied into the text box, which raises TextChanged and filters with
    ''' a LIKE match on the name, not on the code.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim Buscador As New dlgBuscador()
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        Buscador.Cargar = True
        Buscador.mostrarNif = True
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            Me.txtCliente.Text = Buscador.Nombre
        End If
    End Sub

    Private Sub ckRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRepresentante.CheckedChanged
        If Me.ckRepresentante.Checked Then
            Me.txtRepresentante.Visible = True
            Me.btnBuscarRepresentante.Visible = True
        Else
            Me.txtRepresentante.Visible = False
            Me.btnBuscarRepresentante.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub
    Private Sub txtRepresentante_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 55)
        Me.ActualizarFiltro()
    End Sub
    ''' <summary>
    ''' As with clients, the chosen representative's name becomes the LIKE filter text through
    ''' TextChanged.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim Buscador As New dlgBuscador()
        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        Buscador.ShowDialog()
        If Buscador.Codigo <> "" Then
            Me.txtRepresentante.Text = Buscador.Nombre
        End If
    End Sub
    Private Sub ckFechaRecepcion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaRecepcion.CheckedChanged
        If Me.ckFechaRecepcion.Checked Then
            Me.PanelFechaRecepcion.Visible = True
        Else
            Me.PanelFechaRecepcion.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub

    Private Sub dtFechaInicioRecepcion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaInicioRecepcion.ValueChanged
        Me.ActualizarFiltro()
    End Sub

    Private Sub dtFechaFinRecepcion_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaFinRecepcion.ValueChanged
        Me.ActualizarFiltro()
    End Sub
    Private Sub chFechaPedido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaPedido.CheckedChanged
        If Me.chFechaPedido.Checked Then
            Me.pFechaPedido.Visible = True
        Else
            Me.pFechaPedido.Visible = False
        End If

        Me.ActualizarFiltro()
    End Sub

    Private Sub dtFechaInicioPedidos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaInicioPedidos.ValueChanged
        Me.ActualizarFiltro()
    End Sub

    Private Sub dtFechaFinPedidos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFechaFinPedidos.ValueChanged
        Me.ActualizarFiltro()
    End Sub

    ''' <summary>
    ''' Builds the DataView filter from every checked condition. The "1=1" start lets each condition
    ''' begin with AND and leaves a valid filter when none is checked. With the order number "12"
    ''' and state Importado checked, the result is "1=1  AND NPedido LIKE '%12%' AND Estado =
    ''' 'Importado'". Single quotes in typed text are doubled so they stay inside the literal.
    ''' </summary>
    Private Sub ActualizarFiltro()
        Dim Filtro As String = ""

        If Me.ckNPedido.Checked Then
            Filtro = Filtro & " AND NPedido LIKE '%" & Me.txtNPedido.Text.Replace("'", "''") & "%'"
        End If

        If Me.ckEstado.Checked Then
            Filtro = Filtro & " AND Estado = '" & Me.cbEstado.Text & "'"
        End If

        If Me.ckCliente.Checked Then
            Filtro = Filtro & " AND Cliente LIKE '%" & Me.txtCliente.Text.Replace("'", "''") & "%'"
        End If

        If Me.ckRepresentante.Checked Then
            Filtro = Filtro & " AND Representante LIKE '%" & Me.txtRepresentante.Text.Replace("'", "''") & "%'"
        End If

        If Me.ckFechaRecepcion.Checked Then
            ' The pickers' dates are written as dd/MM/yyyy, so their time of day is dropped from
            ' the bounds, and the end bound is the start of the day after the end date.
            Filtro = Filtro & " AND FechaRecepcion >= '" & Me.dtFechaInicioRecepcion.Value.ToString("dd/MM/yyyy") & "' AND FechaRecepcion < '" & Me.dtFechaFinRecepcion.Value.Date.AddDays(1).ToString("dd/MM/yyyy") & "'"
        End If
        ' Same day-range rule as the reception dates: choosing the same start and end day matches
        ' orders from that day alone.
        If Me.chFechaPedido.Checked Then
            Filtro = Filtro & " AND FechaPedido >= '" & Me.dtFechaInicioPedidos.Value.ToString("dd/MM/yyyy") & "' AND FechaPedido < '" & Me.dtFechaFinPedidos.Value.Date.AddDays(1).ToString("dd/MM/yyyy") & "'"
        End If


        ' The grid shows the table's default view, so rows are hidden without being removed from
        ' dtPedidos.
        dtPedidos.DefaultView.RowFilter = "1=1 " & Filtro
    End Sub

    Private Sub TablaPedidos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaPedidos.CellContentClick

    End Sub

    ''' <summary>
    ''' Returns the selected orders that are not already Recibido to the received state. Web orders
    ''' are marked at the source and the table is reloaded once after the loop. File orders are
    ''' moved back to the synchronisation folder with Eliminado set to False, and their rows are
    ''' updated in place.
    ''' </summary>
    Private Sub btnRecibidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecibidos.Click
        If Me.TablaPedidos.SelectedRows.Count > 0 Then
            If MsgBox("¿Está seguro de marcar los pedidos seleccionados como recibidos?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim RegenerarTabla As Boolean = False
                For Each Fila As DataGridViewRow In Me.TablaPedidos.SelectedRows
                    If Fila.DataBoundItem.Item("Estado") <> EstadoPedidoXML.Recibido.ToString Then
                        If Terminal.TipoTerminal = clsTerminalPDARepresentante.enuTipoTerminalPDA.Web Then
                            clsTerminalPDARepresentante.MarcarPedidoRecibido(Fila.Cells(Me.cNPedido.Name).Value)

                            RegenerarTabla = True
                        Else
                            ' Passes the bound DataRow so MoverPedidoPDA can rewrite its Estado
                            ' and NombreArchivo directly.
                            MoverPedidoPDA(Fila.DataBoundItem.Row, Terminal.RutaHistorico, Terminal.RutaSincronizacion, EstadoPedidoXML.Recibido)
                        End If
                    End If
                Next
                If RegenerarTabla Then
                    Me.GenerarTabla()
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas pedidos para moverlos a recibidos", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Marks only the selected rows still in Recibido as imported. Web orders are marked at the
    ''' source and then reloaded. File orders move from the synchronisation folder to the history
    ''' folder with Eliminado set to False, so they read back as Importado.
    ''' </summary>
    Private Sub btnHistorial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorial.Click
        If Me.TablaPedidos.SelectedRows.Count > 0 Then
            If MsgBox("¿Está seguro de marcar los pedidos seleccionados como importados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim RegenerarTabla As Boolean = False
                For Each Fila As DataGridViewRow In Me.TablaPedidos.SelectedRows
                    If Fila.DataBoundItem.Item("Estado") = EstadoPedidoXML.Recibido.ToString Then
                        If Terminal.TipoTerminal = clsTerminalPDARepresentante.enuTipoTerminalPDA.Web Then
                            clsTerminalPDARepresentante.MarcarPedidoImportado(Fila.Cells(Me.cNPedido.Name).Value)
                            RegenerarTabla = True
                        Else
                            MoverPedidoPDA(Fila.DataBoundItem.Row, Terminal.RutaSincronizacion, Terminal.RutaHistorico, EstadoPedidoXML.Importado)
                        End If

                    End If
                Next
                If RegenerarTabla Then
                    Me.GenerarTabla()
                End If
            End If

        Else
            MsgBox("Seleccione uno o mas pedidos para moverlos a recibidos", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
