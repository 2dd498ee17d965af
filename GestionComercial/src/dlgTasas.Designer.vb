Partial Public Class dlgTasas
  Inherits System.Windows.Forms.Form

  Friend WithEvents Barra As System.Windows.Forms.ToolStrip
  Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
  Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

  'Descartar el formulario reemplazando a Dispose
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Requerido por el Diseñador de Windows Forms
  'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
  Friend WithEvents Tabla As System.Windows.Forms.ListView
  Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
  Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
  Friend WithEvents Imagenes As System.Windows.Forms.ImageList
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents txtNombre As System.Windows.Forms.TextBox
  Friend WithEvents Datos As System.Windows.Forms.GroupBox
  Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTasas))
    Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
    Me.Tabla1 = New System.Windows.Forms.GroupBox
    Me.Tabla = New System.Windows.Forms.ListView
    Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
    Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
    Me.Label3 = New System.Windows.Forms.Label
    Me.txtObservaciones = New System.Windows.Forms.TextBox
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.txtNombre = New System.Windows.Forms.TextBox
    Me.Datos = New System.Windows.Forms.GroupBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtPrecio = New System.Windows.Forms.TextBox
    Me.txtCodigo = New System.Windows.Forms.TextBox
    Me.Barra = New System.Windows.Forms.ToolStrip
    Me.btnCerrar = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.btnNuevo = New System.Windows.Forms.ToolStripButton
    Me.btnModificar = New System.Windows.Forms.ToolStripButton
    Me.btnGuardar = New System.Windows.Forms.ToolStripButton
    Me.btnCancelar = New System.Windows.Forms.ToolStripButton
    Me.btnEliminar = New System.Windows.Forms.ToolStripButton
    Me.Tabla1.SuspendLayout()
    Me.Datos.SuspendLayout()
    Me.Barra.SuspendLayout()
    Me.SuspendLayout()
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
    Me.Imagenes.Images.SetKeyName(15, "")
    Me.Imagenes.Images.SetKeyName(16, "")
    '
    'Tabla1
    '
    Me.Tabla1.Controls.Add(Me.Tabla)
    Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Tabla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Tabla1.Location = New System.Drawing.Point(0, 201)
    Me.Tabla1.Name = "Tabla1"
    Me.Tabla1.Size = New System.Drawing.Size(585, 240)
    Me.Tabla1.TabIndex = 1
    Me.Tabla1.TabStop = False
    Me.Tabla1.Text = "Listado"
    '
    'Tabla
    '
    Me.Tabla.BackColor = System.Drawing.Color.White
    Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
    Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Tabla.FullRowSelect = True
    Me.Tabla.GridLines = True
    Me.Tabla.HideSelection = False
    Me.Tabla.Location = New System.Drawing.Point(3, 17)
    Me.Tabla.MultiSelect = False
    Me.Tabla.Name = "Tabla"
    Me.Tabla.Size = New System.Drawing.Size(579, 220)
    Me.Tabla.TabIndex = 0
    Me.Tabla.UseCompatibleStateImageBehavior = False
    Me.Tabla.View = System.Windows.Forms.View.Details
    '
    'ColumnHeader1
    '
    Me.ColumnHeader1.Text = ">"
    Me.ColumnHeader1.Width = 40
    '
    'ColumnHeader2
    '
    Me.ColumnHeader2.Text = "Nombre"
    Me.ColumnHeader2.Width = 500
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(9, 90)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(100, 15)
    Me.Label3.TabIndex = 103
    Me.Label3.Text = "Observaciones:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtObservaciones
    '
    Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtObservaciones.Location = New System.Drawing.Point(112, 88)
    Me.txtObservaciones.MaxLength = 400
    Me.txtObservaciones.Multiline = True
    Me.txtObservaciones.Name = "txtObservaciones"
    Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtObservaciones.Size = New System.Drawing.Size(431, 63)
    Me.txtObservaciones.TabIndex = 3
    '
    'Label19
    '
    Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.Location = New System.Drawing.Point(25, 20)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(84, 15)
    Me.Label19.TabIndex = 98
    Me.Label19.Text = "Código:"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label18
    '
    Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.Location = New System.Drawing.Point(34, 43)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(75, 15)
    Me.Label18.TabIndex = 91
    Me.Label18.Text = "Nombre:"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtNombre
    '
    Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNombre.Location = New System.Drawing.Point(112, 40)
    Me.txtNombre.MaxLength = 100
    Me.txtNombre.Name = "txtNombre"
    Me.txtNombre.Size = New System.Drawing.Size(431, 21)
    Me.txtNombre.TabIndex = 1
    '
    'Datos
    '
    Me.Datos.Controls.Add(Me.Label1)
    Me.Datos.Controls.Add(Me.txtPrecio)
    Me.Datos.Controls.Add(Me.txtCodigo)
    Me.Datos.Controls.Add(Me.Label3)
    Me.Datos.Controls.Add(Me.txtObservaciones)
    Me.Datos.Controls.Add(Me.Label19)
    Me.Datos.Controls.Add(Me.Label18)
    Me.Datos.Controls.Add(Me.txtNombre)
    Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
    Me.Datos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Datos.Location = New System.Drawing.Point(0, 33)
    Me.Datos.Name = "Datos"
    Me.Datos.Size = New System.Drawing.Size(585, 168)
    Me.Datos.TabIndex = 0
    Me.Datos.TabStop = False
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(34, 67)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(75, 15)
    Me.Label1.TabIndex = 105
    Me.Label1.Text = "Precio:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'txtPrecio
    '
    Me.txtPrecio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPrecio.Location = New System.Drawing.Point(112, 64)
    Me.txtPrecio.MaxLength = 100
    Me.txtPrecio.Name = "txtPrecio"
    Me.txtPrecio.Size = New System.Drawing.Size(68, 21)
    Me.txtPrecio.TabIndex = 2
    Me.txtPrecio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txtCodigo
    '
    Me.txtCodigo.Enabled = False
    Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtCodigo.Location = New System.Drawing.Point(112, 17)
    Me.txtCodigo.MaxLength = 2
    Me.txtCodigo.Name = "txtCodigo"
    Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
    Me.txtCodigo.TabIndex = 0
    '
    'Barra
    '
    Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
    Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar})
    Me.Barra.Location = New System.Drawing.Point(0, 0)
    Me.Barra.Name = "Barra"
    Me.Barra.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
    Me.Barra.Size = New System.Drawing.Size(585, 33)
    Me.Barra.TabIndex = 136
    Me.Barra.Text = "ToolStrip1"
    '
    'btnCerrar
    '
    Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
    Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCerrar.Name = "btnCerrar"
    Me.btnCerrar.Size = New System.Drawing.Size(23, 20)
    Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
    '
    'btnNuevo
    '
    Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
    Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnNuevo.Name = "btnNuevo"
    Me.btnNuevo.Size = New System.Drawing.Size(23, 20)
    Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnNuevo.ToolTipText = "Nuevo (F2)"
    '
    'btnModificar
    '
    Me.btnModificar.Enabled = False
    Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
    Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnModificar.Name = "btnModificar"
    Me.btnModificar.Size = New System.Drawing.Size(23, 20)
    Me.btnModificar.Tag = ""
    Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnModificar.ToolTipText = "Modificar (F3)"
    '
    'btnGuardar
    '
    Me.btnGuardar.Enabled = False
    Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
    Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnGuardar.Name = "btnGuardar"
    Me.btnGuardar.Size = New System.Drawing.Size(23, 20)
    Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnGuardar.ToolTipText = "Guardar (F5)"
    '
    'btnCancelar
    '
    Me.btnCancelar.Enabled = False
    Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
    Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(23, 20)
    Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
    '
    'btnEliminar
    '
    Me.btnEliminar.Enabled = False
    Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
    Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnEliminar.Name = "btnEliminar"
    Me.btnEliminar.Size = New System.Drawing.Size(23, 20)
    Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    Me.btnEliminar.ToolTipText = "Eliminar (F6)"
    '
    'dlgTasas
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
    Me.ClientSize = New System.Drawing.Size(585, 441)
    Me.ControlBox = False
    Me.Controls.Add(Me.Tabla1)
    Me.Controls.Add(Me.Datos)
    Me.Controls.Add(Me.Barra)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.Name = "dlgTasas"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Tasas"
    Me.Tabla1.ResumeLayout(False)
    Me.Datos.ResumeLayout(False)
    Me.Datos.PerformLayout()
    Me.Barra.ResumeLayout(False)
    Me.Barra.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
