<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMedidasCombinacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMedidasCombinacion))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbMedidas = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.dgMedidas = New System.Windows.Forms.DataGridView()
        Me.cNMedida = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cCantidadUnidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUnidadesLector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltoCubicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAnchoCubicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProfundoCUbicaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPeso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.cbMedidaArticulo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbMedidaVentas = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbMedidaCompras = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbMedidaProduccion = New System.Windows.Forms.ComboBox()
        Me.lbMedidaProduccion = New System.Windows.Forms.Label()
        Me.gbMedidas.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.dgMedidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(604, 259)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(699, 259)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbMedidas
        '
        Me.gbMedidas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbMedidas.Controls.Add(Me.GroupBox11)
        Me.gbMedidas.Controls.Add(Me.GroupBox12)
        Me.gbMedidas.Location = New System.Drawing.Point(12, 12)
        Me.gbMedidas.Name = "gbMedidas"
        Me.gbMedidas.Size = New System.Drawing.Size(775, 241)
        Me.gbMedidas.TabIndex = 3
        Me.gbMedidas.TabStop = False
        Me.gbMedidas.Text = "Medidas y Cubicajes"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.dgMedidas)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(769, 168)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Medidas del Artículo"
        '
        'dgMedidas
        '
        Me.dgMedidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMedidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNMedida, Me.cCantidadUnidadMedida, Me.cUnidadesLector, Me.cAltoCubicaje, Me.cAnchoCubicaje, Me.cProfundoCUbicaje, Me.cPeso})
        Me.dgMedidas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMedidas.Location = New System.Drawing.Point(3, 16)
        Me.dgMedidas.Name = "dgMedidas"
        Me.dgMedidas.Size = New System.Drawing.Size(763, 149)
        Me.dgMedidas.TabIndex = 1
        '
        'cNMedida
        '
        Me.cNMedida.HeaderText = "Código"
        Me.cNMedida.Name = "cNMedida"
        Me.cNMedida.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cNMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cNMedida.Width = 150
        '
        'cCantidadUnidadMedida
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.NullValue = "1"
        Me.cCantidadUnidadMedida.DefaultCellStyle = DataGridViewCellStyle12
        Me.cCantidadUnidadMedida.HeaderText = "Cant. por Unidad de Medida Base"
        Me.cCantidadUnidadMedida.Name = "cCantidadUnidadMedida"
        Me.cCantidadUnidadMedida.Width = 95
        '
        'cUnidadesLector
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.NullValue = "1"
        Me.cUnidadesLector.DefaultCellStyle = DataGridViewCellStyle1
        Me.cUnidadesLector.HeaderText = "Unidades Lector C.Barras"
        Me.cUnidadesLector.Name = "cUnidadesLector"
        Me.cUnidadesLector.Width = 95
        '
        'cAltoCubicaje
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAltoCubicaje.DefaultCellStyle = DataGridViewCellStyle2
        Me.cAltoCubicaje.HeaderText = "Alto"
        Me.cAltoCubicaje.Name = "cAltoCubicaje"
        Me.cAltoCubicaje.Width = 80
        '
        'cAnchoCubicaje
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAnchoCubicaje.DefaultCellStyle = DataGridViewCellStyle3
        Me.cAnchoCubicaje.HeaderText = "Ancho"
        Me.cAnchoCubicaje.Name = "cAnchoCubicaje"
        Me.cAnchoCubicaje.Width = 80
        '
        'cProfundoCUbicaje
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cProfundoCUbicaje.DefaultCellStyle = DataGridViewCellStyle4
        Me.cProfundoCUbicaje.HeaderText = "Profundo"
        Me.cProfundoCUbicaje.Name = "cProfundoCUbicaje"
        Me.cProfundoCUbicaje.Width = 80
        '
        'cPeso
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPeso.DefaultCellStyle = DataGridViewCellStyle5
        Me.cPeso.HeaderText = "Peso"
        Me.cPeso.Name = "cPeso"
        Me.cPeso.Width = 80
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.cbMedidaProduccion)
        Me.GroupBox12.Controls.Add(Me.lbMedidaProduccion)
        Me.GroupBox12.Controls.Add(Me.cbMedidaArticulo)
        Me.GroupBox12.Controls.Add(Me.Label7)
        Me.GroupBox12.Controls.Add(Me.cbMedidaVentas)
        Me.GroupBox12.Controls.Add(Me.Label6)
        Me.GroupBox12.Controls.Add(Me.cbMedidaCompras)
        Me.GroupBox12.Controls.Add(Me.Label4)
        Me.GroupBox12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox12.Location = New System.Drawing.Point(3, 184)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(769, 54)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Medidas por Defecto"
        '
        'cbMedidaArticulo
        '
        Me.cbMedidaArticulo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaArticulo.Location = New System.Drawing.Point(68, 20)
        Me.cbMedidaArticulo.Name = "cbMedidaArticulo"
        Me.cbMedidaArticulo.Size = New System.Drawing.Size(117, 21)
        Me.cbMedidaArticulo.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 252
        Me.Label7.Text = "Artículo:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMedidaVentas
        '
        Me.cbMedidaVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaVentas.Location = New System.Drawing.Point(443, 20)
        Me.cbMedidaVentas.Name = "cbMedidaVentas"
        Me.cbMedidaVentas.Size = New System.Drawing.Size(117, 21)
        Me.cbMedidaVentas.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(386, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 250
        Me.Label6.Text = "Ventas:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbMedidaCompras
        '
        Me.cbMedidaCompras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaCompras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaCompras.Location = New System.Drawing.Point(261, 20)
        Me.cbMedidaCompras.Name = "cbMedidaCompras"
        Me.cbMedidaCompras.Size = New System.Drawing.Size(117, 21)
        Me.cbMedidaCompras.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(191, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 248
        Me.Label4.Text = "Compras:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "1"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cant. por Unidad de Medida Base"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn2.HeaderText = "Alto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.HeaderText = "Ancho"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn4.HeaderText = "Profundo"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn5.HeaderText = "Profundo"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn6.HeaderText = "Peso"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'cbMedidaProduccion
        '
        Me.cbMedidaProduccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedidaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMedidaProduccion.Location = New System.Drawing.Point(647, 20)
        Me.cbMedidaProduccion.Name = "cbMedidaProduccion"
        Me.cbMedidaProduccion.Size = New System.Drawing.Size(117, 21)
        Me.cbMedidaProduccion.TabIndex = 253
        Me.cbMedidaProduccion.Visible = False
        '
        'lbMedidaProduccion
        '
        Me.lbMedidaProduccion.AutoSize = True
        Me.lbMedidaProduccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMedidaProduccion.Location = New System.Drawing.Point(567, 23)
        Me.lbMedidaProduccion.Name = "lbMedidaProduccion"
        Me.lbMedidaProduccion.Size = New System.Drawing.Size(74, 13)
        Me.lbMedidaProduccion.TabIndex = 254
        Me.lbMedidaProduccion.Text = "Producción:"
        Me.lbMedidaProduccion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbMedidaProduccion.Visible = False
        '
        'dlgMedidasCombinacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbMedidas)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgMedidasCombinacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Materias Primas de la Combinación"
        Me.gbMedidas.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.dgMedidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbMedidas As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents dgMedidas As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents cbMedidaArticulo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbMedidaVentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbMedidaCompras As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMedida As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cCantidadUnidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUnidadesLector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltoCubicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAnchoCubicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProfundoCUbicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPeso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbMedidaProduccion As System.Windows.Forms.ComboBox
    Friend WithEvents lbMedidaProduccion As System.Windows.Forms.Label
End Class
