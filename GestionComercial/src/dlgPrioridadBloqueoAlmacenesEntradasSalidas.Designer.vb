<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPrioridadBloqueoAlmacenesEntradasSalidas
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPrioridadBloqueoAlmacenesEntradasSalidas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnBajarEntradas = New System.Windows.Forms.Button()
        Me.btnSubirEntradas = New System.Windows.Forms.Button()
        Me.dgEntradas = New System.Windows.Forms.DataGridView()
        Me.cAlmacenEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueoEntrada = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBajarSalidas = New System.Windows.Forms.Button()
        Me.btnSubirSalidas = New System.Windows.Forms.Button()
        Me.dgSalidas = New System.Windows.Forms.DataGridView()
        Me.cAlmacenSalida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueoSalida = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgEntradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgSalidas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(176, 343)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 33)
        Me.btnAceptar.TabIndex = 4
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(271, 343)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 33)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnBajarEntradas)
        Me.GroupBox3.Controls.Add(Me.btnSubirEntradas)
        Me.GroupBox3.Controls.Add(Me.dgEntradas)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 59)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(247, 277)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Entradas de Almacén"
        '
        'btnBajarEntradas
        '
        Me.btnBajarEntradas.Image = CType(resources.GetObject("btnBajarEntradas.Image"), System.Drawing.Image)
        Me.btnBajarEntradas.Location = New System.Drawing.Point(200, 61)
        Me.btnBajarEntradas.Name = "btnBajarEntradas"
        Me.btnBajarEntradas.Size = New System.Drawing.Size(35, 35)
        Me.btnBajarEntradas.TabIndex = 5
        Me.btnBajarEntradas.UseVisualStyleBackColor = True
        '
        'btnSubirEntradas
        '
        Me.btnSubirEntradas.Image = CType(resources.GetObject("btnSubirEntradas.Image"), System.Drawing.Image)
        Me.btnSubirEntradas.Location = New System.Drawing.Point(200, 20)
        Me.btnSubirEntradas.Name = "btnSubirEntradas"
        Me.btnSubirEntradas.Size = New System.Drawing.Size(35, 35)
        Me.btnSubirEntradas.TabIndex = 4
        Me.btnSubirEntradas.UseVisualStyleBackColor = True
        '
        'dgEntradas
        '
        Me.dgEntradas.AllowUserToAddRows = False
        Me.dgEntradas.AllowUserToDeleteRows = False
        Me.dgEntradas.AllowUserToResizeRows = False
        Me.dgEntradas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEntradas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAlmacenEntrada, Me.cBloqueoEntrada})
        Me.dgEntradas.Location = New System.Drawing.Point(6, 20)
        Me.dgEntradas.Name = "dgEntradas"
        Me.dgEntradas.RowHeadersVisible = False
        Me.dgEntradas.RowHeadersWidth = 43
        Me.dgEntradas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEntradas.RowTemplate.Height = 30
        Me.dgEntradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEntradas.Size = New System.Drawing.Size(188, 245)
        Me.dgEntradas.TabIndex = 3
        '
        'cAlmacenEntrada
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cAlmacenEntrada.DefaultCellStyle = DataGridViewCellStyle1
        Me.cAlmacenEntrada.HeaderText = "Almacén"
        Me.cAlmacenEntrada.Name = "cAlmacenEntrada"
        Me.cAlmacenEntrada.ReadOnly = True
        Me.cAlmacenEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cAlmacenEntrada.Width = 80
        '
        'cBloqueoEntrada
        '
        Me.cBloqueoEntrada.FalseValue = "false"
        Me.cBloqueoEntrada.HeaderText = "Bloqueo"
        Me.cBloqueoEntrada.Name = "cBloqueoEntrada"
        Me.cBloqueoEntrada.TrueValue = "true"
        Me.cBloqueoEntrada.Width = 80
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBajarSalidas)
        Me.GroupBox1.Controls.Add(Me.btnSubirSalidas)
        Me.GroupBox1.Controls.Add(Me.dgSalidas)
        Me.GroupBox1.Location = New System.Drawing.Point(267, 59)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 277)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Salidas de Almacén"
        '
        'btnBajarSalidas
        '
        Me.btnBajarSalidas.Image = CType(resources.GetObject("btnBajarSalidas.Image"), System.Drawing.Image)
        Me.btnBajarSalidas.Location = New System.Drawing.Point(201, 61)
        Me.btnBajarSalidas.Name = "btnBajarSalidas"
        Me.btnBajarSalidas.Size = New System.Drawing.Size(35, 35)
        Me.btnBajarSalidas.TabIndex = 8
        Me.btnBajarSalidas.UseVisualStyleBackColor = True
        '
        'btnSubirSalidas
        '
        Me.btnSubirSalidas.Image = CType(resources.GetObject("btnSubirSalidas.Image"), System.Drawing.Image)
        Me.btnSubirSalidas.Location = New System.Drawing.Point(201, 20)
        Me.btnSubirSalidas.Name = "btnSubirSalidas"
        Me.btnSubirSalidas.Size = New System.Drawing.Size(35, 35)
        Me.btnSubirSalidas.TabIndex = 7
        Me.btnSubirSalidas.UseVisualStyleBackColor = True
        '
        'dgSalidas
        '
        Me.dgSalidas.AllowUserToAddRows = False
        Me.dgSalidas.AllowUserToDeleteRows = False
        Me.dgSalidas.AllowUserToResizeRows = False
        Me.dgSalidas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgSalidas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAlmacenSalida, Me.cBloqueoSalida})
        Me.dgSalidas.Location = New System.Drawing.Point(7, 20)
        Me.dgSalidas.Name = "dgSalidas"
        Me.dgSalidas.RowHeadersVisible = False
        Me.dgSalidas.RowHeadersWidth = 43
        Me.dgSalidas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgSalidas.RowTemplate.Height = 30
        Me.dgSalidas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSalidas.Size = New System.Drawing.Size(188, 245)
        Me.dgSalidas.TabIndex = 6
        '
        'cAlmacenSalida
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cAlmacenSalida.DefaultCellStyle = DataGridViewCellStyle2
        Me.cAlmacenSalida.HeaderText = "Almacén"
        Me.cAlmacenSalida.Name = "cAlmacenSalida"
        Me.cAlmacenSalida.ReadOnly = True
        Me.cAlmacenSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cAlmacenSalida.Width = 80
        '
        'cBloqueoSalida
        '
        Me.cBloqueoSalida.FalseValue = "false"
        Me.cBloqueoSalida.HeaderText = "Bloqueo"
        Me.cBloqueoSalida.Name = "cBloqueoSalida"
        Me.cBloqueoSalida.TrueValue = "true"
        Me.cBloqueoSalida.Width = 80
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn2.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(1, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(534, 36)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "La prioridad por almacenes en entradas y salidas funciona si" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se activa dicha opción en la configuración de la aplicación"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgPrioridadBloqueoAlmacenesEntradasSalidas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(538, 389)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgPrioridadBloqueoAlmacenesEntradasSalidas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prioridad y Bloqueo Almacenes "
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgEntradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgSalidas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgEntradas As System.Windows.Forms.DataGridView
    Friend WithEvents btnSubirEntradas As System.Windows.Forms.Button
    Friend WithEvents btnBajarEntradas As System.Windows.Forms.Button
    Friend WithEvents btnBajarSalidas As System.Windows.Forms.Button
    Friend WithEvents btnSubirSalidas As System.Windows.Forms.Button
    Friend WithEvents dgSalidas As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cAlmacenEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueoEntrada As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cAlmacenSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueoSalida As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
