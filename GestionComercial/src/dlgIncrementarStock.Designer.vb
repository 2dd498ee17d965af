<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgIncrementarStock
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgIncrementarStock))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.txtIncStock = New System.Windows.Forms.TextBox
        Me.txtStock = New System.Windows.Forms.TextBox
        Me.rbIncrementar = New System.Windows.Forms.RadioButton
        Me.rbCantidadFija = New System.Windows.Forms.RadioButton
        Me.txtIncStockMin = New System.Windows.Forms.TextBox
        Me.txtStockMin = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(392, 89)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 6
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(285, 89)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'txtIncStock
        '
        Me.txtIncStock.Location = New System.Drawing.Point(282, 29)
        Me.txtIncStock.Name = "txtIncStock"
        Me.txtIncStock.Size = New System.Drawing.Size(88, 21)
        Me.txtIncStock.TabIndex = 1
        Me.txtIncStock.Text = "0,00"
        Me.txtIncStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStock
        '
        Me.txtStock.Enabled = False
        Me.txtStock.Location = New System.Drawing.Point(282, 56)
        Me.txtStock.Name = "txtStock"
        Me.txtStock.Size = New System.Drawing.Size(88, 21)
        Me.txtStock.TabIndex = 4
        Me.txtStock.Text = "0,00"
        Me.txtStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rbIncrementar
        '
        Me.rbIncrementar.AutoSize = True
        Me.rbIncrementar.Checked = True
        Me.rbIncrementar.Location = New System.Drawing.Point(21, 30)
        Me.rbIncrementar.Name = "rbIncrementar"
        Me.rbIncrementar.Size = New System.Drawing.Size(251, 17)
        Me.rbIncrementar.TabIndex = 0
        Me.rbIncrementar.TabStop = True
        Me.rbIncrementar.Text = "Incrementar/decrementar una cantidad"
        Me.rbIncrementar.UseVisualStyleBackColor = True
        '
        'rbCantidadFija
        '
        Me.rbCantidadFija.AutoSize = True
        Me.rbCantidadFija.Location = New System.Drawing.Point(21, 56)
        Me.rbCantidadFija.Name = "rbCantidadFija"
        Me.rbCantidadFija.Size = New System.Drawing.Size(127, 17)
        Me.rbCantidadFija.TabIndex = 3
        Me.rbCantidadFija.Text = "Fijar una cantidad"
        Me.rbCantidadFija.UseVisualStyleBackColor = True
        '
        'txtIncStockMin
        '
        Me.txtIncStockMin.Location = New System.Drawing.Point(389, 30)
        Me.txtIncStockMin.Name = "txtIncStockMin"
        Me.txtIncStockMin.Size = New System.Drawing.Size(88, 21)
        Me.txtIncStockMin.TabIndex = 2
        Me.txtIncStockMin.Text = "0,00"
        Me.txtIncStockMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStockMin
        '
        Me.txtStockMin.Location = New System.Drawing.Point(389, 57)
        Me.txtStockMin.Name = "txtStockMin"
        Me.txtStockMin.Size = New System.Drawing.Size(88, 21)
        Me.txtStockMin.TabIndex = 5
        Me.txtStockMin.Text = "0,00"
        Me.txtStockMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(279, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Stock Actual"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(389, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Stock Minimo"
        '
        'dlgIncrementarStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(486, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtStockMin)
        Me.Controls.Add(Me.txtIncStockMin)
        Me.Controls.Add(Me.rbCantidadFija)
        Me.Controls.Add(Me.rbIncrementar)
        Me.Controls.Add(Me.txtStock)
        Me.Controls.Add(Me.txtIncStock)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgIncrementarStock"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Incrementar stock"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtIncStock As System.Windows.Forms.TextBox
    Friend WithEvents txtStock As System.Windows.Forms.TextBox
    Friend WithEvents rbIncrementar As System.Windows.Forms.RadioButton
    Friend WithEvents rbCantidadFija As System.Windows.Forms.RadioButton
    Friend WithEvents txtIncStockMin As System.Windows.Forms.TextBox
    Friend WithEvents txtStockMin As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
