<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleEstadisticasMaquinas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleEstadisticasMaquinas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgEntradasSalidasOperario = New System.Windows.Forms.DataGridView()
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEstado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTiempo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgEntradasSalidasOperario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 404)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(881, 53)
        Me.Panel1.TabIndex = 0
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(391, 13)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(99, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(881, 404)
        Me.Panel2.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(881, 404)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgEntradasSalidasOperario)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(873, 378)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Detalle de Marchas y Paros"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgEntradasSalidasOperario
        '
        Me.dgEntradasSalidasOperario.AllowUserToAddRows = False
        Me.dgEntradasSalidasOperario.AllowUserToDeleteRows = False
        Me.dgEntradasSalidasOperario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEntradasSalidasOperario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProceso, Me.cNombreProceso, Me.cEstado, Me.cFechaInicio, Me.cFechaFin, Me.cTiempo})
        Me.dgEntradasSalidasOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEntradasSalidasOperario.Location = New System.Drawing.Point(3, 3)
        Me.dgEntradasSalidasOperario.Name = "dgEntradasSalidasOperario"
        Me.dgEntradasSalidasOperario.ReadOnly = True
        Me.dgEntradasSalidasOperario.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEntradasSalidasOperario.Size = New System.Drawing.Size(867, 372)
        Me.dgEntradasSalidasOperario.TabIndex = 1
        '
        'cNProceso
        '
        Me.cNProceso.DataPropertyName = "NProceso"
        Me.cNProceso.HeaderText = "NProceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.ReadOnly = True
        Me.cNProceso.Visible = False
        '
        'cNombreProceso
        '
        Me.cNombreProceso.DataPropertyName = "NombreProceso"
        Me.cNombreProceso.HeaderText = "Proceso"
        Me.cNombreProceso.Name = "cNombreProceso"
        Me.cNombreProceso.ReadOnly = True
        Me.cNombreProceso.Width = 300
        '
        'cEstado
        '
        Me.cEstado.DataPropertyName = "Estado"
        Me.cEstado.HeaderText = "Estado"
        Me.cEstado.Name = "cEstado"
        Me.cEstado.ReadOnly = True
        '
        'cFechaInicio
        '
        Me.cFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle1.Format = "G"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.cFechaInicio.DefaultCellStyle = DataGridViewCellStyle1
        Me.cFechaInicio.HeaderText = "Fecha Inicio"
        Me.cFechaInicio.Name = "cFechaInicio"
        Me.cFechaInicio.ReadOnly = True
        Me.cFechaInicio.Width = 150
        '
        'cFechaFin
        '
        Me.cFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle2.Format = "G"
        Me.cFechaFin.DefaultCellStyle = DataGridViewCellStyle2
        Me.cFechaFin.HeaderText = "Fecha Fin"
        Me.cFechaFin.Name = "cFechaFin"
        Me.cFechaFin.ReadOnly = True
        Me.cFechaFin.Width = 150
        '
        'cTiempo
        '
        Me.cTiempo.DataPropertyName = "Tiempo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.00"
        Me.cTiempo.DefaultCellStyle = DataGridViewCellStyle3
        Me.cTiempo.HeaderText = "Tiempo"
        Me.cTiempo.Name = "cTiempo"
        Me.cTiempo.ReadOnly = True
        '
        'dlgDetalleEstadisticasMaquinas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 457)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "dlgDetalleEstadisticasMaquinas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Detalle de Máquina"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgEntradasSalidasOperario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgEntradasSalidasOperario As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
