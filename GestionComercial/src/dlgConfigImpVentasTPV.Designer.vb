<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigImpVentasTPV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigImpVentasTPV))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.rbUbicacionUnica = New System.Windows.Forms.RadioButton()
        Me.rbUbicacionStock = New System.Windows.Forms.RadioButton()
        Me.gbAlmacenes = New System.Windows.Forms.GroupBox()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.dgUbicaciones = New System.Windows.Forms.DataGridView()
        Me.cNAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbUbicacion = New System.Windows.Forms.ComboBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbAlmacenes.SuspendLayout()
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(309, 193)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 198
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(400, 193)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 197
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'rbUbicacionUnica
        '
        Me.rbUbicacionUnica.AutoSize = True
        Me.rbUbicacionUnica.Checked = True
        Me.rbUbicacionUnica.Location = New System.Drawing.Point(32, 27)
        Me.rbUbicacionUnica.Name = "rbUbicacionUnica"
        Me.rbUbicacionUnica.Size = New System.Drawing.Size(198, 17)
        Me.rbUbicacionUnica.TabIndex = 199
        Me.rbUbicacionUnica.TabStop = True
        Me.rbUbicacionUnica.Text = "Extraer Stock de una sola Ubicación"
        Me.rbUbicacionUnica.UseVisualStyleBackColor = True
        '
        'rbUbicacionStock
        '
        Me.rbUbicacionStock.AutoSize = True
        Me.rbUbicacionStock.Location = New System.Drawing.Point(32, 57)
        Me.rbUbicacionStock.Name = "rbUbicacionStock"
        Me.rbUbicacionStock.Size = New System.Drawing.Size(314, 17)
        Me.rbUbicacionStock.TabIndex = 200
        Me.rbUbicacionStock.Text = "Extraer de las Ubicaciones donde tengamos Stock disponible"
        Me.rbUbicacionStock.UseVisualStyleBackColor = True
        '
        'gbAlmacenes
        '
        Me.gbAlmacenes.Controls.Add(Me.btnEliminar)
        Me.gbAlmacenes.Controls.Add(Me.btnAñadir)
        Me.gbAlmacenes.Controls.Add(Me.dgUbicaciones)
        Me.gbAlmacenes.Controls.Add(Me.Label1)
        Me.gbAlmacenes.Location = New System.Drawing.Point(27, 62)
        Me.gbAlmacenes.Name = "gbAlmacenes"
        Me.gbAlmacenes.Size = New System.Drawing.Size(412, 122)
        Me.gbAlmacenes.TabIndex = 201
        Me.gbAlmacenes.TabStop = False
        Me.gbAlmacenes.Visible = False
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.BackColor = System.Drawing.Color.White
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(319, 64)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminar.TabIndex = 218
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnAñadir
        '
        Me.btnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAñadir.BackColor = System.Drawing.Color.White
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.ForeColor = System.Drawing.Color.Green
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(319, 31)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadir.TabIndex = 217
        Me.btnAñadir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'dgUbicaciones
        '
        Me.dgUbicaciones.AllowUserToAddRows = False
        Me.dgUbicaciones.AllowUserToResizeColumns = False
        Me.dgUbicaciones.AllowUserToResizeRows = False
        Me.dgUbicaciones.ColumnHeadersHeight = 21
        Me.dgUbicaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgUbicaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlmacen, Me.cNomAlmacen})
        Me.dgUbicaciones.Location = New System.Drawing.Point(21, 31)
        Me.dgUbicaciones.Name = "dgUbicaciones"
        Me.dgUbicaciones.RowHeadersWidth = 43
        Me.dgUbicaciones.Size = New System.Drawing.Size(290, 81)
        Me.dgUbicaciones.TabIndex = 215
        '
        'cNAlmacen
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNAlmacen.DefaultCellStyle = DataGridViewCellStyle1
        Me.cNAlmacen.Frozen = True
        Me.cNAlmacen.HeaderText = "Nº Alm."
        Me.cNAlmacen.Name = "cNAlmacen"
        Me.cNAlmacen.ReadOnly = True
        Me.cNAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNAlmacen.Width = 60
        '
        'cNomAlmacen
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNomAlmacen.DefaultCellStyle = DataGridViewCellStyle2
        Me.cNomAlmacen.Frozen = True
        Me.cNomAlmacen.HeaderText = "Almacén"
        Me.cNomAlmacen.Name = "cNomAlmacen"
        Me.cNomAlmacen.ReadOnly = True
        Me.cNomAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNomAlmacen.Width = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(293, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seleccione los almacenes de los cuales desea extraer Stock"
        '
        'cbUbicacion
        '
        Me.cbUbicacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUbicacion.FormattingEnabled = True
        Me.cbUbicacion.Location = New System.Drawing.Point(236, 27)
        Me.cbUbicacion.Name = "cbUbicacion"
        Me.cbUbicacion.Size = New System.Drawing.Size(249, 21)
        Me.cbUbicacion.TabIndex = 212
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Alm."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'dlgConfigImpVentasTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbUbicacion)
        Me.Controls.Add(Me.rbUbicacionStock)
        Me.Controls.Add(Me.gbAlmacenes)
        Me.Controls.Add(Me.rbUbicacionUnica)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "dlgConfigImpVentasTPV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configurar Traspaso Ventas TPV"
        Me.gbAlmacenes.ResumeLayout(False)
        Me.gbAlmacenes.PerformLayout()
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents rbUbicacionUnica As System.Windows.Forms.RadioButton
    Friend WithEvents rbUbicacionStock As System.Windows.Forms.RadioButton
    Friend WithEvents gbAlmacenes As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbUbicacion As System.Windows.Forms.ComboBox
    Friend WithEvents dgUbicaciones As System.Windows.Forms.DataGridView
    Friend WithEvents cNAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
