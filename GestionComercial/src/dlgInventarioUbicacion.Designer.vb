<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgInventarioUbicacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgInventarioUbicacion))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnEliminar = New System.Windows.Forms.Button
        Me.btnModificar = New System.Windows.Forms.Button
        Me.btnSalir = New System.Windows.Forms.Button
        Me.btnAñadir = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbAltura = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lbHilera = New System.Windows.Forms.Label
        Me.lbPasillo = New System.Windows.Forms.Label
        Me.lbAlmacen = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cArticulo = New System.Windows.Forms.ColumnHeader
        Me.cNArticulo = New System.Windows.Forms.ColumnHeader
        Me.cRef = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cColor = New System.Windows.Forms.ColumnHeader
        Me.cCantidad = New System.Windows.Forms.ColumnHeader
        Me.cCantidadAnt = New System.Windows.Forms.ColumnHeader
        Me.cMedida = New System.Windows.Forms.ColumnHeader
        Me.cNLote = New System.Windows.Forms.ColumnHeader
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnEliminar)
        Me.Panel3.Controls.Add(Me.btnModificar)
        Me.Panel3.Controls.Add(Me.btnSalir)
        Me.Panel3.Controls.Add(Me.btnAñadir)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 195)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(238, 59)
        Me.Panel3.TabIndex = 4
        '
        'btnEliminar
        '
        Me.btnEliminar.BackColor = System.Drawing.Color.White
        Me.btnEliminar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Location = New System.Drawing.Point(124, 6)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(102, 22)
        Me.btnEliminar.TabIndex = 20
        Me.btnEliminar.Text = "Eliminar [3]"
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnModificar
        '
        Me.btnModificar.BackColor = System.Drawing.Color.White
        Me.btnModificar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Location = New System.Drawing.Point(12, 6)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(91, 22)
        Me.btnModificar.TabIndex = 10
        Me.btnModificar.Text = "Modificar [2]"
        Me.btnModificar.UseVisualStyleBackColor = False
        '
        'btnSalir
        '
        Me.btnSalir.BackColor = System.Drawing.Color.White
        Me.btnSalir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.Location = New System.Drawing.Point(12, 31)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(91, 23)
        Me.btnSalir.TabIndex = 6
        Me.btnSalir.Text = "Salir [S]"
        Me.btnSalir.UseVisualStyleBackColor = False
        '
        'btnAñadir
        '
        Me.btnAñadir.BackColor = System.Drawing.Color.White
        Me.btnAñadir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.Location = New System.Drawing.Point(124, 31)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(102, 22)
        Me.btnAñadir.TabIndex = 19
        Me.btnAñadir.Text = "Añadir [E]"
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.lbAltura)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.lbHilera)
        Me.Panel1.Controls.Add(Me.lbPasillo)
        Me.Panel1.Controls.Add(Me.lbAlmacen)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(238, 50)
        Me.Panel1.TabIndex = 3
        '
        'lbAltura
        '
        Me.lbAltura.BackColor = System.Drawing.SystemColors.Info
        Me.lbAltura.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAltura.Location = New System.Drawing.Point(195, 26)
        Me.lbAltura.Name = "lbAltura"
        Me.lbAltura.Size = New System.Drawing.Size(34, 19)
        Me.lbAltura.TabIndex = 20
        Me.lbAltura.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(157, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Alt. :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbHilera
        '
        Me.lbHilera.BackColor = System.Drawing.SystemColors.Info
        Me.lbHilera.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbHilera.Location = New System.Drawing.Point(116, 26)
        Me.lbHilera.Name = "lbHilera"
        Me.lbHilera.Size = New System.Drawing.Size(35, 19)
        Me.lbHilera.TabIndex = 22
        Me.lbHilera.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbPasillo
        '
        Me.lbPasillo.BackColor = System.Drawing.SystemColors.Info
        Me.lbPasillo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPasillo.Location = New System.Drawing.Point(45, 26)
        Me.lbPasillo.Name = "lbPasillo"
        Me.lbPasillo.Size = New System.Drawing.Size(35, 19)
        Me.lbPasillo.TabIndex = 23
        Me.lbPasillo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbAlmacen
        '
        Me.lbAlmacen.BackColor = System.Drawing.SystemColors.Info
        Me.lbAlmacen.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAlmacen.Location = New System.Drawing.Point(45, 4)
        Me.lbAlmacen.Name = "lbAlmacen"
        Me.lbAlmacen.Size = New System.Drawing.Size(184, 19)
        Me.lbAlmacen.TabIndex = 24
        Me.lbAlmacen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(86, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 17)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Hil.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Pas.:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 17)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Alm. :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cArticulo, Me.cNArticulo, Me.cRef, Me.cTalla, Me.cColor, Me.cCantidad, Me.cCantidadAnt, Me.cMedida, Me.cNLote})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(0, 50)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(238, 145)
        Me.Tabla.TabIndex = 2
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cArticulo
        '
        Me.cArticulo.Text = "Artic."
        Me.cArticulo.Width = 45
        '
        'cNArticulo
        '
        Me.cNArticulo.Text = "NArticulo"
        Me.cNArticulo.Width = 0
        '
        'cRef
        '
        Me.cRef.Text = "Ref."
        Me.cRef.Width = 37
        '
        'cTalla
        '
        Me.cTalla.Text = "Talla"
        Me.cTalla.Width = 40
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.Width = 40
        '
        'cCantidad
        '
        Me.cCantidad.DisplayIndex = 6
        Me.cCantidad.Text = "Cant"
        Me.cCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidad.Width = 38
        '
        'cCantidadAnt
        '
        Me.cCantidadAnt.DisplayIndex = 7
        Me.cCantidadAnt.Text = "Apert"
        Me.cCantidadAnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidadAnt.Width = 38
        '
        'cMedida
        '
        Me.cMedida.DisplayIndex = 8
        Me.cMedida.Text = "Med."
        Me.cMedida.Width = 40
        '
        'cNLote
        '
        Me.cNLote.DisplayIndex = 5
        Me.cNLote.Text = "Lot."
        Me.cNLote.Width = 40
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'dlgInventarioUbicacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(238, 254)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "dlgInventarioUbicacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inventario de Ubicación"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbAltura As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbHilera As System.Windows.Forms.Label
    Friend WithEvents lbPasillo As System.Windows.Forms.Label
    Friend WithEvents lbAlmacen As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnModificar As System.Windows.Forms.Button
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cNArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTalla As System.Windows.Forms.ColumnHeader
    Friend WithEvents cColor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadAnt As System.Windows.Forms.ColumnHeader
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents cRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents cMedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents cNLote As System.Windows.Forms.ColumnHeader
End Class
