<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgArticuloMover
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgArticuloMover))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.lbSaldo = New System.Windows.Forms.Label
        Me.txtStockAnt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtStock = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbColor = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbMedida = New System.Windows.Forms.Label
        Me.lbNLote = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbSaldo
        '
        Me.lbSaldo.Location = New System.Drawing.Point(-10, 173)
        Me.lbSaldo.Name = "lbSaldo"
        Me.lbSaldo.Size = New System.Drawing.Size(130, 17)
        Me.lbSaldo.TabIndex = 55
        Me.lbSaldo.Text = "Stock en la Ubicación:"
        Me.lbSaldo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStockAnt
        '
        Me.txtStockAnt.BackColor = System.Drawing.SystemColors.Menu
        Me.txtStockAnt.Location = New System.Drawing.Point(126, 170)
        Me.txtStockAnt.MaxLength = 13
        Me.txtStockAnt.Name = "txtStockAnt"
        Me.txtStockAnt.ReadOnly = True
        Me.txtStockAnt.Size = New System.Drawing.Size(91, 20)
        Me.txtStockAnt.TabIndex = 46
        Me.txtStockAnt.Text = "0"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(25, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(98, 17)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Stock A Mover :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStock
        '
        Me.txtStock.Location = New System.Drawing.Point(126, 194)
        Me.txtStock.MaxLength = 13
        Me.txtStock.Name = "txtStock"
        Me.txtStock.Size = New System.Drawing.Size(91, 20)
        Me.txtStock.TabIndex = 45
        Me.txtStock.Text = "0"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(105, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 15)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Color"
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbColor.Location = New System.Drawing.Point(105, 104)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(112, 24)
        Me.lbColor.TabIndex = 58
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 15)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Talla"
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbTalla.Location = New System.Drawing.Point(11, 104)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(88, 24)
        Me.lbTalla.TabIndex = 60
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(120, 220)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(101, 34)
        Me.btnAceptar.TabIndex = 44
        Me.btnAceptar.Text = "Aceptar [E]"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(12, 220)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 34)
        Me.btnCancelar.TabIndex = 43
        Me.btnCancelar.Text = "Cancelar [S]"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 15)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Artículo"
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbArticulo.Location = New System.Drawing.Point(11, 62)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(206, 24)
        Me.lbArticulo.TabIndex = 62
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Referencia"
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.SystemColors.Info
        Me.lbReferencia.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbReferencia.Location = New System.Drawing.Point(11, 18)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(109, 24)
        Me.lbReferencia.TabIndex = 3
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(126, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Medida"
        '
        'lbMedida
        '
        Me.lbMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbMedida.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbMedida.Location = New System.Drawing.Point(126, 18)
        Me.lbMedida.Name = "lbMedida"
        Me.lbMedida.Size = New System.Drawing.Size(91, 24)
        Me.lbMedida.TabIndex = 1
        Me.lbMedida.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbNLote
        '
        Me.lbNLote.BackColor = System.Drawing.SystemColors.Info
        Me.lbNLote.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbNLote.Location = New System.Drawing.Point(105, 136)
        Me.lbNLote.Name = "lbNLote"
        Me.lbNLote.Size = New System.Drawing.Size(112, 24)
        Me.lbNLote.TabIndex = 63
        Me.lbNLote.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 15)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Nº Lote:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgArticuloMover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbNLote)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbMedida)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbReferencia)
        Me.Controls.Add(Me.lbSaldo)
        Me.Controls.Add(Me.txtStockAnt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtStock)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbColor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbTalla)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbArticulo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "dlgArticuloMover"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Artículo a Mover"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSaldo As System.Windows.Forms.Label
    Friend WithEvents txtStockAnt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtStock As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbMedida As System.Windows.Forms.Label
    Friend WithEvents lbNLote As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
