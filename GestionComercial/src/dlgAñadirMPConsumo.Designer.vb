<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirMPConsumo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirMPConsumo))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbNombreMateriaPrima = New System.Windows.Forms.Label()
        Me.txtReferenciaMateriaPrima = New System.Windows.Forms.TextBox()
        Me.txtLote = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.opConsumoAutomatico = New System.Windows.Forms.RadioButton()
        Me.opConsumoManual = New System.Windows.Forms.RadioButton()
        Me.lbMedida = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbColor = New System.Windows.Forms.ComboBox()
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.btnPesarBascula = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPesarBascula)
        Me.GroupBox1.Controls.Add(Me.lbNombreMateriaPrima)
        Me.GroupBox1.Controls.Add(Me.txtReferenciaMateriaPrima)
        Me.GroupBox1.Controls.Add(Me.txtLote)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.opConsumoAutomatico)
        Me.GroupBox1.Controls.Add(Me.opConsumoManual)
        Me.GroupBox1.Controls.Add(Me.lbMedida)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCantidad)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cbColor)
        Me.GroupBox1.Location = New System.Drawing.Point(10, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(921, 247)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbNombreMateriaPrima
        '
        Me.lbNombreMateriaPrima.BackColor = System.Drawing.Color.LightYellow
        Me.lbNombreMateriaPrima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreMateriaPrima.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNombreMateriaPrima.Location = New System.Drawing.Point(404, 26)
        Me.lbNombreMateriaPrima.Margin = New System.Windows.Forms.Padding(2)
        Me.lbNombreMateriaPrima.Name = "lbNombreMateriaPrima"
        Me.lbNombreMateriaPrima.Size = New System.Drawing.Size(499, 36)
        Me.lbNombreMateriaPrima.TabIndex = 333
        Me.lbNombreMateriaPrima.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReferenciaMateriaPrima
        '
        Me.txtReferenciaMateriaPrima.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferenciaMateriaPrima.Location = New System.Drawing.Point(179, 26)
        Me.txtReferenciaMateriaPrima.Name = "txtReferenciaMateriaPrima"
        Me.txtReferenciaMateriaPrima.Size = New System.Drawing.Size(220, 36)
        Me.txtReferenciaMateriaPrima.TabIndex = 332
        '
        'txtLote
        '
        Me.txtLote.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLote.Location = New System.Drawing.Point(495, 187)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Size = New System.Drawing.Size(269, 43)
        Me.txtLote.TabIndex = 331
        Me.txtLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtLote.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(360, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 36)
        Me.Label4.TabIndex = 330
        Me.Label4.Text = "Lote:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'opConsumoAutomatico
        '
        Me.opConsumoAutomatico.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opConsumoAutomatico.Location = New System.Drawing.Point(54, 158)
        Me.opConsumoAutomatico.Name = "opConsumoAutomatico"
        Me.opConsumoAutomatico.Size = New System.Drawing.Size(255, 37)
        Me.opConsumoAutomatico.TabIndex = 329
        Me.opConsumoAutomatico.Text = "Consumo Automático"
        Me.opConsumoAutomatico.UseVisualStyleBackColor = True
        '
        'opConsumoManual
        '
        Me.opConsumoManual.Checked = True
        Me.opConsumoManual.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opConsumoManual.Location = New System.Drawing.Point(54, 115)
        Me.opConsumoManual.Name = "opConsumoManual"
        Me.opConsumoManual.Size = New System.Drawing.Size(255, 37)
        Me.opConsumoManual.TabIndex = 328
        Me.opConsumoManual.TabStop = True
        Me.opConsumoManual.Text = "Consumo Manual"
        Me.opConsumoManual.UseVisualStyleBackColor = True
        '
        'lbMedida
        '
        Me.lbMedida.BackColor = System.Drawing.Color.LightYellow
        Me.lbMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMedida.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMedida.Location = New System.Drawing.Point(633, 129)
        Me.lbMedida.Margin = New System.Windows.Forms.Padding(2)
        Me.lbMedida.Name = "lbMedida"
        Me.lbMedida.Size = New System.Drawing.Size(131, 43)
        Me.lbMedida.TabIndex = 327
        Me.lbMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 29)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "Materia Prima:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(360, 122)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 58)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "Cantidad Consumir:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCantidad
        '
        Me.txtCantidad.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidad.Location = New System.Drawing.Point(495, 129)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(131, 43)
        Me.txtCantidad.TabIndex = 3
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(101, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 29)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "Color:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbColor
        '
        Me.cbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbColor.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbColor.FormattingEnabled = True
        Me.cbColor.Location = New System.Drawing.Point(179, 72)
        Me.cbColor.Name = "cbColor"
        Me.cbColor.Size = New System.Drawing.Size(724, 37)
        Me.cbColor.TabIndex = 1
        '
        'tmrLectorCodigosBarras
        '
        Me.tmrLectorCodigosBarras.Interval = 200
        '
        'btnPesarBascula
        '
        Me.btnPesarBascula.Image = CType(resources.GetObject("btnPesarBascula.Image"), System.Drawing.Image)
        Me.btnPesarBascula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPesarBascula.Location = New System.Drawing.Point(769, 129)
        Me.btnPesarBascula.Name = "btnPesarBascula"
        Me.btnPesarBascula.Padding = New System.Windows.Forms.Padding(3)
        Me.btnPesarBascula.Size = New System.Drawing.Size(134, 72)
        Me.btnPesarBascula.TabIndex = 365
        Me.btnPesarBascula.Text = "Pesar con Báscula"
        Me.btnPesarBascula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPesarBascula.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPesarBascula.UseVisualStyleBackColor = True
        Me.btnPesarBascula.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(781, 251)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(131, 55)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(643, 251)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(131, 55)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'dlgAñadirMPConsumo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(940, 318)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgAñadirMPConsumo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Añadir Materia Prima"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbColor As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents lbMedida As System.Windows.Forms.Label
    Friend WithEvents opConsumoAutomatico As System.Windows.Forms.RadioButton
    Friend WithEvents opConsumoManual As System.Windows.Forms.RadioButton
    Friend WithEvents txtLote As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents lbNombreMateriaPrima As System.Windows.Forms.Label
    Friend WithEvents txtReferenciaMateriaPrima As System.Windows.Forms.TextBox
    Friend WithEvents btnPesarBascula As System.Windows.Forms.Button
End Class
