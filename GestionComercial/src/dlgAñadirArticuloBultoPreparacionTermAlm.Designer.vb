<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirArticuloBultoPreparacionTermAlm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirArticuloBultoPreparacionTermAlm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbTallas = New System.Windows.Forms.GroupBox
        Me.dgConceptos = New System.Windows.Forms.DataGridView
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbCliente = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbNPreparacion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbNPedido = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadPreparar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadBultos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbTallas.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbTallas
        '
        Me.gbTallas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTallas.Controls.Add(Me.dgConceptos)
        Me.gbTallas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTallas.Location = New System.Drawing.Point(13, 88)
        Me.gbTallas.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Name = "gbTallas"
        Me.gbTallas.Padding = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Size = New System.Drawing.Size(949, 489)
        Me.gbTallas.TabIndex = 0
        Me.gbTallas.TabStop = False
        Me.gbTallas.Text = "Artículos Disponibles"
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.AllowUserToResizeColumns = False
        Me.dgConceptos.AllowUserToResizeRows = False
        Me.dgConceptos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgConceptos.ColumnHeadersHeight = 38
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferencia, Me.cConcepto, Me.cColor, Me.cTalla, Me.cCantidadPreparar, Me.cCantidadBultos, Me.cNMedida, Me.cCantidadMedida, Me.cNArticulo})
        Me.dgConceptos.Location = New System.Drawing.Point(8, 27)
        Me.dgConceptos.Margin = New System.Windows.Forms.Padding(4)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersVisible = False
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.Height = 40
        Me.dgConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConceptos.Size = New System.Drawing.Size(933, 454)
        Me.dgConceptos.TabIndex = 214
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(339, 585)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(123, 58)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(513, 585)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(123, 58)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Alm."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(79, 47)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(157, 42)
        Me.lbCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(797, 28)
        Me.lbCliente.TabIndex = 131
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 18)
        Me.Label7.TabIndex = 134
        Me.Label7.Text = "Nº Preparación:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPreparacion
        '
        Me.lbNPreparacion.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPreparacion.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPreparacion.Location = New System.Drawing.Point(157, 9)
        Me.lbNPreparacion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNPreparacion.Name = "lbNPreparacion"
        Me.lbNPreparacion.Size = New System.Drawing.Size(175, 28)
        Me.lbNPreparacion.TabIndex = 133
        Me.lbNPreparacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(421, 14)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 18)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "Nº Pedido:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPedido
        '
        Me.lbNPedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPedido.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPedido.Location = New System.Drawing.Point(524, 9)
        Me.lbNPedido.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNPedido.Name = "lbNPedido"
        Me.lbNPedido.Size = New System.Drawing.Size(175, 28)
        Me.lbNPedido.TabIndex = 135
        Me.lbNPedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lbNPedido)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbNPreparacion)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbCliente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(975, 81)
        Me.Panel1.TabIndex = 137
        '
        'cReferencia
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cReferencia.DefaultCellStyle = DataGridViewCellStyle9
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cConcepto
        '
        Me.cConcepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cConcepto.DefaultCellStyle = DataGridViewCellStyle10
        Me.cConcepto.HeaderText = "Concepto"
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.ReadOnly = True
        Me.cConcepto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle11
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle12
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 60
        '
        'cCantidadPreparar
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparar.DefaultCellStyle = DataGridViewCellStyle13
        Me.cCantidadPreparar.HeaderText = "C. Total Preparar"
        Me.cCantidadPreparar.Name = "cCantidadPreparar"
        Me.cCantidadPreparar.ReadOnly = True
        Me.cCantidadPreparar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadPreparar.Width = 80
        '
        'cCantidadBultos
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadBultos.DefaultCellStyle = DataGridViewCellStyle14
        Me.cCantidadBultos.HeaderText = "C.Total Bultos"
        Me.cCantidadBultos.Name = "cCantidadBultos"
        Me.cCantidadBultos.ReadOnly = True
        Me.cCantidadBultos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadBultos.Width = 80
        '
        'cNMedida
        '
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNMedida.DefaultCellStyle = DataGridViewCellStyle15
        Me.cNMedida.HeaderText = "Medida"
        Me.cNMedida.Name = "cNMedida"
        Me.cNMedida.ReadOnly = True
        Me.cNMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMedida.Width = 70
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.HeaderText = "Cantidad Medida"
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.Visible = False
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "Nº Articulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Visible = False
        '
        'dlgAñadirArticuloBultoPreparacionTermAlm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(975, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbTallas)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAñadirArticuloBultoPreparacionTermAlm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Añadir Artículo al Bulto"
        Me.gbTallas.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbTallas As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparacion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbNPedido As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadBultos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
