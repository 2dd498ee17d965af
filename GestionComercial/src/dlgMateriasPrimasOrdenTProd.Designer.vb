<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMateriasPrimasOrdenTProd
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMateriasPrimasOrdenTProd))
        Me.dgResumenMP = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbOrden = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnNuevaDevolucionMP = New System.Windows.Forms.Button
        Me.btnAñadirMP = New System.Windows.Forms.Button
        Me.btnNuevoConsumoMP = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.gbArticulo = New System.Windows.Forms.GroupBox
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.tmrActualizacion = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNLoteMP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadNecesaria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadConsumida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnActualizarArticulos = New System.Windows.Forms.Button
        CType(Me.dgResumenMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.gbArticulo.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgResumenMP
        '
        Me.dgResumenMP.AllowUserToAddRows = False
        Me.dgResumenMP.AllowUserToDeleteRows = False
        Me.dgResumenMP.AllowUserToOrderColumns = True
        Me.dgResumenMP.BackgroundColor = System.Drawing.Color.White
        Me.dgResumenMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgResumenMP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMateriaPrima, Me.cReferencia, Me.cMateriaPrima, Me.cColor, Me.cNLoteMP, Me.cMedida, Me.cCantidadNecesaria, Me.cCantidadConsumida})
        Me.dgResumenMP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResumenMP.Location = New System.Drawing.Point(0, 0)
        Me.dgResumenMP.Name = "dgResumenMP"
        Me.dgResumenMP.ReadOnly = True
        Me.dgResumenMP.RowHeadersVisible = False
        Me.dgResumenMP.RowHeadersWidth = 43
        Me.dgResumenMP.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgResumenMP.RowTemplate.Height = 30
        Me.dgResumenMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResumenMP.Size = New System.Drawing.Size(833, 479)
        Me.dgResumenMP.TabIndex = 315
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbOrden)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(982, 56)
        Me.GroupBox1.TabIndex = 314
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Orden"
        '
        'lbOrden
        '
        Me.lbOrden.BackColor = System.Drawing.Color.LemonChiffon
        Me.lbOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOrden.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOrden.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrden.Location = New System.Drawing.Point(3, 23)
        Me.lbOrden.Name = "lbOrden"
        Me.lbOrden.Size = New System.Drawing.Size(976, 31)
        Me.lbOrden.TabIndex = 4
        Me.lbOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgResumenMP)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(982, 479)
        Me.Panel1.TabIndex = 316
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel9.Controls.Add(Me.btnActualizarArticulos)
        Me.Panel9.Controls.Add(Me.btnNuevaDevolucionMP)
        Me.Panel9.Controls.Add(Me.btnAñadirMP)
        Me.Panel9.Controls.Add(Me.btnNuevoConsumoMP)
        Me.Panel9.Controls.Add(Me.btnCancelar)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(833, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(149, 479)
        Me.Panel9.TabIndex = 323
        '
        'btnNuevaDevolucionMP
        '
        Me.btnNuevaDevolucionMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevaDevolucionMP.Image = CType(resources.GetObject("btnNuevaDevolucionMP.Image"), System.Drawing.Image)
        Me.btnNuevaDevolucionMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevaDevolucionMP.Location = New System.Drawing.Point(4, 52)
        Me.btnNuevaDevolucionMP.Name = "btnNuevaDevolucionMP"
        Me.btnNuevaDevolucionMP.Size = New System.Drawing.Size(140, 46)
        Me.btnNuevaDevolucionMP.TabIndex = 321
        Me.btnNuevaDevolucionMP.Text = "Nueva Devolución"
        Me.btnNuevaDevolucionMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevaDevolucionMP.UseVisualStyleBackColor = True
        '
        'btnAñadirMP
        '
        Me.btnAñadirMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirMP.Image = CType(resources.GetObject("btnAñadirMP.Image"), System.Drawing.Image)
        Me.btnAñadirMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAñadirMP.Location = New System.Drawing.Point(4, 104)
        Me.btnAñadirMP.Name = "btnAñadirMP"
        Me.btnAñadirMP.Size = New System.Drawing.Size(140, 46)
        Me.btnAñadirMP.TabIndex = 320
        Me.btnAñadirMP.Text = "Añadir M.P."
        Me.btnAñadirMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAñadirMP.UseVisualStyleBackColor = True
        '
        'btnNuevoConsumoMP
        '
        Me.btnNuevoConsumoMP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoConsumoMP.Image = CType(resources.GetObject("btnNuevoConsumoMP.Image"), System.Drawing.Image)
        Me.btnNuevoConsumoMP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNuevoConsumoMP.Location = New System.Drawing.Point(4, 0)
        Me.btnNuevoConsumoMP.Name = "btnNuevoConsumoMP"
        Me.btnNuevoConsumoMP.Size = New System.Drawing.Size(140, 46)
        Me.btnNuevoConsumoMP.TabIndex = 319
        Me.btnNuevoConsumoMP.Text = "Nuevo Consumo"
        Me.btnNuevoConsumoMP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNuevoConsumoMP.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(4, 430)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(140, 46)
        Me.btnCancelar.TabIndex = 316
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'gbArticulo
        '
        Me.gbArticulo.Controls.Add(Me.lbArticulo)
        Me.gbArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbArticulo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbArticulo.Location = New System.Drawing.Point(0, 56)
        Me.gbArticulo.Name = "gbArticulo"
        Me.gbArticulo.Size = New System.Drawing.Size(982, 56)
        Me.gbArticulo.TabIndex = 317
        Me.gbArticulo.TabStop = False
        Me.gbArticulo.Text = "Artículo"
        Me.gbArticulo.Visible = False
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LemonChiffon
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbArticulo.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(3, 23)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(976, 31)
        Me.lbArticulo.TabIndex = 4
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrActualizacion
        '
        Me.tmrActualizacion.Enabled = True
        Me.tmrActualizacion.Interval = 60000
        '
        'tmrLectorCodigosBarras
        '
        Me.tmrLectorCodigosBarras.Interval = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NMateriaPrima"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "MateriaPrima"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Medida"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ud. Medida"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cantidad"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cant. Necesaria"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 110
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cant. Real"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 110
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cant. Consumida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 110
        '
        'cNMateriaPrima
        '
        Me.cNMateriaPrima.HeaderText = "NMateriaPrima"
        Me.cNMateriaPrima.Name = "cNMateriaPrima"
        Me.cNMateriaPrima.ReadOnly = True
        Me.cNMateriaPrima.Visible = False
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        '
        'cMateriaPrima
        '
        Me.cMateriaPrima.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cMateriaPrima.HeaderText = "Materia Prima"
        Me.cMateriaPrima.MaxInputLength = 100
        Me.cMateriaPrima.Name = "cMateriaPrima"
        Me.cMateriaPrima.ReadOnly = True
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColor.Width = 150
        '
        'cNLoteMP
        '
        Me.cNLoteMP.HeaderText = "Lote"
        Me.cNLoteMP.Name = "cNLoteMP"
        Me.cNLoteMP.ReadOnly = True
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        '
        'cCantidadNecesaria
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadNecesaria.DefaultCellStyle = DataGridViewCellStyle4
        Me.cCantidadNecesaria.HeaderText = "Cant. Necesaria"
        Me.cCantidadNecesaria.Name = "cCantidadNecesaria"
        Me.cCantidadNecesaria.ReadOnly = True
        Me.cCantidadNecesaria.Width = 110
        '
        'cCantidadConsumida
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadConsumida.DefaultCellStyle = DataGridViewCellStyle5
        Me.cCantidadConsumida.HeaderText = "Cant. Consumida"
        Me.cCantidadConsumida.Name = "cCantidadConsumida"
        Me.cCantidadConsumida.ReadOnly = True
        Me.cCantidadConsumida.Width = 110
        '
        'btnActualizarArticulos
        '
        Me.btnActualizarArticulos.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizarArticulos.Image = CType(resources.GetObject("btnActualizarArticulos.Image"), System.Drawing.Image)
        Me.btnActualizarArticulos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnActualizarArticulos.Location = New System.Drawing.Point(4, 217)
        Me.btnActualizarArticulos.Name = "btnActualizarArticulos"
        Me.btnActualizarArticulos.Size = New System.Drawing.Size(140, 46)
        Me.btnActualizarArticulos.TabIndex = 322
        Me.btnActualizarArticulos.Text = "Actualizar Artículos"
        Me.btnActualizarArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnActualizarArticulos.UseVisualStyleBackColor = True
        '
        'dlgMateriasPrimasOrdenTProd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(982, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbArticulo)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgMateriasPrimasOrdenTProd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Materias Primas"
        CType(Me.dgResumenMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.gbArticulo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgResumenMP As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbOrden As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gbArticulo As System.Windows.Forms.GroupBox
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnNuevoConsumoMP As System.Windows.Forms.Button
    Friend WithEvents tmrActualizacion As System.Windows.Forms.Timer
    Friend WithEvents btnAñadirMP As System.Windows.Forms.Button
    Friend WithEvents cNMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLoteMP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadNecesaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadConsumida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNuevaDevolucionMP As System.Windows.Forms.Button
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents btnActualizarArticulos As System.Windows.Forms.Button
End Class
