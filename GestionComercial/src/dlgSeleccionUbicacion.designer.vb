<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionUbicacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSeleccionUbicacion))
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.btnCancelar = New System.Windows.Forms.Button()
    Me.btnAceptar = New System.Windows.Forms.Button()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.lbCantidad = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.btnAñadirUbicacion = New System.Windows.Forms.Button()
    Me.dgUbicaciones = New System.Windows.Forms.DataGridView()
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cNAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cNPasillo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cHilera = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cAltura = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cAsignarCantidad = New System.Windows.Forms.DataGridViewButtonColumn()
    Me.Panel1.SuspendLayout()
    Me.Panel3.SuspendLayout()
    CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'btnCancelar
    '
    Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
    Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancelar.ForeColor = System.Drawing.Color.Black
    Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
    Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCancelar.Location = New System.Drawing.Point(661, 6)
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(116, 46)
    Me.btnCancelar.TabIndex = 2
    Me.btnCancelar.Text = "Cancelar"
    Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCancelar.UseVisualStyleBackColor = False
    '
    'btnAceptar
    '
    Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
    Me.btnAceptar.ForeColor = System.Drawing.Color.Black
    Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
    Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAceptar.Location = New System.Drawing.Point(539, 5)
    Me.btnAceptar.Name = "btnAceptar"
    Me.btnAceptar.Size = New System.Drawing.Size(116, 46)
    Me.btnAceptar.TabIndex = 1
    Me.btnAceptar.Text = "Aceptar"
    Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAceptar.UseVisualStyleBackColor = False
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.btnCancelar)
    Me.Panel1.Controls.Add(Me.btnAceptar)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 545)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(842, 58)
    Me.Panel1.TabIndex = 179
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.lbCantidad)
    Me.Panel3.Controls.Add(Me.Label1)
    Me.Panel3.Controls.Add(Me.btnAñadirUbicacion)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel3.Location = New System.Drawing.Point(0, 0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(842, 61)
    Me.Panel3.TabIndex = 219
    '
    'lbCantidad
    '
    Me.lbCantidad.BackColor = System.Drawing.Color.LightYellow
    Me.lbCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lbCantidad.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbCantidad.Location = New System.Drawing.Point(171, 5)
    Me.lbCantidad.Margin = New System.Windows.Forms.Padding(0)
    Me.lbCantidad.Name = "lbCantidad"
    Me.lbCantidad.Size = New System.Drawing.Size(144, 46)
    Me.lbCantidad.TabIndex = 336
    Me.lbCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(9, 18)
    Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(160, 19)
    Me.Label1.TabIndex = 335
    Me.Label1.Text = "Cantidad a Ubicar:"
    '
    'btnAñadirUbicacion
    '
    Me.btnAñadirUbicacion.Image = CType(resources.GetObject("btnAñadirUbicacion.Image"), System.Drawing.Image)
    Me.btnAñadirUbicacion.Location = New System.Drawing.Point(570, 5)
    Me.btnAñadirUbicacion.Name = "btnAñadirUbicacion"
    Me.btnAñadirUbicacion.Size = New System.Drawing.Size(207, 46)
    Me.btnAñadirUbicacion.TabIndex = 149
    Me.btnAñadirUbicacion.Text = "Añadir Ubicación"
    Me.btnAñadirUbicacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAñadirUbicacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnAñadirUbicacion.UseVisualStyleBackColor = True
    '
    'dgUbicaciones
    '
    Me.dgUbicaciones.AllowUserToAddRows = False
    Me.dgUbicaciones.AllowUserToDeleteRows = False
    Me.dgUbicaciones.AllowUserToResizeRows = False
    Me.dgUbicaciones.BackgroundColor = System.Drawing.Color.White
    Me.dgUbicaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgUbicaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlmacen, Me.cAlmacen, Me.cNPasillo, Me.cHilera, Me.cAltura, Me.cNLote, Me.cStock, Me.cCantidad, Me.cAsignarCantidad})
    Me.dgUbicaciones.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgUbicaciones.Location = New System.Drawing.Point(0, 61)
    Me.dgUbicaciones.MultiSelect = False
    Me.dgUbicaciones.Name = "dgUbicaciones"
    Me.dgUbicaciones.RowHeadersVisible = False
    Me.dgUbicaciones.RowHeadersWidth = 43
    Me.dgUbicaciones.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dgUbicaciones.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgUbicaciones.RowTemplate.Height = 50
    Me.dgUbicaciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    Me.dgUbicaciones.Size = New System.Drawing.Size(842, 484)
    Me.dgUbicaciones.TabIndex = 339
    '
    'DataGridViewTextBoxColumn1
    '
    Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.DataGridViewTextBoxColumn1.DataPropertyName = "NomAlmacen"
    Me.DataGridViewTextBoxColumn1.HeaderText = "Almacén"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.ReadOnly = True
    Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn1.Visible = False
    '
    'DataGridViewTextBoxColumn2
    '
    Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.DataGridViewTextBoxColumn2.DataPropertyName = "NAlmacen"
    Me.DataGridViewTextBoxColumn2.HeaderText = "Pasillo"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.ReadOnly = True
    Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn2.Visible = False
    '
    'DataGridViewTextBoxColumn3
    '
    Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.DataGridViewTextBoxColumn3.DataPropertyName = "NPasillo"
    DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle18
    Me.DataGridViewTextBoxColumn3.HeaderText = "Hilera"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.ReadOnly = True
    Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn3.Width = 43
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.DataGridViewTextBoxColumn4.DataPropertyName = "Hilera"
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle19
    Me.DataGridViewTextBoxColumn4.HeaderText = "Altura"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.ReadOnly = True
    Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn4.Width = 40
    '
    'DataGridViewTextBoxColumn5
    '
    Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.DataGridViewTextBoxColumn5.DataPropertyName = "Altura"
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle20
    Me.DataGridViewTextBoxColumn5.HeaderText = "Cantidad"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.ReadOnly = True
    Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn5.Width = 40
    '
    'DataGridViewTextBoxColumn6
    '
    Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cantidad"
    DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle21
    Me.DataGridViewTextBoxColumn6.HeaderText = "Stock"
    Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
    Me.DataGridViewTextBoxColumn6.ReadOnly = True
    Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'DataGridViewTextBoxColumn7
    '
    Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.DataGridViewTextBoxColumn7.DataPropertyName = "Cant"
    DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle22
    Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad"
    Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
    Me.DataGridViewTextBoxColumn7.ReadOnly = True
    Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn7.Width = 41
    '
    'DataGridViewTextBoxColumn8
    '
    Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.DataGridViewTextBoxColumn8.DataPropertyName = "Cant"
    DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle23
    Me.DataGridViewTextBoxColumn8.HeaderText = "Cantidad"
    Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
    Me.DataGridViewTextBoxColumn8.ReadOnly = True
    Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn8.Width = 55
    '
    'cNAlmacen
    '
    Me.cNAlmacen.DataPropertyName = "NAlmacen"
    Me.cNAlmacen.HeaderText = "NAlmacen"
    Me.cNAlmacen.Name = "cNAlmacen"
    Me.cNAlmacen.ReadOnly = True
    Me.cNAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cNAlmacen.Visible = False
    '
    'cAlmacen
    '
    Me.cAlmacen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.cAlmacen.DataPropertyName = "NomAlmacen"
    Me.cAlmacen.HeaderText = "Almacen"
    Me.cAlmacen.Name = "cAlmacen"
    Me.cAlmacen.ReadOnly = True
    Me.cAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'cNPasillo
    '
    Me.cNPasillo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.cNPasillo.DataPropertyName = "NPasillo"
    Me.cNPasillo.HeaderText = "Pasillo"
    Me.cNPasillo.Name = "cNPasillo"
    Me.cNPasillo.ReadOnly = True
    Me.cNPasillo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cNPasillo.Width = 69
    '
    'cHilera
    '
    Me.cHilera.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.cHilera.DataPropertyName = "Hilera"
    Me.cHilera.HeaderText = "Hilera"
    Me.cHilera.Name = "cHilera"
    Me.cHilera.ReadOnly = True
    Me.cHilera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cHilera.Width = 64
    '
    'cAltura
    '
    Me.cAltura.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
    Me.cAltura.DataPropertyName = "Altura"
    Me.cAltura.HeaderText = "Altura"
    Me.cAltura.Name = "cAltura"
    Me.cAltura.ReadOnly = True
    Me.cAltura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cAltura.Width = 66
    '
    'cNLote
    '
    Me.cNLote.DataPropertyName = "NLote"
    Me.cNLote.HeaderText = "Nº Lote"
    Me.cNLote.Name = "cNLote"
    Me.cNLote.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'cStock
    '
    Me.cStock.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.cStock.DataPropertyName = "Cantidad"
    DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.cStock.DefaultCellStyle = DataGridViewCellStyle24
    Me.cStock.HeaderText = "Stock"
    Me.cStock.Name = "cStock"
    Me.cStock.ReadOnly = True
    Me.cStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cStock.Width = 60
    '
    'cCantidad
    '
    Me.cCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
    Me.cCantidad.DataPropertyName = "Cant"
    DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle25
    Me.cCantidad.HeaderText = "Cantidad"
    Me.cCantidad.Name = "cCantidad"
    Me.cCantidad.ReadOnly = True
    Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.cCantidad.Width = 88
    '
    'cAsignarCantidad
    '
    DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle26.NullValue = "Asignar"
    Me.cAsignarCantidad.DefaultCellStyle = DataGridViewCellStyle26
    Me.cAsignarCantidad.HeaderText = "Asignar"
    Me.cAsignarCantidad.Name = "cAsignarCantidad"
    Me.cAsignarCantidad.Width = 90
    '
    'dlgSeleccionUbicacion
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.BackColor = System.Drawing.Color.LightSteelBlue
    Me.ClientSize = New System.Drawing.Size(842, 603)
    Me.ControlBox = False
    Me.Controls.Add(Me.dgUbicaciones)
    Me.Controls.Add(Me.Panel3)
    Me.Controls.Add(Me.Panel1)
    Me.Cursor = System.Windows.Forms.Cursors.Arrow
    Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
    Me.Name = "dlgSeleccionUbicacion"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Selección Ubicación"
    Me.Panel1.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btnCancelar As System.Windows.Forms.Button
  Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
 Friend WithEvents Panel3 As System.Windows.Forms.Panel
 Friend WithEvents btnAñadirUbicacion As System.Windows.Forms.Button
 Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents lbCantidad As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
 Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
 Friend WithEvents dgUbicaciones As System.Windows.Forms.DataGridView
    Friend WithEvents cNAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPasillo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHilera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAsignarCantidad As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
