<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgArticuloInventario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgArticuloInventario))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.lbSaldo = New System.Windows.Forms.Label
        Me.txtStockAnt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtStock = New System.Windows.Forms.TextBox
        Me.lbColor = New System.Windows.Forms.Label
        Me.lbTalla = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbReferencia = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbMedida = New System.Windows.Forms.Label
        Me.chConfirmacion = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtNLote = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lbSaldo
        '
        Me.lbSaldo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSaldo.Location = New System.Drawing.Point(13, 150)
        Me.lbSaldo.Name = "lbSaldo"
        Me.lbSaldo.Size = New System.Drawing.Size(112, 17)
        Me.lbSaldo.TabIndex = 55
        Me.lbSaldo.Text = "Stock Actual:"
        Me.lbSaldo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStockAnt
        '
        Me.txtStockAnt.BackColor = System.Drawing.SystemColors.Menu
        Me.txtStockAnt.Location = New System.Drawing.Point(128, 148)
        Me.txtStockAnt.MaxLength = 13
        Me.txtStockAnt.Name = "txtStockAnt"
        Me.txtStockAnt.ReadOnly = True
        Me.txtStockAnt.Size = New System.Drawing.Size(91, 20)
        Me.txtStockAnt.TabIndex = 0
        Me.txtStockAnt.Text = "0"
        Me.txtStockAnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 173)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 17)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Cantidad Recuento:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStock
        '
        Me.txtStock.Location = New System.Drawing.Point(128, 172)
        Me.txtStock.MaxLength = 13
        Me.txtStock.Name = "txtStock"
        Me.txtStock.Size = New System.Drawing.Size(91, 20)
        Me.txtStock.TabIndex = 1
        Me.txtStock.Text = "0"
        Me.txtStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbColor.Location = New System.Drawing.Point(107, 98)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(112, 20)
        Me.lbColor.TabIndex = 58
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbTalla.Location = New System.Drawing.Point(13, 98)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(88, 20)
        Me.lbTalla.TabIndex = 60
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(118, 215)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(101, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar [E]"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(13, 215)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(100, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar [S]"
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 15)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Artículo"
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbArticulo.Location = New System.Drawing.Point(13, 73)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(206, 20)
        Me.lbArticulo.TabIndex = 62
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(206, 24)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "[#] Buscar Articulo"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Referencia"
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.SystemColors.Info
        Me.lbReferencia.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbReferencia.Location = New System.Drawing.Point(13, 38)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(109, 20)
        Me.lbReferencia.TabIndex = 3
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(128, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Medida"
        '
        'lbMedida
        '
        Me.lbMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbMedida.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbMedida.Location = New System.Drawing.Point(128, 38)
        Me.lbMedida.Name = "lbMedida"
        Me.lbMedida.Size = New System.Drawing.Size(91, 20)
        Me.lbMedida.TabIndex = 1
        Me.lbMedida.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chConfirmacion
        '
        Me.chConfirmacion.AutoSize = True
        Me.chConfirmacion.Checked = True
        Me.chConfirmacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chConfirmacion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chConfirmacion.Location = New System.Drawing.Point(128, 198)
        Me.chConfirmacion.Name = "chConfirmacion"
        Me.chConfirmacion.Size = New System.Drawing.Size(73, 17)
        Me.chConfirmacion.TabIndex = 2
        Me.chConfirmacion.Text = "Confirmar"
        Me.chConfirmacion.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(75, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Nº Lote:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'txtNLote
        '
        Me.txtNLote.BackColor = System.Drawing.SystemColors.Menu
        Me.txtNLote.Location = New System.Drawing.Point(128, 124)
        Me.txtNLote.MaxLength = 20
        Me.txtNLote.Name = "txtNLote"
        Me.txtNLote.Size = New System.Drawing.Size(91, 20)
        Me.txtNLote.TabIndex = 64
        Me.txtNLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNLote.Visible = False
        '
        'dlgArticuloInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtNLote)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chConfirmacion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbMedida)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbReferencia)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbSaldo)
        Me.Controls.Add(Me.txtStockAnt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtStock)
        Me.Controls.Add(Me.lbColor)
        Me.Controls.Add(Me.lbTalla)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbArticulo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "dlgArticuloInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Artículo Inventario"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSaldo As System.Windows.Forms.Label
    Friend WithEvents txtStockAnt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtStock As System.Windows.Forms.TextBox
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbMedida As System.Windows.Forms.Label
    Friend WithEvents chConfirmacion As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNLote As System.Windows.Forms.TextBox
End Class
