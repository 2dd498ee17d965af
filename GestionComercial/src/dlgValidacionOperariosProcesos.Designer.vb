<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgValidacionOperariosProcesos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgValidacionOperariosProcesos))
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.dgOperarios = New System.Windows.Forms.DataGridView
        Me.cNOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnImprimirUnidadesValidacion = New System.Windows.Forms.Button
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbProceso = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lbColor = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.lbOrden = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnEntrada = New System.Windows.Forms.Button
        Me.btnSalida = New System.Windows.Forms.Button
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(576, 6)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(116, 46)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(454, 6)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(116, 46)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'tmrLectorCodigosBarras
        '
        '
        'dgOperarios
        '
        Me.dgOperarios.AllowUserToAddRows = False
        Me.dgOperarios.AllowUserToDeleteRows = False
        Me.dgOperarios.AllowUserToResizeRows = False
        Me.dgOperarios.BackgroundColor = System.Drawing.Color.White
        Me.dgOperarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNOperario, Me.cOperario})
        Me.dgOperarios.Location = New System.Drawing.Point(0, 155)
        Me.dgOperarios.MultiSelect = False
        Me.dgOperarios.Name = "dgOperarios"
        Me.dgOperarios.ReadOnly = True
        Me.dgOperarios.RowHeadersVisible = False
        Me.dgOperarios.RowHeadersWidth = 43
        Me.dgOperarios.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgOperarios.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgOperarios.RowTemplate.Height = 30
        Me.dgOperarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperarios.Size = New System.Drawing.Size(570, 282)
        Me.dgOperarios.TabIndex = 316
        '
        'cNOperario
        '
        Me.cNOperario.DataPropertyName = "NOperario"
        Me.cNOperario.HeaderText = "NOperario"
        Me.cNOperario.Name = "cNOperario"
        Me.cNOperario.ReadOnly = True
        Me.cNOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOperario.Visible = False
        '
        'cOperario
        '
        Me.cOperario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cOperario.DataPropertyName = "Operario"
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        Me.cOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnImprimirUnidadesValidacion)
        Me.Panel2.Controls.Add(Me.btnAceptar)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 437)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(698, 57)
        Me.Panel2.TabIndex = 319
        '
        'btnImprimirUnidadesValidacion
        '
        Me.btnImprimirUnidadesValidacion.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirUnidadesValidacion.Image = CType(resources.GetObject("btnImprimirUnidadesValidacion.Image"), System.Drawing.Image)
        Me.btnImprimirUnidadesValidacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirUnidadesValidacion.Location = New System.Drawing.Point(7, 5)
        Me.btnImprimirUnidadesValidacion.Name = "btnImprimirUnidadesValidacion"
        Me.btnImprimirUnidadesValidacion.Size = New System.Drawing.Size(160, 46)
        Me.btnImprimirUnidadesValidacion.TabIndex = 372
        Me.btnImprimirUnidadesValidacion.Text = "Impr. Unidades"
        Me.btnImprimirUnidadesValidacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirUnidadesValidacion.UseVisualStyleBackColor = True
        Me.btnImprimirUnidadesValidacion.Visible = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightBlue
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(7, 58)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(114, 28)
        Me.Label40.TabIndex = 331
        Me.Label40.Text = "Proceso:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 28)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Artículo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProceso
        '
        Me.lbProceso.BackColor = System.Drawing.Color.LightYellow
        Me.lbProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProceso.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProceso.Location = New System.Drawing.Point(295, 58)
        Me.lbProceso.Margin = New System.Windows.Forms.Padding(2)
        Me.lbProceso.Name = "lbProceso"
        Me.lbProceso.Size = New System.Drawing.Size(396, 28)
        Me.lbProceso.TabIndex = 176
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.LightBlue
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(7, 122)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 28)
        Me.Label32.TabIndex = 327
        Me.Label32.Text = "Talla/Color:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(295, 122)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(2)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(165, 28)
        Me.lbColor.TabIndex = 174
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightYellow
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(295, 90)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(2)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(396, 28)
        Me.lbArticulo.TabIndex = 176
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.Color.LightYellow
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(126, 122)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(165, 28)
        Me.lbTalla.TabIndex = 175
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(126, 90)
        Me.lbReferencia.Margin = New System.Windows.Forms.Padding(2)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(165, 28)
        Me.lbReferencia.TabIndex = 177
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbOrden
        '
        Me.lbOrden.BackColor = System.Drawing.Color.LightYellow
        Me.lbOrden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOrden.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOrden.Location = New System.Drawing.Point(126, 58)
        Me.lbOrden.Margin = New System.Windows.Forms.Padding(2)
        Me.lbOrden.Name = "lbOrden"
        Me.lbOrden.Size = New System.Drawing.Size(165, 28)
        Me.lbOrden.TabIndex = 0
        Me.lbOrden.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(698, 54)
        Me.Label1.TabIndex = 332
        Me.Label1.Text = "VALIDACIÓN DE OPERARIOS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDLinea"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn7.HeaderText = "NProceso"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Validación"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'btnEntrada
        '
        Me.btnEntrada.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.Image = CType(resources.GetObject("btnEntrada.Image"), System.Drawing.Image)
        Me.btnEntrada.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEntrada.Location = New System.Drawing.Point(576, 155)
        Me.btnEntrada.Name = "btnEntrada"
        Me.btnEntrada.Size = New System.Drawing.Size(116, 46)
        Me.btnEntrada.TabIndex = 333
        Me.btnEntrada.Text = "Entrada"
        Me.btnEntrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEntrada.UseVisualStyleBackColor = True
        '
        'btnSalida
        '
        Me.btnSalida.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.Image = CType(resources.GetObject("btnSalida.Image"), System.Drawing.Image)
        Me.btnSalida.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalida.Location = New System.Drawing.Point(576, 207)
        Me.btnSalida.Name = "btnSalida"
        Me.btnSalida.Size = New System.Drawing.Size(116, 46)
        Me.btnSalida.TabIndex = 334
        Me.btnSalida.Text = "Salida"
        Me.btnSalida.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalida.UseVisualStyleBackColor = True
        '
        'dlgValidacionOperariosProcesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(698, 494)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSalida)
        Me.Controls.Add(Me.btnEntrada)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lbColor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbTalla)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.dgOperarios)
        Me.Controls.Add(Me.lbArticulo)
        Me.Controls.Add(Me.lbProceso)
        Me.Controls.Add(Me.lbReferencia)
        Me.Controls.Add(Me.lbOrden)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgValidacionOperariosProcesos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Validación Operarios Proceso"
        CType(Me.dgOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents dgOperarios As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cNOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbProceso As System.Windows.Forms.Label
    Friend WithEvents lbOrden As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnImprimirUnidadesValidacion As System.Windows.Forms.Button
    Friend WithEvents btnEntrada As System.Windows.Forms.Button
    Friend WithEvents btnSalida As System.Windows.Forms.Button
End Class
