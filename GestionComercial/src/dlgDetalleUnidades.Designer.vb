<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleUnidades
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleUnidades))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgUnidades = New System.Windows.Forms.DataGridView()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.cIDUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaValidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEnvase1Unidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEnvase2Unidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEnvase3Unidades = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperarioValidacionUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgUnidades
        '
        Me.dgUnidades.AllowUserToAddRows = False
        Me.dgUnidades.AllowUserToDeleteRows = False
        Me.dgUnidades.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIDUnidad, Me.cEstado, Me.cFechaInicio, Me.cFechaValidacion, Me.cEnvase1Unidades, Me.cEnvase2Unidades, Me.cEnvase3Unidades, Me.cOperarioValidacionUnidad, Me.cUbicacion})
        Me.dgUnidades.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgUnidades.Location = New System.Drawing.Point(0, 0)
        Me.dgUnidades.Name = "dgUnidades"
        Me.dgUnidades.ReadOnly = True
        Me.dgUnidades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUnidades.Size = New System.Drawing.Size(862, 593)
        Me.dgUnidades.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(758, 599)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(99, 27)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'cIDUnidad
        '
        Me.cIDUnidad.DataPropertyName = "ID"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cIDUnidad.DefaultCellStyle = DataGridViewCellStyle15
        Me.cIDUnidad.HeaderText = "ID"
        Me.cIDUnidad.Name = "cIDUnidad"
        Me.cIDUnidad.ReadOnly = True
        Me.cIDUnidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cIDUnidad.Width = 46
        '
        'cEstado
        '
        Me.cEstado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEstado.DataPropertyName = "Estado"
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        Me.cEstado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFechaInicio
        '
        Me.cFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle16.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaInicio.DefaultCellStyle = DataGridViewCellStyle16
        Me.cFechaInicio.HeaderText = "Fecha Creación"
        Me.cFechaInicio.Name = "cFechaInicio"
        Me.cFechaInicio.ReadOnly = True
        Me.cFechaInicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaInicio.Width = 120
        '
        'cFechaValidacion
        '
        Me.cFechaValidacion.DataPropertyName = "Fecha"
        DataGridViewCellStyle17.Format = "dd/MM/yyyy HH:mm"
        Me.cFechaValidacion.DefaultCellStyle = DataGridViewCellStyle17
        Me.cFechaValidacion.HeaderText = "Fecha Validación"
        Me.cFechaValidacion.Name = "cFechaValidacion"
        Me.cFechaValidacion.ReadOnly = True
        Me.cFechaValidacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFechaValidacion.Width = 120
        '
        'cEnvase1Unidades
        '
        Me.cEnvase1Unidades.DataPropertyName = "Envase1"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEnvase1Unidades.DefaultCellStyle = DataGridViewCellStyle4
        Me.cEnvase1Unidades.HeaderText = "Env. 1"
        Me.cEnvase1Unidades.Name = "cEnvase1Unidades"
        Me.cEnvase1Unidades.ReadOnly = True
        Me.cEnvase1Unidades.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEnvase1Unidades.Visible = False
        Me.cEnvase1Unidades.Width = 60
        '
        'cEnvase2Unidades
        '
        Me.cEnvase2Unidades.DataPropertyName = "Envase2"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEnvase2Unidades.DefaultCellStyle = DataGridViewCellStyle5
        Me.cEnvase2Unidades.HeaderText = "Env. 2"
        Me.cEnvase2Unidades.Name = "cEnvase2Unidades"
        Me.cEnvase2Unidades.ReadOnly = True
        Me.cEnvase2Unidades.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEnvase2Unidades.Visible = False
        Me.cEnvase2Unidades.Width = 60
        '
        'cEnvase3Unidades
        '
        Me.cEnvase3Unidades.DataPropertyName = "Envase3"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEnvase3Unidades.DefaultCellStyle = DataGridViewCellStyle6
        Me.cEnvase3Unidades.HeaderText = "Env. 3"
        Me.cEnvase3Unidades.Name = "cEnvase3Unidades"
        Me.cEnvase3Unidades.ReadOnly = True
        Me.cEnvase3Unidades.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cEnvase3Unidades.Visible = False
        Me.cEnvase3Unidades.Width = 60
        '
        'cOperarioValidacionUnidad
        '
        Me.cOperarioValidacionUnidad.HeaderText = "Operario Validación"
        Me.cOperarioValidacionUnidad.Name = "cOperarioValidacionUnidad"
        Me.cOperarioValidacionUnidad.ReadOnly = True
        Me.cOperarioValidacionUnidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cOperarioValidacionUnidad.Width = 130
        '
        'cUbicacion
        '
        Me.cUbicacion.DataPropertyName = "Ubicacion"
        Me.cUbicacion.HeaderText = "Ubicación"
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cUbicacion.Visible = False
        Me.cUbicacion.Width = 86
        '
        'dlgDetalleUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 635)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.dgUnidades)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgDetalleUnidades"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Detalle Unidades"
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgUnidades As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents cIDUnidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaValidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEnvase1Unidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEnvase2Unidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEnvase3Unidades As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioValidacionUnidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
