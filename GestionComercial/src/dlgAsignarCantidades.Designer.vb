<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAsignarCantidades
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.lbColor = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbNMedida = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbUbicacion = New System.Windows.Forms.TextBox
        Me.lbCantidadPreparar = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cNAlmacen = New System.Windows.Forms.ColumnHeader
        Me.cNomAlmacen = New System.Windows.Forms.ColumnHeader
        Me.cPasillo = New System.Windows.Forms.ColumnHeader
        Me.cHilera = New System.Windows.Forms.ColumnHeader
        Me.cAltura = New System.Windows.Forms.ColumnHeader
        Me.cStock = New System.Windows.Forms.ColumnHeader
        Me.cCantidad = New System.Windows.Forms.ColumnHeader
        Me.cNmedida = New System.Windows.Forms.ColumnHeader
        Me.cBloqueo = New System.Windows.Forms.ColumnHeader
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCantidadAsignada = New System.Windows.Forms.Label
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbColor.Location = New System.Drawing.Point(148, 33)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(67, 22)
        Me.lbColor.TabIndex = 32
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(115, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 14)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Col.:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 14)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Talla:"
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbTalla.Location = New System.Drawing.Point(55, 33)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(58, 22)
        Me.lbTalla.TabIndex = 37
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 14)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Medida:"
        '
        'lbNMedida
        '
        Me.lbNMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMedida.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbNMedida.Location = New System.Drawing.Point(55, 59)
        Me.lbNMedida.Name = "lbNMedida"
        Me.lbNMedida.Size = New System.Drawing.Size(58, 20)
        Me.lbNMedida.TabIndex = 39
        Me.lbNMedida.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-2, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 14)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Artículo:"
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lbArticulo.Location = New System.Drawing.Point(55, 5)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(160, 26)
        Me.lbArticulo.TabIndex = 41
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(107, 3)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(99, 26)
        Me.btnAceptar.TabIndex = 16
        Me.btnAceptar.Text = "Aceptar [E]"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(6, 3)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(95, 26)
        Me.btnCancelar.TabIndex = 17
        Me.btnCancelar.Text = "Cancelar [S]"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(116, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 21)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Cant. Ped:"
        '
        'lbUbicacion
        '
        Me.lbUbicacion.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lbUbicacion.Location = New System.Drawing.Point(79, 2)
        Me.lbUbicacion.Name = "lbUbicacion"
        Me.lbUbicacion.ReadOnly = True
        Me.lbUbicacion.Size = New System.Drawing.Size(136, 24)
        Me.lbUbicacion.TabIndex = 23
        '
        'lbCantidadPreparar
        '
        Me.lbCantidadPreparar.BackColor = System.Drawing.SystemColors.Info
        Me.lbCantidadPreparar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbCantidadPreparar.Location = New System.Drawing.Point(148, 58)
        Me.lbCantidadPreparar.Name = "lbCantidadPreparar"
        Me.lbCantidadPreparar.Size = New System.Drawing.Size(67, 20)
        Me.lbCantidadPreparar.TabIndex = 33
        Me.lbCantidadPreparar.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 18)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Cant. Rc.:"
        '
        'txtCantidad
        '
        Me.txtCantidad.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCantidad.Location = New System.Drawing.Point(79, 26)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(75, 23)
        Me.txtCantidad.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(2, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 18)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Ubicación:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Thistle
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.lbUbicacion)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txtCantidad)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 82)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(233, 51)
        Me.Panel2.TabIndex = 31
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.GhostWhite
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Button1.Location = New System.Drawing.Point(160, 26)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 24)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "+ [#]"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cNAlmacen, Me.cNomAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura, Me.cStock, Me.cCantidad, Me.cNmedida, Me.cBloqueo})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(0, 133)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(233, 78)
        Me.Tabla.TabIndex = 30
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cNAlmacen
        '
        Me.cNAlmacen.Text = "NAlmacen"
        Me.cNAlmacen.Width = 0
        '
        'cNomAlmacen
        '
        Me.cNomAlmacen.Text = "Ubicacion"
        Me.cNomAlmacen.Width = 78
        '
        'cPasillo
        '
        Me.cPasillo.Text = "Pasillo"
        Me.cPasillo.Width = 0
        '
        'cHilera
        '
        Me.cHilera.Text = "Hilera"
        Me.cHilera.Width = 0
        '
        'cAltura
        '
        Me.cAltura.Text = "Altura"
        Me.cAltura.Width = 0
        '
        'cStock
        '
        Me.cStock.Text = "St."
        Me.cStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cStock.Width = 40
        '
        'cCantidad
        '
        Me.cCantidad.Text = "Cant."
        Me.cCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidad.Width = 55
        '
        'cNmedida
        '
        Me.cNmedida.Text = "Md."
        Me.cNmedida.Width = 35
        '
        'cBloqueo
        '
        Me.cBloqueo.Text = "Bloqueo"
        Me.cBloqueo.Width = 0
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(16, -163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 18)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Cantidad Asignada:"
        '
        'lbCantidadAsignada
        '
        Me.lbCantidadAsignada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbCantidadAsignada.BackColor = System.Drawing.SystemColors.Info
        Me.lbCantidadAsignada.Location = New System.Drawing.Point(132, -164)
        Me.lbCantidadAsignada.Name = "lbCantidadAsignada"
        Me.lbCantidadAsignada.Size = New System.Drawing.Size(95, 18)
        Me.lbCantidadAsignada.TabIndex = 42
        Me.lbCantidadAsignada.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label7.Location = New System.Drawing.Point(4, -180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(226, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Pulse # para eliminar la linea seleccionada"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 211)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 32)
        Me.Panel1.TabIndex = 43
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lbArticulo)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.lbNMedida)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lbTalla)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lbColor)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.lbCantidadPreparar)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(233, 82)
        Me.Panel3.TabIndex = 44
        '
        'dlgAsignarCantidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(233, 243)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbCantidadAsignada)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgAsignarCantidades"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Asignar Cantidades"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbNMedida As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbUbicacion As System.Windows.Forms.TextBox
    Friend WithEvents lbCantidadPreparar As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cNAlmacen As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNomAlmacen As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPasillo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cHilera As System.Windows.Forms.ColumnHeader
    Friend WithEvents cAltura As System.Windows.Forms.ColumnHeader
    Friend WithEvents cStock As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cCantidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNmedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBloqueo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbCantidadAsignada As System.Windows.Forms.Label
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
