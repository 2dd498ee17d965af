Partial Public Class dlgOperariosPermisos
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents BarraContactosCli As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDeshacer As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents frDatos As System.Windows.Forms.GroupBox
    Friend WithEvents Lista As System.Windows.Forms.ListView
    Friend WithEvents Perm As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListaGrupos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTodos As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgOperariosPermisos))
        Me.frDatos = New System.Windows.Forms.GroupBox()
        Me.Lista = New System.Windows.Forms.ListView()
        Me.Perm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.BarraContactosCli = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.btnCerrar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btnNuevo = New System.Windows.Forms.ToolBarButton()
        Me.btnModificar = New System.Windows.Forms.ToolBarButton()
        Me.btnGuardar = New System.Windows.Forms.ToolBarButton()
        Me.btnDeshacer = New System.Windows.Forms.ToolBarButton()
        Me.btnEliminar = New System.Windows.Forms.ToolBarButton()
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.ListaGrupos = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTodos = New System.Windows.Forms.CheckBox()
        Me.frDatos.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        Me.SuspendLayout()
        '
        'frDatos
        '
        Me.frDatos.Controls.Add(Me.chTodos)
        Me.frDatos.Controls.Add(Me.Lista)
        Me.frDatos.Controls.Add(Me.txtNombre)
        Me.frDatos.Controls.Add(Me.Label1)
        Me.frDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDatos.Location = New System.Drawing.Point(8, 40)
        Me.frDatos.Name = "frDatos"
        Me.frDatos.Size = New System.Drawing.Size(392, 388)
        Me.frDatos.TabIndex = 0
        Me.frDatos.TabStop = False
        Me.frDatos.Text = "Datos"
        '
        'Lista
        '
        Me.Lista.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lista.CheckBoxes = True
        Me.Lista.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Perm})
        Me.Lista.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lista.FullRowSelect = True
        Me.Lista.GridLines = True
        Me.Lista.Location = New System.Drawing.Point(8, 94)
        Me.Lista.Name = "Lista"
        Me.Lista.Size = New System.Drawing.Size(376, 286)
        Me.Lista.TabIndex = 2
        Me.Lista.UseCompatibleStateImageBehavior = False
        Me.Lista.View = System.Windows.Forms.View.Details
        '
        'Perm
        '
        Me.Perm.Text = "Permisos"
        Me.Perm.Width = 350
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(8, 40)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(376, 21)
        Me.txtNombre.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Grupo"
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        '
        'BarraContactosCli
        '
        Me.BarraContactosCli.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.BarraContactosCli.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BarraContactosCli.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton4, Me.btnCerrar, Me.ToolBarButton1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnDeshacer, Me.btnEliminar})
        Me.BarraContactosCli.ButtonSize = New System.Drawing.Size(30, 25)
        Me.BarraContactosCli.DropDownArrows = True
        Me.BarraContactosCli.ImageList = Me.Imagenes
        Me.BarraContactosCli.Location = New System.Drawing.Point(0, 0)
        Me.BarraContactosCli.Name = "BarraContactosCli"
        Me.BarraContactosCli.ShowToolTips = True
        Me.BarraContactosCli.Size = New System.Drawing.Size(710, 30)
        Me.BarraContactosCli.TabIndex = 1
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 0
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnCerrar
        '
        Me.btnCerrar.ImageIndex = 0
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.ToolTipText = "Cierra la ventana (ESC)"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnNuevo
        '
        Me.btnNuevo.ImageIndex = 4
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.ImageIndex = 5
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.ImageIndex = 7
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnDeshacer
        '
        Me.btnDeshacer.ImageIndex = 6
        Me.btnDeshacer.Name = "btnDeshacer"
        Me.btnDeshacer.ToolTipText = "Cancelar edición (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.ImageIndex = 8
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.ListaGrupos)
        Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla1.Location = New System.Drawing.Point(404, 40)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Size = New System.Drawing.Size(300, 388)
        Me.Tabla1.TabIndex = 4
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Grupos"
        '
        'ListaGrupos
        '
        Me.ListaGrupos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListaGrupos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader1})
        Me.ListaGrupos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaGrupos.FullRowSelect = True
        Me.ListaGrupos.GridLines = True
        Me.ListaGrupos.Location = New System.Drawing.Point(8, 20)
        Me.ListaGrupos.Name = "ListaGrupos"
        Me.ListaGrupos.Size = New System.Drawing.Size(284, 360)
        Me.ListaGrupos.TabIndex = 3
        Me.ListaGrupos.UseCompatibleStateImageBehavior = False
        Me.ListaGrupos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = ">"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Grupos"
        Me.ColumnHeader1.Width = 196
        '
        'chTodos
        '
        Me.chTodos.AutoSize = True
        Me.chTodos.Location = New System.Drawing.Point(8, 68)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(145, 17)
        Me.chTodos.TabIndex = 3
        Me.chTodos.Text = "Seleccionar Todos"
        Me.chTodos.UseVisualStyleBackColor = True
        '
        'dlgOperariosPermisos
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(710, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.frDatos)
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.BarraContactosCli)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgOperariosPermisos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Grupos de Usuarios"
        Me.frDatos.ResumeLayout(False)
        Me.frDatos.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
