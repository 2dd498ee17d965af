' Hosts the application's child windows as MDI forms, each paired with a TabPage in TabControl1,
' and builds the side navigation menu from database tables filtered by the current operator's
' permissions. Menu entries name form classes that AbrirVentana creates through reflection and
' shows either as modal dialogs or as tabbed children. A child's Tag holds its TabPage, and the
' tabs Hashtable lists registered pages. AbrirForm or AbrirVentana lead to AddChildForm, while
' Closing, then FormClosed, lead to RemoveChildForm; EliminandoMDIChild and the two index fields
' keep tab selection and form activation in step. Timers drive the status bar, the daily license
' check, mail notices, the inactivity re-login and opening or closing the serial reader port.
Imports System.IO
Public Class frmPrincipal
    ''' <summary>
    ''' True only while RemoveChildForm is taking a child out. MdiChildActivate and
    ''' TabControl1_SelectedIndexChanged check it so that removing a tab neither reselects a tab nor
    ''' reactivates a form part-way through.
    ''' </summary>
    Private EliminandoMDIChild As Boolean
    ''' <summary>
    ''' Index of the tab that was selected before the current one. RemoveChildForm selects it again
    ''' when the current child closes, after shifting it to account for the removed page.
    ''' </summary>
    Private UltimoMDIChildActivo As Integer
    ''' <summary>
    ''' Index of the tab selected now. TabControl1_SelectedIndexChanged moves it into
    ''' UltimoMDIChildActivo before overwriting it, so the two always hold the last two selections.
    ''' </summary>
    Private ActualMDIChildActivo As Integer
    ''' <summary>
    ''' Comma-separated list of quoted permission IDs that CargarMenu builds and pastes into the IN
    ''' clauses of its own query and of AgregarNodos; for granted IDs 3 and 7 it becomes "'3','7'".
    ''' </summary>
    Dim Permisos As String
    ''' <summary>
    ''' Keys are the TabPages of registered children and values are their titles;
    ''' TabControl1_SelectedIndexChanged only activates a form when the selected page is a key here.
    ''' </summary>
    Dim tabs As New Hashtable
    ''' <summary>
    ''' Today's date with no time part; tmrCompLicencia_Tick compares the current short date against
    ''' it to detect that the day has changed.
    ''' </summary>
    Dim fechaActual As Date
    Dim moduloIccat As Boolean
    ''' <summary>
    ''' Created in Load from CadenaConexion and passed to the queries that work out the next
    ''' subfamily and group codes.
    ''' </summary>
    Dim ConSQL As SqlClient.SqlConnection
    Dim valorBarra As Integer 'Controla el status del estado		
    ''' <summary>
    ''' While True, tmrEstado_Tick shows lbProgreso with cadenaEstado and animates BarraProgreso;
    ''' while False, it hides both.
    ''' </summary>
    Dim estadoVisible As Boolean
    Dim cadenaEstado As String 'Frase del estado
    Dim hilo As Threading.Thread
    Public ventanaAbierta As String
    ''' <summary>
    ''' Current and previous cursor samples; tmrInactividad_Tick compares them to decide whether the
    ''' mouse has moved since the last tick.
    ''' </summary>
    Private Posicion As PosicionCursor
    Private PosicionAnt As PosicionCursor
    Private SegundosInactividad As Integer 'Segundos de inactividad del operario hasta que se lanza la ventana splash
    Private contadorInactividad As Integer 'Contador de segundos de inactividad
    ''' <summary>
    ''' Win32 calls from user32: GetCursorPos feeds the inactivity check, while GetForegroundWindow
    ''' and GetWindowThreadProcessId let tmrLector_Tick find which process owns the active window.
    ''' </summary>
    Public Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As PosicionCursor) As Long
    Public Declare Function GetForegroundWindow Lib "user32" () As IntPtr
    Public Declare Auto Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As IntPtr, ByRef ProcessId As UInteger) As UInteger
    ''' <summary>
    ''' Receives the cursor coordinates written by GetCursorPos; its fields are compared one by one
    ''' to detect movement.
    ''' </summary>
    Public Structure PosicionCursor
        Dim X As Long
        Dim Y As Long
    End Structure
    ''' <summary>
    ''' Payload kept in each menu TreeNode's Tag. Formulario is the class name resolved by
    ''' AbrirVentana, Dialogo chooses between a modal window and a tab, and Parametro, when not
    ''' empty, is passed as the single constructor argument.
    ''' </summary>
    Public Structure DatoNodo
        Dim Formulario As String
        Dim Dialogo As Boolean
        Dim Parametro As String
    End Structure
    ''' <summary>
    ''' Método que agrega un nuevo formulario MDI en el TabControl de la parte superior.
    ''' </summary>
    ''' <param name="f">Formulario a abrir</param>
    ''' <remarks></remarks>
    Public Sub AddChildForm(ByVal f As Form)
        ' Only forms whose MdiParent is already this window are registered. AbrirForm and
        ' AbrirVentana set MdiParent before calling here; a form without it is silently ignored.
        If Array.IndexOf(Me.MdiChildren, f) <> -1 Then
            'Creamos el TabPage
            Dim tp As New TabPage(f.Text)
            ' The Tag is the only link from a form to its tab. MdiChildActivate,
            ' SelectedIndexChanged and RemoveChildForm all find the page through it.
            f.Tag = tp
            tp.BackColor = Color.AliceBlue
            'Se añade el par (TabPage,Titulo de Ventana) a la colección tabs
            'de la clase MainForm
            tabs.Add(tp, tp.Text)
            ' Adding the page raises ControlAdded, which calls TabControl1_Resize so the strip
            ' grows when the tabs wrap to a new row.
            TabControl1.TabPages.Add(tp)
            'Indicar próxima id de objeto que obtendrá el foco
            CargarEstadoControlesForm(f, "")
            ' Control state is loaded before Show and saved right after it, so the saved state
            ' includes anything the form changes while loading.
            ' The news panel (Dock Fill) is hidden before the first child shows, as MdiChildActivate does after it:
            ' otherwise the child is laid out in an empty MDI area and, under Mono, its Dock Fill parts stay unmapped.
            PanelDerecha.Visible = False
            f.Show()
            GuardarEstadoControlesForm(f, "")
        End If
    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    ''' <summary>
    ''' Elimina un Formualrio MDI hijo y su TabPage respectivo
    ''' </summary>
    ''' <param name="f">Formulario MDI Hijo</param>
    ''' <remarks></remarks>
    Private Sub RemoveChildForm(ByVal f As Form)
        Try
            'Guardar estado controles
            GuardarEstadoControlesForm(f, "")
            'Avisar que se está eliminando una ventana hija
            EliminandoMDIChild = True
            ' Unhooking Closing means ChildFormClosing no longer runs for this form once its tab
            ' is gone.
            RemoveHandler f.Closing, AddressOf ChildFormClosing
            ' The closed page's position is read before removal so that the remembered index can
            ' be shifted down afterwards.
            Dim indiceCerrado As Integer = TabControl1.TabPages.IndexOf(CType(f.Tag, TabPage))
            tabs.Remove(f.Tag)
            TabControl1.TabPages.Remove(CType(f.Tag, TabPage))
            'Redimensionar el TabControl
            TabControl1_Resize(Me, EventArgs.Empty)
            ' Pages after the removed one move down by one. With tabs 0 to 3, the previous
            ' selection at 3 and tab 1 closing, UltimoMDIChildActivo becomes 2, which still points
            ' to the same page.
            If indiceCerrado <> -1 AndAlso UltimoMDIChildActivo > indiceCerrado Then UltimoMDIChildActivo -= 1
            ' Clamps the index when the previous tab was the last one; with no tabs left, TabCount
            ' - 1 gives -1.
            If UltimoMDIChildActivo >= TabControl1.TabCount Then UltimoMDIChildActivo = TabControl1.TabCount - 1
            ' This selection happens while EliminandoMDIChild is still True, so
            ' SelectedIndexChanged ignores it and the indices are set by hand just below.
            TabControl1.SelectedIndex = UltimoMDIChildActivo
            'Avisar que se ha cerrado la ventana hija
            EliminandoMDIChild = False
            ActualMDIChildActivo = UltimoMDIChildActivo
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs every time the main window gains focus, so in the representatives version the news list
    ''' is queried and rebuilt on each activation. Load applies the same visibility and width rules
    ''' but does not set Imagen.SizeMode.
    ''' </summary>
    Private Sub frmPrincipal_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'DEfinir estado de los controles dependiendo de la versión de la aplicación que se implementa
        If VersionRepresentantes = True Then
            Imagen.SizeMode = PictureBoxSizeMode.Zoom
            btnConfiguracionCorreos.Visible = True
            btnActualizar.Visible = True
            Separador1.Visible = True
            Separador2.Visible = True
            pNoticias.Visible = True
            pDescripcion.Visible = True
            CargarNoticiero()
            Me.Panel3.Width = 440
        Else
            Imagen.SizeMode = PictureBoxSizeMode.AutoSize
            btnConfiguracionCorreos.Visible = False
            btnActualizar.Visible = False
            Separador1.Visible = False
            Separador2.Visible = False
            pNoticias.Visible = False
            pDescripcion.Visible = False
            Me.Panel3.Width = 560
        End If
    End Sub

    Private Sub frmPrincipal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub
    ''' <summary>
    ''' The news panel is shown only when no child is active, meaning the MDI area is empty, and
    ''' hidden as soon as any child takes focus.
    ''' </summary>
    Private Sub frmPrincipal_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        If ActiveMdiChild Is Nothing Then
            PanelDerecha.Visible = True
        Else
            PanelDerecha.Visible = False
        End If
        'Esto se ejecuta cuando la ventana MDI Padre recibe el foco
        If ActiveMdiChild Is Nothing Then Return
        'Esto se ejecuta cuando alguna ventana MDI hija en el Formulario Padre recibe el foco
        If ActiveMdiChild.Tag Is Nothing Then Exit Sub

        'Si estamos cerrando un MDI, no modificamos el SelectedTab
        If EliminandoMDIChild = False Then
            ' Setting SelectedTab raises SelectedIndexChanged, which activates and maximizes the
            ' same form and updates the remembered indices.
            TabControl1.SelectedTab = CType(ActiveMdiChild.Tag, TabPage)
        End If
    End Sub
    Private Sub TabControl1_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles TabControl1.ControlAdded
        TabControl1_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Ignores the -1 index of an empty control and changes made before the control has a
        ' handle.
        If TabControl1.SelectedIndex <> -1 AndAlso TabControl1.Created Then

            'Esto evita que se active alguna ventana hija, cuando se está cerrando
            If EliminandoMDIChild = False Then
                'Si el TabControl contiene el elemento seleccionado...
                If tabs.Contains(TabControl1.SelectedTab) Then
                    'Buscamos el ChildForm que tiene Tag = SelectedTab
                    'Y le damos el foco.
                    For Each f As Form In Me.MdiChildren
                        If (f.Tag Is TabControl1.SelectedTab) Then
                            f.Activate()
                            ' Each switch to a tab forces its form back to maximized, whatever
                            ' state the user left it in.
                            f.WindowState = FormWindowState.Maximized
                            Exit For
                        End If
                    Next
                    ' Shifts the history before recording the new index; RemoveChildForm relies on
                    ' the previous value to choose which tab to reselect.
                    UltimoMDIChildActivo = ActualMDIChildActivo
                    ActualMDIChildActivo = TabControl1.SelectedIndex

                End If
            End If
        End If
    End Sub
    Private Sub TabControl1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Resize
        ' Sizes the control to its tab headers only, leaving no room for page content, so the MDI
        ' children show below the strip. For example, 20-pixel headers on two rows give a height
        ' of 40.
        TabControl1.Height = TabControl1.ItemSize.Height * TabControl1.RowCount
    End Sub
    ''' <summary>
    ''' Verifica que no exista una ventana abierta con el mismo nombre
    ''' </summary>
    ''' <param name="Nombre">Nombre de la ventana a verificar</param>
    ''' <returns>Resultado de la operación: True -> No existe/ False -> Existe</returns>
    ''' <remarks></remarks>
    Public Function GetAvailableName(ByVal Nombre As String) As Boolean
        Dim Resultado As Boolean = True
        Dim i As Integer
        For i = 0 To (TabControl1.TabCount - 1)
            If TabControl1.TabPages(i).Text = Nombre Then Return False
        Next
        Return Resultado
    End Function
    ''' <summary>
    ''' Owner-draw handler for each tab header. The selected tab is filled white with navy text and
    ''' grown by 2 pixels on every side so it stands out from the others.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim tp As TabPage = TabControl1.TabPages(e.Index)
        Dim r As Rectangle = TabControl1.GetTabRect(e.Index)
        Dim fillBrush As New SolidBrush(SystemColors.Control)
        Dim textBrush As New SolidBrush(Color.Black)
        Dim sf As New StringFormat
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        If (e.State And DrawItemState.Selected) <> 0 Then
            fillBrush.Color = Color.White
            textBrush.Color = Color.Navy
            r.Inflate(2, 2)
        End If

        'If we are Drawing on the Left or the Right of the TabControl
        'we will Rotate the text 90 Degrees
        If (TabControl1.Alignment = TabAlignment.Left) Or (TabControl1.Alignment = TabAlignment.Right) Then
            ' Right-aligned tabs are turned 90 degrees and left-aligned tabs 270 degrees, so the
            ' text reads along the tab.
            Dim angle As Single = 90
            If TabControl1.Alignment = TabAlignment.Left Then
                angle = 270
            End If
            ' The tab's centre is found with integer division and becomes the origin, so the
            ' rotation turns the text about the middle of the tab.
            Dim p As New PointF(CType((r.Left + (r.Width \ 2)), Single), CType((r.Top + (r.Height \ 2)), Single))
            e.Graphics.TranslateTransform(p.X, p.Y)
            e.Graphics.RotateTransform(angle)
            ' Around the new origin, width and height swap and the rectangle is centred on 0,0. A
            ' 20-by-80 tab at (0,10) has its centre at (10,50) and becomes (-40,-10,80,20).
            r = New Rectangle(-(r.Height \ 2), -(r.Width \ 2), r.Height, r.Width)
        End If
        e.Graphics.FillRectangle(fillBrush, r)
        e.Graphics.DrawString(tp.Text, e.Font, textBrush, r, sf)
        ' The transform is reset so the next tab, which uses the same Graphics, is not drawn
        ' rotated.
        e.Graphics.ResetTransform()
        fillBrush.Dispose()
        textBrush.Dispose()
    End Sub
    ''' <summary>
    ''' Fills tablaNoticias from NoticieroRepresentantes, clearing it first so repeated calls from
    ''' Activated do not pile up items.
    ''' </summary>
    Private Sub CargarNoticiero()
        Dim dtNoticiero As New DataTable
        tablaNoticias.Items.Clear()
        ConsultaSQL("Select * from NoticieroRepresentantes", dtNoticiero, -1)
        'Evaluamos si han leido o no todas las noticias
        For Each noticia As DataRow In dtNoticiero.Rows
            ' Only news whose FechaValidez is still in the future is listed; expired rows are
            ' skipped.
            If CDate(noticia("FechaValidez")) > Date.Now Then
                ' The item's Tag holds the description followed by the date in parentheses,
                ' formatted dd/MM/yyyy; tablaNoticias_SelectedIndexChanged shows this text in
                ' lbDescripcionNoticia.
                tablaNoticias.Items.Add(noticia("Noticia")).Tag = noticia("Descripcion") & " (" & Format(CDate(ExtraeCampo(noticia("Fecha"), Date.Now, "dd/MM/yy")), "dd/MM/yyyy") & ") "
                tablaNoticias.Items.Item(tablaNoticias.Items.Count - 1).ImageIndex = 5
            End If
        Next
    End Sub

    ''' <summary>
    ''' When versionAlvario is set, replaces the banner image from resources and loads the window
    ''' icon from an .ico file. The file path is relative, so it is resolved against the current
    ''' working directory.
    ''' </summary>
    Private Sub CargaVersionAplicacion()
        If versionAlvario Then
            Imagen.Image = My.Resources.Alvario_largo2
            Me.Icon = New System.Drawing.Icon("Alvario.ico")
        End If
    End Sub

    ''' <summary>
    ''' The order matters here: Principal is set before anything else can use it, the logo and menu
    ''' are loaded from the database, and tmrLector is started last, after the form and Principal
    ''' are ready for IniciarLectorPuertoSerie.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = NombreEmpresa
        lbStatus.Text = NombreEmpresa
        'Halla detectado la versión Alvario
        CargaVersionAplicacion()
        ' Global reference to this window; IniciarLectorPuertoSerie reaches the port through
        ' Principal.PuertoSerie.
        Principal = Me
        'Cargar Logo de la empresa
        CargarLogo()
        'Cargar menú desde la base de datos
        CargarMenu()
        ' The short date string is converted back into a Date, which removes the time part.
        fechaActual = Now.ToShortDateString
        ConSQL = New SqlClient.SqlConnection(CadenaConexion)
        ' The mail timer and the tray icon are turned on only when the background mail thread is
        ' active.
        If HiloRecepcionCorreosActivo Then
            tmrRecepcionCorreo.Enabled = True
            nIRecepcionCorreo.Visible = True
        End If
        'Cargar renderer personalizado
        Botones.Renderer = New Windows.Forms.ToolStripProfessionalRenderer(New RendererPersonalizado)
        'DEfinir estado de los controles dependiendo de la versión de la aplicación que se implementa
        If VersionRepresentantes = True Then
            btnConfiguracionCorreos.Visible = True
            btnActualizar.Visible = True
            Separador1.Visible = True
            Separador2.Visible = True
            pNoticias.Visible = True
            pDescripcion.Visible = True
            CargarNoticiero()
            Me.Panel3.Width = 440
        Else
            btnConfiguracionCorreos.Visible = False
            btnActualizar.Visible = False
            Separador1.Visible = False
            Separador2.Visible = False
            pNoticias.Visible = False
            pDescripcion.Visible = False
            Me.Panel3.Width = 560
        End If
        'Cargar operarios que pueden estar inactivos para pedirles su password luego
        CargarConfigSalidaAutomaticaOperario()
        ' Serial reader polling begins here; from now on tmrLector_Tick opens or closes the port
        ' according to which window has focus.
        tmrLector.Start()
        tmrLector.Enabled = True
    End Sub
    ''' <summary>
    ''' Uses the first row of DatosEmpresa. When logo2 is not null, its bytes replace the banner
    ''' image; otherwise the image already in the designer stays.
    ''' </summary>
    Private Sub CargarLogo()

        'Obtenemos cual es el Banner de Gestión Comercial
        Dim dtDatosEmpresas As New DataTable
        ConsultaSQL("Select * from DatosEmpresa", dtDatosEmpresas, -1)
        'Cargamos el logo de las bases de datos
        If dtDatosEmpresas.Rows.Count > 0 Then
            Dim Imagen256 As Byte() = Nothing
            If Not IsDBNull(dtDatosEmpresas.Rows(0)("logo2")) Then 'Tenemos logo2///////////////////////////////////////////////////////////////////////
                Imagen256 = CType(dtDatosEmpresas.Rows(0).Item("logo2"), Byte())
                Dim lTamImagen As Integer = New Integer
                lTamImagen = Imagen256.GetUpperBound(0)
                Dim OStream As New MemoryStream(Imagen256)
                OStream.Position = 0
                Dim BImagen() As Byte = New Byte((OStream.Length() - 1)) {}
                OStream.Read(BImagen, 0, OStream.Length)
                ' Reading the bytes advanced the position to the end, so it is reset to 0 for
                ' Image.FromStream. The stream is left open, as GDI+ needs the source stream for
                ' as long as the image is in use.
                OStream.Position = 0
                Me.Imagen.Image = Image.FromStream(OStream)
            End If
        End If
    End Sub
    ''' <summary>
    ''' A No answer cancels the close and nothing is saved. On Yes, the control-state dataset is
    ''' written, then each background thread is aborted over and over until it no longer reports
    ''' alive.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not Salir() Then
            e.Cancel = True
            Exit Sub
        End If
        GuardarDatasetEstadoControles()
        If Not IsNothing(HiloRecepcionCorreos) Then
            While HiloRecepcionCorreos.IsAlive
                HiloRecepcionCorreos.Abort()
            End While
        End If
        If Not IsNothing(HiloImpresionEtiquetas) Then
            While HiloImpresionEtiquetas.IsAlive
                HiloImpresionEtiquetas.Abort()
            End While
        End If
    End Sub
    ''' <summary>
    ''' Se encarga de abrir un Formulario MDI
    ''' </summary>
    ''' <param name="f">Formulario a abrir</param>
    ''' <param name="Nombre">Nombre que se le da a la ventana y al TabPage</param>
    ''' <remarks></remarks>
    Public Sub AbrirForm(ByVal f As Form, ByVal Nombre As String)
        ' If a tab with this caption exists, the new instance is disposed and the existing tab is
        ' selected instead, so each caption opens at most once.
        If Not GetAvailableName(Nombre) Then
            f.Dispose()
            AbrirFormAbierto(Nombre)
            Exit Sub
        End If
        'Añadimos sus campos, Titulo, Estilo, color de fondo y evento de OK
        f.Text = Nombre
        f.WindowState = FormWindowState.Maximized
        ' Hooking Closing here is what later removes the tab; the form must also get MdiParent
        ' before AddChildForm, or AddChildForm ignores it.
        AddHandler f.Closing, AddressOf ChildFormClosing
        f.Focus()
        'Abrimos el MDI
        f.MdiParent = Me
        'Exigimos que me añada el Formulario al array
        Me.AddChildForm(f)
    End Sub
    ''' <summary>
    ''' Selecciona la pestaña abierta, si es que existe, que tiene el nombre indicado.
    ''' Se asigna a la pestaña su texto obtenido.
    ''' </summary>
    ''' <param name="Nombre">Nombre de la ventana</param>
    ''' <remarks></remarks>
    Public Sub AbrirFormAbierto(ByVal Nombre As String)
        ' Selects the first tab whose caption matches exactly; selecting it raises
        ' SelectedIndexChanged, which activates the form. If nothing matches, nothing happens.
        Dim i As Integer
        For i = 0 To (TabControl1.TabCount - 1)
            If TabControl1.TabPages(i).Text = Nombre Then
                TabControl1.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Cambio lo que se visualiza cuando se ejecuta el Control evt_tab de Controld
    ''' </summary>
    ''' <param name="f">Formulario MDI Hijo que se ha de modificar el texto</param>
    ''' <param name="Nombre">Nuevo texto a colocar</param>
    ''' <remarks></remarks>
    Public Function CambiarNombreForm(ByVal f As Form, ByVal Nombre As String)
        Dim i As Integer
        For i = 0 To (TabControl1.TabCount - 1)
            If TabControl1.TabPages(i).Text = f.Text Then
                TabControl1.TabPages(i).Text = Nombre
                f.Text = Nombre
                f.Tag.Text = Nombre 'Realmente no se modifica esto, pero lo dejo por si se usa en el futuro**********************
                Exit Function
            End If
        Next
    End Function
    ''' <summary>
    ''' Elimina la ventana hija
    ''' </summary>
    ''' <param name="sender">Formulario</param>
    ''' <param name="e">Argumentos del formulario (Cancel=true cancela la acción)</param>
    ''' <remarks></remarks>
    Sub ChildFormClosing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Closing can still be cancelled, so removal waits for FormClosed and a cancelled close
        ' keeps the tab. Removing the handler before adding it keeps a single subscription even if
        ' Closing fires several times.
        Dim f As Form = CType(sender, Form)
        RemoveHandler f.FormClosed, AddressOf ChildFormClosed
        AddHandler f.FormClosed, AddressOf ChildFormClosed
    End Sub
    Private Sub ChildFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        RemoveChildForm(CType(sender, Form))
    End Sub
    ''' <summary>
    ''' End stops the program at once, so the state saving and thread aborts in
    ''' frmPrincipal_FormClosing do not run on this path.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Salir() Then
            End
        End If
    End Sub

    Private Function Salir() As Boolean
        If MsgBox("¿Desea cerrar el programa?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Carga nodos del menú principal
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CargarMenu()
        ' The strip and the title are hidden while the buttons are rebuilt and shown again at the
        ' end, including when the operator has no groups.
        Dim DtsGruposMenu As New DataSet
        lbTitulo.Visible = False
        Botones.Visible = False
        Botones.Items.Clear()
        Botones.ImageList = ImagenesGruposMenu
        Permisos = ""
        lbTitulo.Text = ""

        'Obtener Los permisos del operario actual, y añadirlos a la vaiable de permisos.
        For Each fila As DataRow In DatosPermisos.Rows
            ' Every permission row whose Valor is True adds its ID, quoted and followed by a
            ' comma.
            If ExtraeCampo(fila("Valor"), False, "dd/MM/yy") = True Then
                Permisos = Permisos & "'" & CStr(ExtraeCampo(fila("ID"), 0, "dd/MM/yy")) & "',"
            End If
        Next
        'Obtener los grupos de menu de los que el operario tiene permisos
        If Len(Permisos) > 0 Then
            ' Removes the trailing comma, so "'3','7'," becomes "'3','7'".
            Permisos = Mid(Permisos, 1, Permisos.Length - 1)
        Else
            ' An empty quoted string keeps the IN list from being empty when the operator has no
            ' permissions.
            Permisos = "''"
        End If
        ' Returns each menu group that has at least one entry the operator may use, with DISTINCT
        ' collapsing repeated joins and the groups ordered by Orden.
        ConsultaSQLPrincipal("SELECT DISTINCT GruposMenu.Texto, GruposMenu.IDGrupo, GruposMenu.Orden, GruposMenu.IDImagen FROM GruposMenu INNER JOIN Menu ON GruposMenu.IDGrupo = Menu.IDGrupo INNER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE PermisosMenu.Permiso IN (" & Permisos & ") ORDER BY GruposMenu.Orden", DtsGruposMenu)
        For Each fila As DataRow In DtsGruposMenu.Tables(0).Rows
            AñadirBoton(CStr(fila("Texto")), ExtraeCampo(fila("IDGrupo"), "", "dd/MM/yy"), ExtraeCampo(fila("IDImagen"), 0, "dd/MM/yy"))
        Next
        If Botones.Items.Count > 0 Then
            Botones.Items(0).PerformClick() 'Seleccionamos el primer grupo de menú. Le hacemos el click. Automáticamente se ejecuta el ActivarBoton al que llama el click del botón. No hay que seleccionarlo.
        End If
        Botones.Visible = True
        lbTitulo.Visible = True
        lbOperario.Text = NOperarioActual & " - " & OperarioActual

    End Sub
    ''' <summary>
    ''' Builds one group button. Its Tag holds the group ID that ActivarBoton passes to
    ''' AgregarNodos, and CheckOnClick lets the clicked button show as pressed.
    ''' </summary>
    Private Sub AñadirBoton(ByVal Texto As String, ByVal ID As Integer, ByVal IDImagen As Integer)
        Dim Fuente As New Font("Tahoma", 9, FontStyle.Bold)
        Dim NuevoBoton As New ToolStripButton
        NuevoBoton.Tag = ID
        NuevoBoton.Text = Texto
        NuevoBoton.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        NuevoBoton.ImageAlign = Drawing.ContentAlignment.MiddleLeft
        NuevoBoton.TextAlign = Drawing.ContentAlignment.MiddleLeft
        NuevoBoton.ImageIndex = IDImagen
        NuevoBoton.Font = Fuente
        NuevoBoton.ForeColor = Color.Navy
        NuevoBoton.CheckOnClick = True
        NuevoBoton.Width = Botones.Width
        NuevoBoton.Height = 32
        AddHandler NuevoBoton.Click, AddressOf BotonGrupoMenu_Click
        Botones.Items.Add(CType(NuevoBoton, ToolStripItem))
    End Sub
    ''' <summary>
    ''' Builds the menu tree of one group. With NODO Nothing, it loads every entry of the group that
    ''' is permitted or is the parent of a permitted entry; with a node, it limits the query to
    ''' children of IDNodo and calls itself again for each child it attaches.
    ''' </summary>
    Private Sub AgregarNodos(ByRef arbol As TreeView, ByVal NODO As TreeNode, ByVal IDGrupo As Integer, ByVal IDNodo As Integer)
        Dim nodoHijo As TreeNode()
        Dim dtsMenu As New DataSet
        Dim Nuevo As DatoNodo
        ' Rows come ordered by IDPadre then Orden, so within each parent the siblings are added in
        ' their configured order.
        ConsultaSQLPrincipal("SELECT DISTINCT Menu.* FROM Menu LEFT OUTER JOIN PermisosMenu ON Menu.ID = PermisosMenu.IDMenu WHERE (Permiso IN (" & Permisos & ") OR Id in (Select m.IdPadre from Menu  m INNER JOIN PermisosMenu p ON m.ID = p.IDMenu Where p.Permiso IN (" & Permisos & ") and m.IdGrupo='" & CStr(IDGrupo) & "' " & IIf(NODO Is Nothing, "", "  AND m.IDPadre='" & CStr(IDNodo) & "' ") & " ))  AND IDGrupo='" & IDGrupo & "'" & IIf(NODO Is Nothing, "", "  AND IDPadre='" & CStr(IDNodo) & "' ") & " ORDER BY Menu.IDPadre,Menu.Orden", dtsMenu)
        For Each fila As DataRow In dtsMenu.Tables(0).Rows
            Nuevo.Formulario = ExtraeCampo(fila("Formulario"), "", "dd/MM/yy")
            Nuevo.Dialogo = ExtraeCampo(fila("Dialogo"), False, "dd/MM/yy")
            Nuevo.Parametro = ExtraeCampo(fila("ParametroFormulario"), "", "dd/MM/yy")
            ' Nodes are keyed by their ID as text, which is what Nodes.Find searches on below.
            If IsDBNull(fila("IDPadre")) Then
                arbol.Nodes.Add(ExtraeCampo(fila("ID"), "", "dd/MM/yy"), ExtraeCampo(fila("Texto"), "", "dd/MM/yy"), 1, 3)
                ' Nuevo is a Structure, so storing it in Tag boxes a copy; refilling Nuevo for the
                ' next row leaves nodes already added unchanged.
                arbol.Nodes(arbol.Nodes.Count - 1).Tag = Nuevo
            Else
                ' The parent must already be in the tree when its child row is read. If Find
                ' returns an empty array, the row is skipped here and is added later when its
                ' parent's own children are queried.
                nodoHijo = arbol.Nodes.Find(ExtraeCampo(fila("IDPadre"), "", "dd/MM/yy"), True)
                If nodoHijo.Length = 0 Then Continue For
                ' A node that receives children is restyled with black text and image 0 for both
                ' normal and selected states.
                nodoHijo(0).ForeColor = Color.Black
                nodoHijo(0).ImageIndex = 0
                nodoHijo(0).SelectedImageIndex = 0
                Dim Resultado As TreeNode() = arbol.Nodes.Find(ExtraeCampo(fila("ID"), "", "dd/MM/yy"), True)
                ' Searching the whole tree avoids a duplicate when an entry is returned both by
                ' the group-wide query and by its parent's recursive query.
                If Resultado.Length = 0 Then
                    nodoHijo(0).Nodes.Add(ExtraeCampo(fila("ID"), "", "dd/MM/yy"), ExtraeCampo(fila("Texto"), "", "dd/MM/yy"), 1, 3)
                    nodoHijo(0).Nodes(nodoHijo(0).Nodes.Count - 1).Tag = Nuevo
                End If
                ' The recursion runs even when the child already existed; because its query is
                ' limited to that ID's children, the entries at each level are filled in below
                ' their parent.
                AgregarNodos(arbol, nodoHijo(0), IDGrupo, ExtraeCampo(fila("ID"), "", "dd/MM/yy"))
            End If
        Next
    End Sub
    Private Sub SeleccionNodo(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs)
        Dim nodo As DatoNodo = CType(e.Node.Tag, DatoNodo)
        AbrirVentana(nodo.Formulario, nodo.Dialogo, nodo.Parametro)
    End Sub

    ''' <summary>
    ''' An empty Formulario does nothing, which is the case for heading nodes. The class is looked
    ''' up by the executing assembly's name plus Formulario; if it is not found, the type is Nothing
    ''' and CreateInstance throws, which the Catch reports.
    ''' </summary>
    Private Sub AbrirVentana(ByVal Formulario As String, ByVal Dialogo As Boolean, ByVal Parametro As String)
        Dim dato(1) As String
        If Formulario <> "" Then
            If Dialogo Then
                Dim ventana As Form
                Dim tipo As System.Type
                Try
                    Dim a As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
                    tipo = System.Type.GetType(a.GetName.Name & "." & Formulario)
                    If Parametro <> "" Then
                        dato(0) = Parametro
                        ventana = CType(Activator.CreateInstance(tipo, dato(0)), Form)
                    Else
                        ventana = CType(Activator.CreateInstance(tipo), Form)
                    End If
                    ' Owner keeps the dialog above the main window.
                    ventana.Owner = Me

                    ' Control state is loaded before the modal show and saved after it. Forms
                    ' shown with ShowDialog are not disposed when closed, so Dispose is called
                    ' explicitly.
                    CargarEstadoControlesForm(ventana, "")
                    ventana.ShowDialog()
                    GuardarEstadoControlesForm(ventana, "")
                    ventana.Dispose()
                Catch ex As Exception
                    MsgBox("No se ha podido acceder a la ventana solicitada. Consulte con su administrador" & vbCrLf & "Detalles: no se encuentra el formulario '" & Formulario & " " & ex.Message & "'", MsgBoxStyle.Exclamation)
                End Try
            Else
                Dim ventana As Form
                Dim tipo As System.Type
                Try
                    Dim a As System.Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
                    tipo = System.Type.GetType(a.GetName.Name & "." & Formulario)
                    If Parametro <> "" Then
                        dato(0) = Parametro
                        ventana = CType(Activator.CreateInstance(tipo, dato(0)), Form)
                    Else
                        ventana = CType(Activator.CreateInstance(tipo), Form)
                    End If

                    ' The duplicate check uses the caption the form set in its own constructor,
                    ' not a name passed in; a second instance is disposed and the open tab is
                    ' selected.
                    If GetAvailableName(ventana.Text) = False Then
                        AbrirFormAbierto(ventana.Text)
                        ventana.Dispose()
                    Else
                        ventana.WindowState = FormWindowState.Maximized
                        AddHandler ventana.Closing, AddressOf ChildFormClosing
                        ventana.Focus()
                        ventana.MdiParent = Me
                        AddChildForm(ventana)
                        TabControl1.TabPages(TabControl1.TabPages.Count - 1).Show()
                    End If
                Catch ex As Exception
                    MsgBox("No se ha podido acceder a la ventana solicitada. Consulte con su administrador" & vbCrLf & "Detalles: no se encuentra el formulario '" & Formulario & "'" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                End Try
            End If
        End If

    End Sub

    Private Sub btnAbrirPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrirPanel.Click
        ' Toggles the side menu panel so the MDI area can use the full width.
        If Me.SplitContainer1.Visible Then
            Me.SplitContainer1.Visible = False
        Else
            Me.SplitContainer1.Visible = True
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Goes through FormClosing, so the exit confirmation and state saving apply.
        Me.Close()
    End Sub

    Private Sub btnCambioUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioUsuario.Click
        CambioUsuario()
    End Sub
    ''' <summary>
    ''' Disposes every tab page and closes every child, then shows the splash screen in change-user
    ''' mode. The menu is rebuilt for the new operator only when the splash reports OK.
    ''' </summary>
    Public Sub CambioUsuario()
        For Each Tab As TabPage In TabControl1.TabPages
            Tab.Dispose()
        Next
        For Each frm As Form In Me.MdiChildren
            frm.Close()
        Next
        Dim nuevoSplash As New frmSplash
        nuevoSplash.Owner = Me
        nuevoSplash.CambioUsuario = True
        nuevoSplash.ShowDialog()
        If nuevoSplash.OK Then
            'Cargar menú desde la base de datos
            CargarMenu()
        End If
    End Sub
    Private Sub BotonGrupoMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ActivarBoton(CType(sender, ToolStripButton))
    End Sub
    ''' <summary>
    ''' Unchecks every other group button, checks this one and rebuilds the tree for its group.
    ''' BeginUpdate and EndUpdate hold back repainting while the nodes are added.
    ''' </summary>
    Private Sub ActivarBoton(ByRef Boton As ToolStripButton)
        Dim Item As ToolStripItem
        Dim PulsadoBoton As ToolStripButton
        For Each Item In Botones.Items
            ' The type-name test skips separators and other item kinds, and the Tag test leaves
            ' out the button just clicked.
            If Item.GetType.Name = "ToolStripButton" And Item.Tag <> Boton.Tag Then
                PulsadoBoton = CType(Item, ToolStripButton)
                PulsadoBoton.BackColor = Botones.BackColor
                PulsadoBoton.Checked = False
            End If
        Next
        Boton.Checked = True
        ArbolMenu.BeginUpdate()
        ArbolMenu.Nodes.Clear()
        ' IDNodo 0 is ignored because NODO is Nothing, so this loads the whole group.
        AgregarNodos(ArbolMenu, Nothing, CInt(Boton.Tag), 0)
        ArbolMenu.EndUpdate()
        lbTitulo.Text = Boton.Text
    End Sub

    Private Sub ArbolMenu_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles ArbolMenu.NodeMouseClick
        Dim hittestinfo As TreeViewHitTestInfo
        Dim DatoNodo As DatoNodo
        hittestinfo = Me.ArbolMenu.HitTest(e.Location)
        ' Only a click on the node's text or icon opens a window; clicks on the expand glyph or on
        ' empty row space do not.
        If hittestinfo.Location = TreeViewHitTestLocations.Label Or _
            hittestinfo.Location = TreeViewHitTestLocations.Image Then

            DatoNodo = CType(e.Node.Tag, DatoNodo)
            AbrirVentana(DatoNodo.Formulario, DatoNodo.Dialogo, DatoNodo.Parametro)
        End If
    End Sub

    Private Sub tmrCompLicencia_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCompLicencia.Tick
        ' The license is checked once per change of day; if the program runs past midnight, the
        ' first tick after the date changes triggers one check.
        If Now.ToShortDateString <> fechaActual Then
            fechaActual = Now.ToShortDateString
            CompruebaValidezLicencia(VersionProducto)
        End If

    End Sub


    ''' <summary>
    ''' Next log id is MAX(id) + 1. An empty table gives a NULL maximum, which ExtraeCampo turns
    ''' into "", and the function then returns 1.
    ''' </summary>
    Private Function AsignaCodigoLog() As Integer
        Dim dtsLogActualizaciones As DataSet
        ConsultaSQL("SELECT MAX(id) as Maximo FROM LogActualizaciones", dtsLogActualizaciones)
        If ExtraeCampo(dtsLogActualizaciones.Tables(0).Rows(0)(0), "", "dd/MM/yy") = "" Then
            Return 1
        Else
            Return ExtraeCampo(dtsLogActualizaciones.Tables(0).Rows(0)(0), "", "dd/MM/yy") + 1
        End If
    End Function

    ''' <summary>
    ''' Characters 3 and 4 of NSubfamilia hold the sequence within its family. The query returns
    ''' that maximum plus one, or NULL when the family has none, which gives "01". Format pads to
    ''' two digits: family "12" with highest "07" gives "1208".
    ''' </summary>
    Private Function AsignarCodigoSubfamilia(ByVal NFamilia As String) As String
        Dim NSubfamilia As String
        Dim dtsMaxSubfamilia As DataSet

        'Ejecutamos la consulta que nos permitirá saber cual era el último código de Subfamilia
        ConsultaSQL("SELECT MAX(substring(NSubfamilia,3,2))+1 FROM Subfamilias WHERE NFamilia='" & Replace(NFamilia, "'", "''") & "'", dtsMaxSubfamilia, ConSQL, True, -1)
        For Each fila As DataRow In dtsMaxSubfamilia.Tables(0).Rows
            If IsDBNull(fila(0)) = True Then
                NSubfamilia = NFamilia & "01"
            Else
                NSubfamilia = NFamilia & Format(ExtraeCampo(fila(0), "01", "dd/MM/yy"), "00")
            End If
        Next
        Return NSubfamilia
    End Function


    ''' <summary>
    ''' Same scheme one level down. Characters 5 and 6 of NGrupo are the sequence and the new code
    ''' is the subfamily code plus two digits: subfamily "1208" with highest 03 gives "120804".
    ''' </summary>
    Private Function AsignarCodigoGrupo(ByVal NFamilia As String, ByVal NSubfamilia As String) As String
        Dim NGrupo As String
        Dim dtsMaxSubfamilia As DataSet
        'Ejecutamos la consulta que nos permitirá saber cual era el último código de Subfamilia
        ConsultaSQL("SELECT MAX(substring(NGrupo,5,2))+1 FROM Grupos WHERE NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' AND NFamilia='" & Replace(NFamilia, "'", "''") & "'", dtsMaxSubfamilia, ConSQL, True, -1)
        For Each fila As DataRow In dtsMaxSubfamilia.Tables(0).Rows
            If IsDBNull(fila(0)) = True Then
                NGrupo = NSubfamilia & "01"
            Else
                NGrupo = NSubfamilia & Format(ExtraeCampo(fila(0), "01", "dd/MM/yy"), "00")
            End If
        Next
        Return NGrupo
    End Function

    Private Sub tmrEstado_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEstado.Tick
        ' While the bar is visible, it advances one step per tick and wraps to 0 at Maximum,
        ' giving a continuous busy animation.
        If BarraProgreso.Visible Then
            If BarraProgreso.Value < BarraProgreso.Maximum Then
                BarraProgreso.Value += 1
            Else
                BarraProgreso.Value = 0
            End If
        Else
            ' When the status has just been switched on, the hidden bar is reset to 0 of 100
            ' before it is shown later in this same tick.
            If estadoVisible Then
                BarraProgreso.Value = 0
                BarraProgreso.Maximum = 100
            End If
        End If
        If estadoVisible Then
            lbProgreso.Visible = True
            lbProgreso.Text = cadenaEstado
            BarraProgreso.Visible = True
        Else
            lbProgreso.Visible = False
            BarraProgreso.Visible = False
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Opens the article search dialog as a modal window owned by this form.
        Dim ventanaBuscador As New dlgPruebaBuscadorArticulos
        ventanaBuscador.Owner = Me
        ventanaBuscador.ShowDialog()
    End Sub

    Public Function IniciarLectorPuertoSerie() As String
        ' The last reading is cleared on every call. If the port is already open, nothing else
        ' happens and "" is returned.
        LectorPuertoSerie.DatosLeidos = "" 'inicializo los datos leidos del lector.
        If Not PuertoSerie.IsOpen Then
            Dim dtLectorPuertoSerie As New dsAplicacion.LectorPuertoSerieDataTable
            ' Settings come from the first row of ConfigLectorPuertoSerie.xml beside the
            ' executable. Read errors are ignored, which leaves the table empty and falls through
            ' to the defaults below.
            If File.Exists(Application.StartupPath & "\ConfigLectorPuertoSerie.xml") Then
                Try
                    dtLectorPuertoSerie.ReadXml(Application.StartupPath & "\ConfigLectorPuertoSerie.xml")
                Catch ex As Exception
                End Try
            End If
            If dtLectorPuertoSerie.Rows.Count > 0 Then
                ' Each missing field falls back on its own default: COM1, 9600 baud, 8 data bits,
                ' no parity and one stop bit.
                LectorPuertoSerie.Puerto = CStr(ExtraeCampo(dtLectorPuertoSerie.Rows(0)("Puerto"), "COM1", "dd/MM/yy"))
                LectorPuertoSerie.Velocidad = CStr(ExtraeCampo(dtLectorPuertoSerie.Rows(0)("Velocidad"), "9600", "dd/MM/yy"))
                LectorPuertoSerie.BitsDatos = CStr(ExtraeCampo(dtLectorPuertoSerie.Rows(0)("Datos"), "8", "dd/MM/yy"))
                LectorPuertoSerie.Paridad = CStr(ExtraeCampo(dtLectorPuertoSerie.Rows(0)("Paridad"), "Ninguno", "dd/MM/yy"))
                LectorPuertoSerie.Parada = CStr(ExtraeCampo(dtLectorPuertoSerie.Rows(0)("Parada"), "1", "dd/MM/yy"))
            Else
                LectorPuertoSerie.Puerto = "COM1"
                LectorPuertoSerie.Velocidad = "9600"
                LectorPuertoSerie.BitsDatos = "8"
                LectorPuertoSerie.Paridad = "Ninguno"
                LectorPuertoSerie.Parada = "1"
            End If

            Try
                Principal.PuertoSerie.PortName = LectorPuertoSerie.Puerto
                PuertoSerie.BaudRate = CInt(LectorPuertoSerie.Velocidad)
                ' A value matching no case leaves the port's current StopBits unchanged.
                Select Case LectorPuertoSerie.Parada
                    Case "0"
                        ' The port does not accept StopBits.None; its default of one stop bit is used.
                        PuertoSerie.StopBits = IO.Ports.StopBits.One
                    Case "1"
                        PuertoSerie.StopBits = IO.Ports.StopBits.One
                    Case "1.5"
                        PuertoSerie.StopBits = IO.Ports.StopBits.OnePointFive
                    Case "2"
                        PuertoSerie.StopBits = IO.Ports.StopBits.Two
                End Select
                PuertoSerie.DataBits = LectorPuertoSerie.BitsDatos
                ' Maps the stored Spanish parity names to the enum: Par is Even, Impar is Odd,
                ' Marca is Mark, Espacio is Space and Ninguno is None. Unknown names leave the
                ' parity unchanged.
                Select Case LectorPuertoSerie.Paridad
                    Case "Par"
                        PuertoSerie.Parity = IO.Ports.Parity.Even
                    Case "Marca"
                        PuertoSerie.Parity = IO.Ports.Parity.Mark
                    Case "Ninguno"
                        PuertoSerie.Parity = IO.Ports.Parity.None
                    Case "Espacio"
                        PuertoSerie.Parity = IO.Ports.Parity.Space
                    Case "Impar"
                        PuertoSerie.Parity = IO.Ports.Parity.Odd
                End Select
                ' Failures from the settings or from opening, such as a busy or missing port,
                ' return the exception message; success returns "".
                PuertoSerie.Open()
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns "" after closing or the exception message on failure. When the port is already
    ''' closed, no Return runs and the result is Nothing.
    ''' </summary>
    Public Function CerrarLectorPuertoSerie() As String
        If PuertoSerie.IsOpen Then
            Try
                PuertoSerie.Close()
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        Else
        End If
    End Function

    Private Sub PuertoSerie_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles PuertoSerie.DataReceived
        ' SerialPort raises DataReceived on a secondary thread. The 200 ms pause lets the rest of
        ' a scan arrive, so ReadExisting tends to get the whole code at once; each event
        ' overwrites DatosLeidos with the latest chunk.
        System.Threading.Thread.Sleep(200)

        Try
            LectorPuertoSerie.DatosLeidos = PuertoSerie.ReadExisting()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tmrRecepcionCorreo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRecepcionCorreo.Tick
        ' Polls the CorreoRecibido flag and clears it before notifying, so each arrival shows one
        ' balloon.
        If CorreoRecibido Then
            If Not VersionRepresentantes Then
                CorreoRecibido = False
                nIRecepcionCorreo.ShowBalloonTip(5)
                Application.DoEvents()
            Else
                'Si tenemos una versión para representantes cuando recibamos datos, se muestra el mensaje que dice que recepción correos.
                CorreoRecibido = False
                If Not ActualizandoVersionRepresentantes Then
                    nIRecepcionCorreo.BalloonTipText = "Se han recibido datos desde la central. Pulse aquí para importarlos ahora"
                    nIRecepcionCorreo.BalloonTipTitle = "Recepción de Datos desde Central"
                    nIRecepcionCorreo.Text = "Gestión Comercial - Recepción Datos"
                    nIRecepcionCorreo.ShowBalloonTip(5)
                    Application.DoEvents()
                Else
                    'Si estamos actualizando versión no emitiremos ningún mensaje. Los datos que nos haya podido llegar quedarán pendientes hasta
                    'que hayamos realizado la actualización. El propio proceso de actualización comprobará si ha llegado algún correo, en cuyo caso
                    'tratará de importarlo junto con la actualización normal.
                End If

            End If
        End If
    End Sub

    Private Sub nIRecepcionCorreo_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles nIRecepcionCorreo.BalloonTipClicked
        ' Outside the representatives version, the balloon opens the PDA order import. Otherwise
        ' it starts the central data import using the last file chosen in AbrirDocumento.
        If Not VersionRepresentantes Then
            Dim dlgImportar As New dlgImportarPedidosPDA
            dlgImportar.Owner = Me
            dlgImportar.ShowDialog()
        Else
            Dim dlgDatosRepresentante As New dlgBarraProgresoDatos
            dlgDatosRepresentante.Owner = Me
            dlgDatosRepresentante.LeerImagenes = False
            dlgDatosRepresentante.RecibImpor = True
            dlgDatosRepresentante.Archivo = AbrirDocumento.FileName
            dlgDatosRepresentante.ShowDialog()
        End If
    End Sub

    Private Sub btnConfiguracionCorreos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracionCorreos.Click
        Dim dlgConfigCorreos As New dlgConfigRecepcionCorreos
        dlgConfigCorreos.Owner = Me
        dlgConfigCorreos.ShowDialog()
    End Sub

    Private Sub btnImportarDatos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnImportarMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub nIRecepcionCorreo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nIRecepcionCorreo.MouseDoubleClick

    End Sub

    Private Sub tablaNoticias_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tablaNoticias.SelectedIndexChanged
        If tablaNoticias.SelectedItems.Count > 0 Then
            lbDescripcionNoticia.Text = tablaNoticias.SelectedItems(0).Tag
        Else
            lbDescripcionNoticia.Text = ""
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ActualizarImágenesManualmetneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarImágenesManualmetneToolStripMenuItem.Click
        ' Imports images from a chosen XML file. The success message appears whenever the progress
        ' dialog returns, whatever its result.
        AbrirDocumento.Filter = "Archivos XML|*.xml"
        If AbrirDocumento.ShowDialog = DialogResult.OK Then
            If IO.File.Exists(AbrirDocumento.FileName) Then
                Dim dlgBarraDatos As New dlgBarraProgresoDatos
                dlgBarraDatos.Owner = Me
                dlgBarraDatos.RecibImpor = False
                dlgBarraDatos.LeerImagenes = True
                dlgBarraDatos.Archivo = AbrirDocumento.FileName
                dlgBarraDatos.ShowDialog()
                MsgBox("Importacion finalizada correctamente", MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub ActualizarDatosManualmenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarDatosManualmenteToolStripMenuItem.Click
        ' Same flow as the image import, but with LeerImagenes False, so it imports the data
        ' instead.
        AbrirDocumento.Filter = "Archivos XML|*.xml"
        If AbrirDocumento.ShowDialog = DialogResult.OK Then
            If IO.File.Exists(AbrirDocumento.FileName) Then
                Dim dlgBarraDatos As New dlgBarraProgresoDatos
                dlgBarraDatos.Owner = Me
                dlgBarraDatos.LeerImagenes = False
                dlgBarraDatos.RecibImpor = False
                dlgBarraDatos.Archivo = AbrirDocumento.FileName
                dlgBarraDatos.ShowDialog()
                MsgBox("Importacion finalizada correctamente", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub ACtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACtToolStripMenuItem.Click
        ' Starts the received-data import directly, using AbrirDocumento's current file name.
        Dim dlgDatosRepresentante As New dlgBarraProgresoDatos
        dlgDatosRepresentante.Owner = Me
        dlgDatosRepresentante.LeerImagenes = False
        dlgDatosRepresentante.RecibImpor = True
        dlgDatosRepresentante.Archivo = AbrirDocumento.FileName
        dlgDatosRepresentante.ShowDialog()
    End Sub

    Private Sub tmrLector_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLector.Tick
        ' The timer is stopped for the length of the tick and restarted at the end, so a slow port
        ' open or close cannot overlap with the next tick.
        tmrLector.Enabled = False
        tmrLector.Stop()
        Dim hwnd As IntPtr 'valor que contiene el identificador de la ventana del proceso
        'a traves de la API al usuario no le interesa, y simplemente
        'definiremos la funcion y cuando la usamos almacenaremos el valor
        'devuelto en la variable definida

        'Capturamos la ventana activa dentro del windows
        hwnd = frmPrincipal.GetForegroundWindow()

        Dim IdProceso As UInteger
        Dim iHwnd As Integer

        iHwnd = CInt(frmPrincipal.GetWindowThreadProcessId(hwnd, IdProceso))
        Dim IdProcesoActual As String = System.Diagnostics.Process.GetCurrentProcess.Id
        ' When another program has focus, the port is closed so the reader is released; when this
        ' program has focus, it is reopened. The process IDs are compared as text.
        If IdProcesoActual <> CStr(IdProceso) Then
            If Me.PuertoSerie.IsOpen Then
                CerrarLectorPuertoSerie()
                Me.PuertoSerie.Close()
            End If
        Else
            If Not Me.PuertoSerie.IsOpen Then
                IniciarLectorPuertoSerie()
            End If
        End If
        tmrLector.Enabled = True
        tmrLector.Start()

    End Sub
    ''' <summary>
    ''' Reads the first row of the local settings. Only when ActivarSalidaAutomatica is set is the
    ''' minutes value turned into a tick count, for example 5 minutes into 300, and the inactivity
    ''' timer started.
    ''' </summary>
    Private Sub CargarConfigSalidaAutomaticaOperario()
        Dim ClsDatos As New clsDatosLocales
        If ClsDatos.DatosLocales.SalidaAutomaticaOperario.Rows.Count > 0 Then
            Dim fila As dsDatosLocales.SalidaAutomaticaOperarioRow
            fila = DirectCast(ClsDatos.DatosLocales.SalidaAutomaticaOperario.Rows(0), dsDatosLocales.SalidaAutomaticaOperarioRow)
            If fila.ActivarSalidaAutomatica Then
                SegundosInactividad = fila.MinutosInactividad * 60
                tmrInactividad.Enabled = True
            End If
        End If
    End Sub
    Private Sub tmrInactividad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInactividad.Tick
        ' Disabling the timer stops further ticks from re-entering while the modal splash below is
        ' open.
        tmrInactividad.Enabled = False
        GetCursorPos(Posicion)
        ' Only mouse movement counts as activity; keyboard use alone does not reset the counter.
        If Posicion.X = PosicionAnt.X And Posicion.Y = PosicionAnt.Y Then
            contadorInactividad += 1
        Else
            contadorInactividad = 0
        End If

        ' The splash appears when the counter reaches the limit exactly, and the counter resets so
        ' the next wait starts again from zero.
        If contadorInactividad = SegundosInactividad Then
            contadorInactividad = 0
            Dim nuevoSplash As New frmSplash
            nuevoSplash.Owner = Me
            nuevoSplash.CambioUsuario = True
            nuevoSplash.ShowDialog()
            If nuevoSplash.OK Then
                'Cargar menú desde la base de datos
                CargarMenu()
            End If
        End If
        ' The current sample becomes the reference for the next tick's comparison.
        PosicionAnt = Posicion
        tmrInactividad.Enabled = True
    End Sub

    Private Sub ArbolMenu_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles ArbolMenu.AfterSelect

    End Sub

    Private Sub ArbolMenu_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArbolMenu.MouseLeave

    End Sub

    Private Sub ArbolMenu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ArbolMenu.MouseUp

    End Sub
End Class
