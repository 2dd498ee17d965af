<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgTestLector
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
        Me.numCar = New System.Windows.Forms.NumericUpDown
        Me.chLong = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        CType(Me.numCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numCar
        '
        Me.numCar.Location = New System.Drawing.Point(54, 26)
        Me.numCar.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numCar.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCar.Name = "numCar"
        Me.numCar.Size = New System.Drawing.Size(41, 20)
        Me.numCar.TabIndex = 2
        Me.numCar.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chLong
        '
        Me.chLong.AutoSize = True
        Me.chLong.Location = New System.Drawing.Point(33, 28)
        Me.chLong.Name = "chLong"
        Me.chLong.Size = New System.Drawing.Size(15, 14)
        Me.chLong.TabIndex = 3
        Me.chLong.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(33, 89)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(177, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'dlgTestLector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(244, 284)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.chLong)
        Me.Controls.Add(Me.numCar)
        Me.KeyPreview = True
        Me.Name = "dlgTestLector"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Test Lector"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.numCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents numCar As System.Windows.Forms.NumericUpDown
    Friend WithEvents chLong As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
