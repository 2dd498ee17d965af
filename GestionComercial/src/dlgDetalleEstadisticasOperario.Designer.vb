<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleEstadisticasOperario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleEstadisticasOperario))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgEntradasSalidasOperario = New System.Windows.Forms.DataGridView()
        Me.cNProcesoOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreProcesoOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaInicioOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaFinOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTiempoOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Panel1.Location = New System.Drawing.Point(0, 453)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 53)
        Me.Panel1.TabIndex = 0
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(351, 13)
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
        Me.Panel2.Size = New System.Drawing.Size(800, 453)
        Me.Panel2.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(800, 453)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgEntradasSalidasOperario)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(792, 427)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Detalle de Entradas y Salidas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgEntradasSalidasOperario
        '
        Me.dgEntradasSalidasOperario.AllowUserToAddRows = False
        Me.dgEntradasSalidasOperario.AllowUserToDeleteRows = False
        Me.dgEntradasSalidasOperario.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEntradasSalidasOperario.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProcesoOperario, Me.cNombreProcesoOperario, Me.cFechaInicioOperario, Me.cFechaFinOperario, Me.cTiempoOperario})
        Me.dgEntradasSalidasOperario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEntradasSalidasOperario.Location = New System.Drawing.Point(3, 3)
        Me.dgEntradasSalidasOperario.Name = "dgEntradasSalidasOperario"
        Me.dgEntradasSalidasOperario.ReadOnly = True
        Me.dgEntradasSalidasOperario.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEntradasSalidasOperario.Size = New System.Drawing.Size(786, 421)
        Me.dgEntradasSalidasOperario.TabIndex = 1
        '
        'cNProcesoOperario
        '
        Me.cNProcesoOperario.DataPropertyName = "NProceso"
        Me.cNProcesoOperario.HeaderText = "NProceso"
        Me.cNProcesoOperario.Name = "cNProcesoOperario"
        Me.cNProcesoOperario.ReadOnly = True
        Me.cNProcesoOperario.Visible = False
        '
        'cNombreProcesoOperario
        '
        Me.cNombreProcesoOperario.DataPropertyName = "NombreProceso"
        Me.cNombreProcesoOperario.HeaderText = "Proceso"
        Me.cNombreProcesoOperario.Name = "cNombreProcesoOperario"
        Me.cNombreProcesoOperario.ReadOnly = True
        Me.cNombreProcesoOperario.Width = 300
        '
        'cFechaInicioOperario
        '
        Me.cFechaInicioOperario.DataPropertyName = "FechaEntrada"
        DataGridViewCellStyle1.Format = "G"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.cFechaInicioOperario.DefaultCellStyle = DataGridViewCellStyle1
        Me.cFechaInicioOperario.HeaderText = "Fecha Entrada"
        Me.cFechaInicioOperario.Name = "cFechaInicioOperario"
        Me.cFechaInicioOperario.ReadOnly = True
        Me.cFechaInicioOperario.Width = 150
        '
        'cFechaFinOperario
        '
        Me.cFechaFinOperario.DataPropertyName = "FechaSalida"
        DataGridViewCellStyle2.Format = "G"
        Me.cFechaFinOperario.DefaultCellStyle = DataGridViewCellStyle2
        Me.cFechaFinOperario.HeaderText = "Fecha Salida"
        Me.cFechaFinOperario.Name = "cFechaFinOperario"
        Me.cFechaFinOperario.ReadOnly = True
        Me.cFechaFinOperario.Width = 150
        '
        'cTiempoOperario
        '
        Me.cTiempoOperario.DataPropertyName = "Tiempo"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "0.00"
        Me.cTiempoOperario.DefaultCellStyle = DataGridViewCellStyle3
        Me.cTiempoOperario.HeaderText = "Tiempo"
        Me.cTiempoOperario.Name = "cTiempoOperario"
        Me.cTiempoOperario.ReadOnly = True
        '
        'dlgDetalleEstadisticasOperario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 506)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "dlgDetalleEstadisticasOperario"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Detalle del Operario"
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
    Friend WithEvents cNProcesoOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreProcesoOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaInicioOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaFinOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTiempoOperario As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
