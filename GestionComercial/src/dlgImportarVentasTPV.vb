<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing in this class sets this field, so it keeps the Boolean default of False unless a
    ''' caller assigns it.
    ''' </summary>
    Public ok As Boolean
    Public cadenaConexion As String

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it stays Nothing here. The check keeps
        ' Dispose from throwing in that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run whether disposing is True or False, so the form and its controls
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImportarVentasTPV))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSerie = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbSerieFacturas = New System.Windows.Forms.ComboBox
        Me.btnExportar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.lblProgreso = New System.Windows.Forms.Label
        Me.barra = New System.Windows.Forms.ProgressBar
        Me.dtFecha = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnBuscarBD = New System.Windows.Forms.Button
        Me.btnBuscarServidor = New System.Windows.Forms.Button
        Me.txtBaseDatos = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtContraseña = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtServidor = New System.Windows.Forms.TextBox
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbTipoIVA = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cbTipoVentas = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnConfigImp = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbUbicacion = New System.Windows.Forms.Label
        Me.lbClienteContado = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbClienteTarjeta = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Serie Tickets :"
        '
        'cmbSerie
        '
        Me.cmbSerie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSerie.FormattingEnabled = True
        Me.cmbSerie.Items.AddRange(New Object() {"T", "D"})
        Me.cmbSerie.Location = New System.Drawing.Point(98, 12)
        Me.cmbSerie.Name = "cmbSerie"
        Me.cmbSerie.Size = New System.Drawing.Size(39, 21)
        Me.cmbSerie.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(392, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Serie Albaranes :"
        '
        'cbSerieFacturas
        '
        Me.cbSerieFacturas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSerieFacturas.FormattingEnabled = True
        Me.cbSerieFacturas.Location = New System.Drawing.Point(485, 12)
        Me.cbSerieFacturas.Name = "cbSerieFacturas"
        Me.cbSerieFacturas.Size = New System.Drawing.Size(39, 21)
        Me.cbSerieFacturas.TabIndex = 10
        '
        'btnExportar
        '
        Me.btnExportar.Image = CType(resources.GetObject("btnExportar.Image"), System.Drawing.Image)
        Me.btnExportar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExportar.Location = New System.Drawing.Point(407, 402)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(117, 24)
        Me.btnExportar.TabIndex = 12
        Me.btnExportar.Text = "Importar Ventas"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(288, 402)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(113, 24)
        Me.btnCancelar.TabIndex = 13
        Me.btnCancelar.Text = "Cerrar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'lblProgreso
        '
        Me.lblProgreso.AutoSize = True
        Me.lblProgreso.Location = New System.Drawing.Point(8, 217)
        Me.lblProgreso.Name = "lblProgreso"
        Me.lblProgreso.Size = New System.Drawing.Size(217, 13)
        Me.lblProgreso.TabIndex = 15
        Me.lblProgreso.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(11, 233)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(513, 23)
        Me.barra.TabIndex = 14
        '
        'dtFecha
        '
        Me.dtFecha.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(98, 39)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(95, 21)
        Me.dtFecha.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Fecha Tickets :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBuscarBD)
        Me.GroupBox1.Controls.Add(Me.btnBuscarServidor)
        Me.GroupBox1.Controls.Add(Me.txtBaseDatos)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtServidor)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 262)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(513, 134)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos para la configuración del servidor"
        '
        'btnBuscarBD
        '
        Me.btnBuscarBD.Image = CType(resources.GetObject("btnBuscarBD.Image"), System.Drawing.Image)
        Me.btnBuscarBD.Location = New System.Drawing.Point(446, 49)
        Me.btnBuscarBD.Name = "btnBuscarBD"
        Me.btnBuscarBD.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarBD.TabIndex = 26
        '
        'btnBuscarServidor
        '
        Me.btnBuscarServidor.Image = CType(resources.GetObject("btnBuscarServidor.Image"), System.Drawing.Image)
        Me.btnBuscarServidor.Location = New System.Drawing.Point(446, 22)
        Me.btnBuscarServidor.Name = "btnBuscarServidor"
        Me.btnBuscarServidor.Size = New System.Drawing.Size(30, 21)
        Me.btnBuscarServidor.TabIndex = 25
        '
        'txtBaseDatos
        '
        Me.txtBaseDatos.Location = New System.Drawing.Point(152, 49)
        Me.txtBaseDatos.MaxLength = 30
        Me.txtBaseDatos.Name = "txtBaseDatos"
        Me.txtBaseDatos.Size = New System.Drawing.Size(291, 20)
        Me.txtBaseDatos.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(53, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Base de Datos:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(152, 102)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseña.Size = New System.Drawing.Size(291, 20)
        Me.txtContraseña.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(71, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 15)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Contraseña:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtServidor
        '
        Me.txtServidor.Location = New System.Drawing.Point(152, 22)
        Me.txtServidor.MaxLength = 30
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(291, 20)
        Me.txtServidor.TabIndex = 0
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(152, 76)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(291, 20)
        Me.txtUsuario.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(53, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Servidor SQL:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(80, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 15)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Usuario:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoIVA
        '
        Me.cbTipoIVA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoIVA.Location = New System.Drawing.Point(359, 40)
        Me.cbTipoIVA.Name = "cbTipoIVA"
        Me.cbTipoIVA.Size = New System.Drawing.Size(165, 21)
        Me.cbTipoIVA.TabIndex = 158
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(318, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 15)
        Me.Label17.TabIndex = 159
        Me.Label17.Text = "IVA:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoVentas
        '
        Me.cbTipoVentas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoVentas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoVentas.Items.AddRange(New Object() {"Todas", "Efectivo", "Tarjeta"})
        Me.cbTipoVentas.Location = New System.Drawing.Point(359, 67)
        Me.cbTipoVentas.Name = "cbTipoVentas"
        Me.cbTipoVentas.Size = New System.Drawing.Size(165, 21)
        Me.cbTipoVentas.TabIndex = 213
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(151, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(202, 15)
        Me.Label9.TabIndex = 214
        Me.Label9.Text = "Importar Ventas Cobradas en :"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConfigImp
        '
        Me.btnConfigImp.Image = CType(resources.GetObject("btnConfigImp.Image"), System.Drawing.Image)
        Me.btnConfigImp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigImp.Location = New System.Drawing.Point(359, 94)
        Me.btnConfigImp.Name = "btnConfigImp"
        Me.btnConfigImp.Size = New System.Drawing.Size(165, 24)
        Me.btnConfigImp.TabIndex = 215
        Me.btnConfigImp.Text = "Configurar Importación"
        Me.btnConfigImp.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 33)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "Se restará stock de:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbUbicacion
        '
        Me.lbUbicacion.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbUbicacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUbicacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUbicacion.Location = New System.Drawing.Point(100, 94)
        Me.lbUbicacion.Name = "lbUbicacion"
        Me.lbUbicacion.Size = New System.Drawing.Size(253, 24)
        Me.lbUbicacion.TabIndex = 217
        Me.lbUbicacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbClienteContado
        '
        Me.lbClienteContado.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbClienteContado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbClienteContado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClienteContado.Location = New System.Drawing.Point(117, 134)
        Me.lbClienteContado.Name = "lbClienteContado"
        Me.lbClienteContado.Size = New System.Drawing.Size(370, 24)
        Me.lbClienteContado.TabIndex = 218
        Me.lbClienteContado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(494, 134)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 24)
        Me.Button1.TabIndex = 219
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 130)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 33)
        Me.Label11.TabIndex = 220
        Me.Label11.Text = "Cliente para ventas contado :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 33)
        Me.Label10.TabIndex = 223
        Me.Label10.Text = "Cliente para ventas tarjeta :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(494, 171)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 24)
        Me.Button2.TabIndex = 222
        '
        'lbClienteTarjeta
        '
        Me.lbClienteTarjeta.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbClienteTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbClienteTarjeta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClienteTarjeta.Location = New System.Drawing.Point(117, 171)
        Me.lbClienteTarjeta.Name = "lbClienteTarjeta"
        Me.lbClienteTarjeta.Size = New System.Drawing.Size(370, 24)
        Me.lbClienteTarjeta.TabIndex = 221
        Me.lbClienteTarjeta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dlgImportarVentasTPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 438)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.lbClienteTarjeta)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbClienteContado)
        Me.Controls.Add(Me.lbUbicacion)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnConfigImp)
        Me.Controls.Add(Me.cbTipoVentas)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbTipoIVA)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.lblProgreso)
        Me.Controls.Add(Me.barra)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbSerieFacturas)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbSerie)
        Me.KeyPreview = True
        Me.Name = "dlgImportarVentasTPV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Importar Ventas TPV"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Any Handles clause on these controls needs the field to stay WithEvents under the same name.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The style is DropDownList, so only "T" or "D" can be chosen, and SelectedIndex stays -1
    ''' until one is picked.
    ''' </summary>
    Friend WithEvents cmbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' InitializeComponent adds no items here, so the list is empty until items are added at run
    ''' time.
    ''' </summary>
    Friend WithEvents cbSerieFacturas As System.Windows.Forms.ComboBox
    Friend WithEvents btnExportar As System.Windows.Forms.Button
    ''' <summary>
    ''' ControlBox is False, so the title bar has no close box, and this button is the on-screen way
    ''' to close the dialog.
    ''' </summary>
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    ''' <summary>
    ''' AutoSize is True, so the label's width follows whatever text is later assigned.
    ''' </summary>
    Friend WithEvents lblProgreso As System.Windows.Forms.Label
    ''' <summary>
    ''' Minimum, Maximum and Value are left at the ProgressBar defaults of 0, 100 and 0.
    ''' </summary>
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' The Short format shows only the date, but Value is a DateTime that still carries a time of
    ''' day.
    ''' </summary>
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Child locations are relative to the group box, and TabIndex 0 to 3 moves focus from server
    ''' to database to user to password.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarBD As System.Windows.Forms.Button
    Friend WithEvents btnBuscarServidor As System.Windows.Forms.Button
    ''' <summary>
    ''' MaxLength limits only what the user types; text assigned in code is not cut to 30
    ''' characters.
    ''' </summary>
    Friend WithEvents txtBaseDatos As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' ChrW(42) masks the input as asterisks and MaxLength caps it at 20 characters. Masking only
    ''' changes the display; Text still holds the typed value.
    ''' </summary>
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' This list is a DropDownList with no items, so it needs filling before anything can be
    ''' selected.
    ''' </summary>
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The item order Todas, Efectivo, Tarjeta is set in InitializeComponent. Code that reads
    ''' SelectedIndex depends on that order.
    ''' </summary>
    Friend WithEvents cbTipoVentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnConfigImp As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' This label is only a bordered LightSteelBlue display box, and no text is set here.
    ''' </summary>
    Friend WithEvents lbUbicacion As System.Windows.Forms.Label
    Friend WithEvents lbClienteContado As System.Windows.Forms.Label
    ''' <summary>
    ''' The button has an image but no Text, and it sits at the same height as lbClienteContado (y
    ''' 134).
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbClienteTarjeta As System.Windows.Forms.Label

End Class
