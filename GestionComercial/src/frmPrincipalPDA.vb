''' <summary>
''' Main menu form for a handheld device. It builds a vertical toolbar of buttons from the menu rows
''' that the current operator's enabled permissions allow, and opens the form each button names as a
''' modal dialog created by reflection. On load, CargarMenu turns the permission rows into a quoted
''' IN list and queries the menu, and AñadirBoton adds one button per row, keeping its ID, form name
''' and order in a DatoBoton tag. Pressing a digit or A–F clicks the button whose order in
''' hexadecimal matches that character, and a click highlights the button and opens its form.
''' Changing user reloads the menu, and closing asks for confirmation, saves control state and ends
''' the process.
''' </summary>
Public Class frmPrincipalPDA

    Private Permisos As String
    Public LeyendoCodigo As Boolean
    ''' <summary>
    ''' One font shared by every generated button, so rebuilding the menu creates no new font
    ''' objects.
    ''' </summary>
    Private FuenteBotones As New Font("Tahoma", 9, FontStyle.Bold)

    ''' <summary>
    ''' Top-row and numeric-pad digits map to the same shortcut, and F21 closes through Close, so
    ''' the exit confirmation in FormClosing still applies.
    ''' </summary>
    Private Sub frmPrincipalPDA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.NumPad0, Keys.D0
                BotonTeclaRapida("0")
            Case Keys.NumPad1, Keys.D1
                BotonTeclaRapida("1")
            Case Keys.NumPad2, Keys.D2
                BotonTeclaRapida("2")
            Case Keys.NumPad3, Keys.D3
                BotonTeclaRapida("3")
            Case Keys.NumPad4, Keys.D4
                BotonTeclaRapida("4")
            Case Keys.NumPad5, Keys.D5
                BotonTeclaRapida("5")
            Case Keys.NumPad6, Keys.D6
                BotonTeclaRapida("6")
            Case Keys.NumPad7, Keys.D7
                BotonTeclaRapida("7")
            Case Keys.NumPad8, Keys.D8
                BotonTeclaRapida("8")
            Case Keys.NumPad9, Keys.D9
                BotonTeclaRapida("9")
            Case Keys.A
                BotonTeclaRapida("A")
            Case Keys.B
                BotonTeclaRapida("B")
            Case Keys.C
                BotonTeclaRapida("C")
            Case Keys.D
                BotonTeclaRapida("D")
            Case Keys.E
                BotonTeclaRapida("E")
            Case Keys.F
                BotonTeclaRapida("F")
            Case Keys.F21
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Clicks the first toolbar button whose order in hexadecimal equals the key character,
    ''' skipping items that are not plain buttons. For example, order 11 gives "B", so key B opens
    ''' it. Orders of 16 or more give two characters, which no single key can match.
    ''' </summary>
    Private Sub BotonTeclaRapida(ByVal Tecla As String)
        Dim Elemento As ToolStripItem
        Dim Boton As ToolStripButton
        For Each Elemento In Me.Botones.Items
            If Elemento.GetType.Name = "ToolStripButton" Then
                Boton = Elemento
                Dim Datos As DatoBoton = Boton.Tag
                If Hex(Datos.Orden) = Tecla Then
                    Boton.PerformClick()
                    Exit For
                End If
            End If
        Next
    End Sub


    Private Sub frmPrincipalPDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarMenu()
    End Sub

    Private Sub frmPrincipalPDA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The close is cancelled unless the user answers Yes. On Yes, control state is saved
        ' before End stops the whole application.
        If Not Salir() Then
            e.Cancel = True
        Else
            GuardarDatasetEstadoControles()
            End
        End If
    End Sub


    ''' <summary>
    ''' Reuses the default splash instance and reloads the menu whatever the dialog result, unlike
    ''' CambioUsuario.
    ''' </summary>
    Private Sub CambiarDeUsuarioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Forms.frmSplash.CambioUsuario = True
        My.Forms.frmSplash.ShowDialog()
        lbOperario.Text = NOperarioActual & " - " & OperarioActual
        CargarMenu()
    End Sub

    Private Sub SalirToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Salir() Then End
    End Sub

    ''' <summary>
    ''' Returns True only when the user answers Yes to the exit prompt.
    ''' </summary>
    Private Function Salir() As Boolean
        Dim Res As MsgBoxResult
        Res = MsgBox("¿Desea cerrar el programa?", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
        If Res = MsgBoxResult.Yes Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the toolbar from scratch. Clearing the items first keeps a reload after a user
    ''' change from duplicating buttons, and hiding the toolbar avoids showing it half-built.
    ''' </summary>
    Public Sub CargarMenu()
        Dim DSMenus As New DataSet
        Dim DR As DataRow

        Botones.Visible = False
        Botones.Items.Clear()
        Botones.ImageList = ImagenesGruposMenu

        ' Collects the IDs of permission rows whose Valor is true as a quoted, comma-separated
        ' list, doubling any single quotes. For example, IDs 3 and 7 give "'3','7',", and the
        ' trailing comma is then cut off.
        Permisos = ""
        For Each DR In DatosPermisos.Rows
            If ExtraeCampo(DR.Item("Valor"), False) = True Then
                Permisos = Permisos & "'" & Replace(CStr(ExtraeCampo(DR.Item("ID"), 0)), "'", "''") & "',"
            End If
        Next
        If Len(Permisos) > 0 Then
            Permisos = Mid(Permisos, 1, Permisos.Length - 1)
        Else
            ' With no enabled permissions, a lone quoted literal keeps the IN clause syntactically
            ' valid.
            Permisos = "''"
        End If

        ' DISTINCT keeps a menu linked to several granted permissions from appearing more than
        ' once, and sorting by Orden adds the buttons in shortcut order.
        ConsultaSQL("SELECT DISTINCT MenuPDA.Texto, MenuPDA.ID, MenuPDA.Orden, MenuPDA.Formulario, MenuPDA.IDImagen FROM MenuPDA INNER JOIN PermisosMenuPDA ON MenuPDA.ID = PermisosMenuPDA.IDMenu WHERE PermisosMenuPDA.Permiso IN (" & Permisos & ") ORDER BY MenuPDA.Orden", DSMenus)

        For Each DR In DSMenus.Tables(0).Rows
            AñadirBoton(DR.Item("Texto"), ExtraeCampo(DR.Item("ID"), 0), ExtraeCampo(DR.Item("Formulario"), ""), ExtraeCampo(DR.Item("Orden"), 0), ExtraeCampo(DR.Item("IDImagen"), 0))
        Next

        Botones.Visible = True
        lbOperario.Text = NOperarioActual & " - " & OperarioActual
    End Sub


    ''' <summary>
    ''' The text is prefixed with the hexadecimal order so the user sees the key that triggers the
    ''' button. ImageIndex refers to the image list assigned in CargarMenu.
    ''' </summary>
    Private Sub AñadirBoton(ByVal Texto As String, ByVal ID As Integer, ByVal Formulario As String, ByVal Orden As Integer, ByVal IDImagen As Integer)
        Dim Fuente As Font
        Dim Boton As ToolStripButton
        Dim Datos As DatoBoton

        Fuente = FuenteBotones
        Boton = New ToolStripButton
        Datos.ID = ID
        Datos.Formulario = Formulario
        Datos.Orden = Orden
        Boton.Tag = Datos
        Boton.Text = Hex(Orden) & " - " & Texto
        Boton.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        Boton.ImageAlign = ContentAlignment.MiddleLeft
        Boton.TextAlign = ContentAlignment.MiddleLeft
        Boton.ImageIndex = IDImagen
        Boton.Font = Fuente
        Boton.ForeColor = Color.Navy
        Boton.AutoSize = True
        Boton.Width = Botones.Width
        Boton.Height = 32
        AddHandler Boton.Click, AddressOf BotonGrupoMenu_Click
        Botones.Items.Add(Boton)
    End Sub

    Private Sub BotonGrupoMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ActivarBoton(sender)
    End Sub

    ''' <summary>
    ''' Resets every button's background, marks this one orange as the last opened, then opens the
    ''' form stored in its tag.
    ''' </summary>
    Private Sub ActivarBoton(ByRef Boton As ToolStripButton)
        Dim Elemento As ToolStripItem
        Dim Datos As DatoBoton
        Dim ElemBoton As ToolStripButton

        If Boton.Checked = False Then
            For Each Elemento In Me.Botones.Items
                If Elemento.GetType.Name = "ToolStripButton" Then
                    ElemBoton = Elemento
                    ElemBoton.BackColor = Botones.BackColor
                End If
            Next
            Boton.BackColor = Color.Orange
            Datos = Boton.Tag
            AbrirVentana(Datos.Formulario)
        End If
    End Sub

    ''' <summary>
    ''' Resolves Formulario as a type name qualified by the executing assembly's name. If no type is
    ''' found or creation fails, the exception is shown in a message box. An empty name does
    ''' nothing.
    ''' </summary>
    Private Sub AbrirVentana(ByVal Formulario As String)
        Dim Ens As Reflection.Assembly
        Dim TipoObjeto As Type
        Dim ObjetoForm As Form = Nothing
        Dim Argumentos(1) As String

        If Formulario <> "" Then
            Try
                Ens = Reflection.Assembly.GetExecutingAssembly
                TipoObjeto = Type.GetType(Ens.GetName.Name & "." & Formulario)
                ObjetoForm = Activator.CreateInstance(TipoObjeto)
                ObjetoForm.Owner = Me
                ObjetoForm.ShowDialog()
            Catch ex As Exception
                MsgBox("No se ha podido acceder a la ventana solicitada. Consulte con su administrador" & vbCrLf & _
                "Detalles: formulario '" & Formulario & "': " & ex.Message, MsgBoxStyle.Exclamation)
            Finally
                ' The form is disposed here after its modal display ends.
                If ObjetoForm IsNot Nothing Then ObjetoForm.Dispose()
            End Try
        End If
    End Sub


    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnCambioUsuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioUsuario.Click
        CambioUsuario()
    End Sub


    ''' <summary>
    ''' Opens a fresh splash dialog in user-change mode and reloads the menu only when it reports
    ''' OK, which also refreshes the operator label.
    ''' </summary>
    Public Sub CambioUsuario()
        Dim Splash As New frmSplash

        Splash.Owner = Me
        Splash.CambioUsuario = True
        Splash.ShowDialog()
        If Splash.OK Then
            CargarMenu()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim Test As New dlgTestLector

        Test.Owner = Me
        Test.ShowDialog()
    End Sub

    ''' <summary>
    ''' Per-button data stored in Tag: the menu ID, the form name for AbrirVentana, and the order
    ''' used for the shortcut key.
    ''' </summary>
    Structure DatoBoton
        Dim ID As Integer
        Dim Formulario As String
        Dim Orden As Integer
    End Structure

    Dim buffer As String = ""
    Dim buffer2 As String = ""

End Class
