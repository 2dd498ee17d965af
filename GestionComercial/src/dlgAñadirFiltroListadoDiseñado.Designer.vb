<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirFiltroListadoDiseñado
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAñadirFiltroListadoDiseñado))
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbNotaCodigoSQL = New System.Windows.Forms.Label
        Me.txtVariableSQL = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.PanelTipoBuscador = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbTipoBuscador = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbTipoFiltro = New System.Windows.Forms.ComboBox
        Me.txtCodigoSQL = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtValorFiltroInactivo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.PanelTipoBuscador.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(256, 293)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(85, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(371, 293)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(85, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "Nombre:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtValorFiltroInactivo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbNotaCodigoSQL)
        Me.GroupBox1.Controls.Add(Me.txtVariableSQL)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PanelTipoBuscador)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbTipoFiltro)
        Me.GroupBox1.Controls.Add(Me.txtCodigoSQL)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(691, 284)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(129, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(552, 13)
        Me.Label7.TabIndex = 198
        Me.Label7.Text = "Nota: variable en la consulta SQL del listado que será reemplazada por el código " & _
            "SQL del filtro."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNotaCodigoSQL
        '
        Me.lbNotaCodigoSQL.Location = New System.Drawing.Point(129, 123)
        Me.lbNotaCodigoSQL.Name = "lbNotaCodigoSQL"
        Me.lbNotaCodigoSQL.Size = New System.Drawing.Size(556, 30)
        Me.lbNotaCodigoSQL.TabIndex = 197
        Me.lbNotaCodigoSQL.Text = "Nota: el valor a filtrar debe ser especificado con la cadena @valor (ejemplo: Cam" & _
            "po='@valor')"
        '
        'txtVariableSQL
        '
        Me.txtVariableSQL.Location = New System.Drawing.Point(132, 156)
        Me.txtVariableSQL.MaxLength = 50
        Me.txtVariableSQL.Name = "txtVariableSQL"
        Me.txtVariableSQL.Size = New System.Drawing.Size(252, 21)
        Me.txtVariableSQL.TabIndex = 195
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 196
        Me.Label4.Text = "Variable SQL Filtro:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelTipoBuscador
        '
        Me.PanelTipoBuscador.Controls.Add(Me.Label2)
        Me.PanelTipoBuscador.Controls.Add(Me.cbTipoBuscador)
        Me.PanelTipoBuscador.Location = New System.Drawing.Point(25, 66)
        Me.PanelTipoBuscador.Name = "PanelTipoBuscador"
        Me.PanelTipoBuscador.Size = New System.Drawing.Size(619, 27)
        Me.PanelTipoBuscador.TabIndex = 194
        Me.PanelTipoBuscador.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 195
        Me.Label2.Text = "Tipo Buscador:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoBuscador
        '
        Me.cbTipoBuscador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoBuscador.FormattingEnabled = True
        Me.cbTipoBuscador.Location = New System.Drawing.Point(107, 6)
        Me.cbTipoBuscador.Name = "cbTipoBuscador"
        Me.cbTipoBuscador.Size = New System.Drawing.Size(252, 21)
        Me.cbTipoBuscador.TabIndex = 194
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Tipo Filtro:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoFiltro
        '
        Me.cbTipoFiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoFiltro.FormattingEnabled = True
        Me.cbTipoFiltro.Location = New System.Drawing.Point(132, 45)
        Me.cbTipoFiltro.Name = "cbTipoFiltro"
        Me.cbTipoFiltro.Size = New System.Drawing.Size(252, 21)
        Me.cbTipoFiltro.TabIndex = 192
        '
        'txtCodigoSQL
        '
        Me.txtCodigoSQL.Location = New System.Drawing.Point(132, 99)
        Me.txtCodigoSQL.MaxLength = 500
        Me.txtCodigoSQL.Name = "txtCodigoSQL"
        Me.txtCodigoSQL.Size = New System.Drawing.Size(512, 21)
        Me.txtCodigoSQL.TabIndex = 4
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(132, 18)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(512, 21)
        Me.txtNombre.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(47, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 191
        Me.Label5.Text = "Codigo SQL:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtValorFiltroInactivo
        '
        Me.txtValorFiltroInactivo.Location = New System.Drawing.Point(132, 212)
        Me.txtValorFiltroInactivo.MaxLength = 500
        Me.txtValorFiltroInactivo.Name = "txtValorFiltroInactivo"
        Me.txtValorFiltroInactivo.Size = New System.Drawing.Size(512, 21)
        Me.txtValorFiltroInactivo.TabIndex = 199
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 215)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 13)
        Me.Label6.TabIndex = 200
        Me.Label6.Text = "Valor Filtro Inactivo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(129, 236)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(525, 26)
        Me.Label8.TabIndex = 201
        Me.Label8.Text = "Nota: valor del filtro cuando está inactivo (ejemplo: si la variable esta en oper" & _
            "aciones de  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "         tipo AND pondremos 1=1 si son tipo OR 1=0)"
        '
        'dlgAñadirFiltroListadoDiseñado
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(712, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "dlgAñadirFiltroListadoDiseñado"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Datos del Filtro"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelTipoBuscador.ResumeLayout(False)
        Me.PanelTipoBuscador.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTipoFiltro As System.Windows.Forms.ComboBox
    Friend WithEvents PanelTipoBuscador As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTipoBuscador As System.Windows.Forms.ComboBox
    Friend WithEvents txtVariableSQL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbNotaCodigoSQL As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtValorFiltroInactivo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoSQL As System.Windows.Forms.TextBox
End Class
