<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgUbicacionesVacias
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgUbicacionesVacias))
        Me.dgUbicaciones = New System.Windows.Forms.DataGridView()
        Me.cAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPasillo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cHilera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgUbicaciones
        '
        Me.dgUbicaciones.AllowUserToAddRows = False
        Me.dgUbicaciones.AllowUserToDeleteRows = False
        Me.dgUbicaciones.AllowUserToResizeRows = False
        Me.dgUbicaciones.BackgroundColor = System.Drawing.Color.White
        Me.dgUbicaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUbicaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura})
        Me.dgUbicaciones.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgUbicaciones.Location = New System.Drawing.Point(11, 55)
        Me.dgUbicaciones.Name = "dgUbicaciones"
        Me.dgUbicaciones.ReadOnly = True
        Me.dgUbicaciones.RowHeadersVisible = False
        Me.dgUbicaciones.RowTemplate.Height = 40
        Me.dgUbicaciones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgUbicaciones.Size = New System.Drawing.Size(771, 336)
        Me.dgUbicaciones.TabIndex = 6
        '
        'cAlmacen
        '
        Me.cAlmacen.FillWeight = 60.0!
        Me.cAlmacen.HeaderText = "Almacén"
        Me.cAlmacen.Name = "cAlmacen"
        Me.cAlmacen.ReadOnly = True
        Me.cAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cAlmacen.Width = 420
        '
        'cPasillo
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPasillo.DefaultCellStyle = DataGridViewCellStyle1
        Me.cPasillo.FillWeight = 60.0!
        Me.cPasillo.HeaderText = "Pasillo"
        Me.cPasillo.Name = "cPasillo"
        Me.cPasillo.ReadOnly = True
        Me.cPasillo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cPasillo.Width = 95
        '
        'cHilera
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cHilera.DefaultCellStyle = DataGridViewCellStyle2
        Me.cHilera.FillWeight = 60.0!
        Me.cHilera.HeaderText = "Hilera"
        Me.cHilera.Name = "cHilera"
        Me.cHilera.ReadOnly = True
        Me.cHilera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cHilera.Width = 95
        '
        'cAltura
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAltura.DefaultCellStyle = DataGridViewCellStyle3
        Me.cAltura.FillWeight = 60.0!
        Me.cAltura.HeaderText = "Altura"
        Me.cAltura.Name = "cAltura"
        Me.cAltura.ReadOnly = True
        Me.cAltura.Width = 95
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(490, 398)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(140, 70)
        Me.btnAceptar.TabIndex = 8
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(642, 398)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(140, 70)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Almacen:"
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenes.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAlmacenes.FormattingEnabled = True
        Me.cmbAlmacenes.Location = New System.Drawing.Point(134, 13)
        Me.cmbAlmacenes.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(523, 33)
        Me.cmbAlmacenes.TabIndex = 9
        '
        'dlgUbicacionesVacias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 477)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbAlmacenes)
        Me.Controls.Add(Me.dgUbicaciones)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgUbicacionesVacias"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ubicaciones Vacias del Almacén"
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgUbicaciones As System.Windows.Forms.DataGridView
    Friend WithEvents cAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPasillo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHilera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAlmacenes As System.Windows.Forms.ComboBox
End Class
