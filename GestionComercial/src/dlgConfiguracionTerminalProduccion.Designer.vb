<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfiguracionTerminalProduccion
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfiguracionTerminalProduccion))
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNTerminal = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chPantallaCompleta = New System.Windows.Forms.CheckBox()
        Me.chApagarEquipo = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCambiar = New System.Windows.Forms.Button()
        Me.txtPassWord = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.rbSeleccionCantidadConsumirMP = New System.Windows.Forms.RadioButton()
        Me.rbConsumoTotalMP = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSegundosSalida = New System.Windows.Forms.TextBox()
        Me.chSalidaAutomaticaProceso = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSegundosBloqueo = New System.Windows.Forms.TextBox()
        Me.chBloqueoAutomaticoProceso = New System.Windows.Forms.CheckBox()
        Me.tpLector = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chActivarLector = New System.Windows.Forms.CheckBox()
        Me.gbLector = New System.Windows.Forms.GroupBox()
        Me.txtDatos = New System.Windows.Forms.TextBox()
        Me.txtVelocidad = New System.Windows.Forms.TextBox()
        Me.cbParada = New System.Windows.Forms.ComboBox()
        Me.cbParidad = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cbPuertoLector = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgEtiquetadoras = New System.Windows.Forms.DataGridView()
        Me.cEtiquetadora = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cTipoEtiqueta = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpLecturaMaquinas = New System.Windows.Forms.TabPage()
        Me.dgAcciones = New System.Windows.Forms.DataGridView()
        Me.cIPAccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPuertoAccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoAccion = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cIDEntradaSalida = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dgEntradasDispositivos = New System.Windows.Forms.DataGridView()
        Me.cIPEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPuertoEntrada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIDEntrada = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cTipoSeñalEntrada = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cMaquinaEntrada = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cReset = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.tpVisualizacionMaquinas = New System.Windows.Forms.TabPage()
        Me.dgVisualizacionMaquinas = New System.Windows.Forms.DataGridView()
        Me.cMaquinaVisualizar = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.chControlMaquinas = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tpProcesos = New System.Windows.Forms.TabPage()
        Me.chEspecificarProcesosVisualizar = New System.Windows.Forms.CheckBox()
        Me.dgVisualizacionProcesos = New System.Windows.Forms.DataGridView()
        Me.cProceso = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tpBascula = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbTipoBascula = New System.Windows.Forms.ComboBox()
        Me.ckActivarBascula = New System.Windows.Forms.CheckBox()
        Me.gbComunicacionSerieBascula = New System.Windows.Forms.GroupBox()
        Me.cbParadaBascula = New System.Windows.Forms.ComboBox()
        Me.cbParidadBascula = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDatosBascula = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtVelocidadBascula = New System.Windows.Forms.MaskedTextBox()
        Me.cbPuertosBascula = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.Impresoras = New System.Windows.Forms.PrintDialog()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tpLector.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbLector.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgEtiquetadoras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpLecturaMaquinas.SuspendLayout()
        CType(Me.dgAcciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEntradasDispositivos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpVisualizacionMaquinas.SuspendLayout()
        CType(Me.dgVisualizacionMaquinas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.tpProcesos.SuspendLayout()
        CType(Me.dgVisualizacionProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tpBascula.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbComunicacionSerieBascula.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(44, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 13)
        Me.Label10.TabIndex = 116
        Me.Label10.Text = "Identificación terminal:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNTerminal
        '
        Me.txtNTerminal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNTerminal.Location = New System.Drawing.Point(166, 43)
        Me.txtNTerminal.Name = "txtNTerminal"
        Me.txtNTerminal.Size = New System.Drawing.Size(38, 21)
        Me.txtNTerminal.TabIndex = 16
        Me.txtNTerminal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(3, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1000, 29)
        Me.Panel6.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 14)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "CONFIGURACIÓN GENERAL"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.chPantallaCompleta)
        Me.GroupBox4.Controls.Add(Me.chApagarEquipo)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(11, 73)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(273, 71)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Funcionamiento Programa"
        '
        'chPantallaCompleta
        '
        Me.chPantallaCompleta.AutoSize = True
        Me.chPantallaCompleta.BackColor = System.Drawing.Color.Transparent
        Me.chPantallaCompleta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPantallaCompleta.Location = New System.Drawing.Point(15, 47)
        Me.chPantallaCompleta.Name = "chPantallaCompleta"
        Me.chPantallaCompleta.Size = New System.Drawing.Size(159, 17)
        Me.chPantallaCompleta.TabIndex = 42
        Me.chPantallaCompleta.Text = "Iniciar en Pantalla Completa"
        Me.chPantallaCompleta.UseVisualStyleBackColor = False
        '
        'chApagarEquipo
        '
        Me.chApagarEquipo.AutoSize = True
        Me.chApagarEquipo.BackColor = System.Drawing.Color.Transparent
        Me.chApagarEquipo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chApagarEquipo.Location = New System.Drawing.Point(15, 24)
        Me.chApagarEquipo.Name = "chApagarEquipo"
        Me.chApagarEquipo.Size = New System.Drawing.Size(130, 17)
        Me.chApagarEquipo.TabIndex = 39
        Me.chApagarEquipo.Text = "Apagar Equipo al Salir"
        Me.chApagarEquipo.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btnCambiar)
        Me.GroupBox3.Controls.Add(Me.txtPassWord)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(290, 73)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(297, 71)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Password"
        '
        'btnCambiar
        '
        Me.btnCambiar.BackColor = System.Drawing.SystemColors.Control
        Me.btnCambiar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambiar.Location = New System.Drawing.Point(206, 33)
        Me.btnCambiar.Name = "btnCambiar"
        Me.btnCambiar.Size = New System.Drawing.Size(65, 21)
        Me.btnCambiar.TabIndex = 116
        Me.btnCambiar.TabStop = False
        Me.btnCambiar.Text = "Cambiar"
        Me.btnCambiar.UseVisualStyleBackColor = False
        '
        'txtPassWord
        '
        Me.txtPassWord.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassWord.Location = New System.Drawing.Point(91, 33)
        Me.txtPassWord.MaxLength = 10
        Me.txtPassWord.Name = "txtPassWord"
        Me.txtPassWord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassWord.Size = New System.Drawing.Size(109, 21)
        Me.txtPassWord.TabIndex = 0
        Me.txtPassWord.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(28, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 13)
        Me.Label33.TabIndex = 115
        Me.Label33.Text = "Password:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpGeneral)
        Me.TabControl2.Controls.Add(Me.tpLector)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.tpProcesos)
        Me.TabControl2.Controls.Add(Me.tpBascula)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1014, 412)
        Me.TabControl2.TabIndex = 13
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.Color.Transparent
        Me.tpGeneral.Controls.Add(Me.GroupBox6)
        Me.tpGeneral.Controls.Add(Me.GroupBox5)
        Me.tpGeneral.Controls.Add(Me.GroupBox2)
        Me.tpGeneral.Controls.Add(Me.txtNTerminal)
        Me.tpGeneral.Controls.Add(Me.Panel6)
        Me.tpGeneral.Controls.Add(Me.Label10)
        Me.tpGeneral.Controls.Add(Me.GroupBox3)
        Me.tpGeneral.Controls.Add(Me.GroupBox4)
        Me.tpGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpGeneral.Location = New System.Drawing.Point(4, 27)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(1006, 381)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "Config. General"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.rbSeleccionCantidadConsumirMP)
        Me.GroupBox6.Controls.Add(Me.rbConsumoTotalMP)
        Me.GroupBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(290, 150)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(297, 71)
        Me.GroupBox6.TabIndex = 120
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Consumo Materias Primas"
        '
        'rbSeleccionCantidadConsumirMP
        '
        Me.rbSeleccionCantidadConsumirMP.AutoSize = True
        Me.rbSeleccionCantidadConsumirMP.Checked = True
        Me.rbSeleccionCantidadConsumirMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSeleccionCantidadConsumirMP.Location = New System.Drawing.Point(15, 22)
        Me.rbSeleccionCantidadConsumirMP.Name = "rbSeleccionCantidadConsumirMP"
        Me.rbSeleccionCantidadConsumirMP.Size = New System.Drawing.Size(171, 17)
        Me.rbSeleccionCantidadConsumirMP.TabIndex = 1
        Me.rbSeleccionCantidadConsumirMP.TabStop = True
        Me.rbSeleccionCantidadConsumirMP.Text = "Selección Cantidad a Consumir"
        Me.rbSeleccionCantidadConsumirMP.UseVisualStyleBackColor = True
        '
        'rbConsumoTotalMP
        '
        Me.rbConsumoTotalMP.AutoSize = True
        Me.rbConsumoTotalMP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConsumoTotalMP.Location = New System.Drawing.Point(15, 45)
        Me.rbConsumoTotalMP.Name = "rbConsumoTotalMP"
        Me.rbConsumoTotalMP.Size = New System.Drawing.Size(96, 17)
        Me.rbConsumoTotalMP.TabIndex = 0
        Me.rbConsumoTotalMP.Text = "Consumo Total"
        Me.rbConsumoTotalMP.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.txtSegundosSalida)
        Me.GroupBox5.Controls.Add(Me.chSalidaAutomaticaProceso)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(11, 227)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 69)
        Me.GroupBox5.TabIndex = 119
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Salida a Pantalla Principal"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(33, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "Después de:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(170, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 118
        Me.Label8.Text = "segundos"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'txtSegundosSalida
        '
        Me.txtSegundosSalida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSegundosSalida.Location = New System.Drawing.Point(106, 41)
        Me.txtSegundosSalida.Name = "txtSegundosSalida"
        Me.txtSegundosSalida.Size = New System.Drawing.Size(58, 21)
        Me.txtSegundosSalida.TabIndex = 17
        Me.txtSegundosSalida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSegundosSalida.Visible = False
        '
        'chSalidaAutomaticaProceso
        '
        Me.chSalidaAutomaticaProceso.AutoSize = True
        Me.chSalidaAutomaticaProceso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSalidaAutomaticaProceso.Location = New System.Drawing.Point(15, 21)
        Me.chSalidaAutomaticaProceso.Name = "chSalidaAutomaticaProceso"
        Me.chSalidaAutomaticaProceso.Size = New System.Drawing.Size(203, 17)
        Me.chSalidaAutomaticaProceso.TabIndex = 0
        Me.chSalidaAutomaticaProceso.Text = "Salida Automática a Pantalla Principal"
        Me.chSalidaAutomaticaProceso.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtSegundosBloqueo)
        Me.GroupBox2.Controls.Add(Me.chBloqueoAutomaticoProceso)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(273, 69)
        Me.GroupBox2.TabIndex = 118
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bloqueo de Proceso"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(170, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "segundos"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(33, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 117
        Me.Label5.Text = "Después de:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'txtSegundosBloqueo
        '
        Me.txtSegundosBloqueo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSegundosBloqueo.Location = New System.Drawing.Point(106, 41)
        Me.txtSegundosBloqueo.Name = "txtSegundosBloqueo"
        Me.txtSegundosBloqueo.Size = New System.Drawing.Size(58, 21)
        Me.txtSegundosBloqueo.TabIndex = 17
        Me.txtSegundosBloqueo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSegundosBloqueo.Visible = False
        '
        'chBloqueoAutomaticoProceso
        '
        Me.chBloqueoAutomaticoProceso.AutoSize = True
        Me.chBloqueoAutomaticoProceso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chBloqueoAutomaticoProceso.Location = New System.Drawing.Point(15, 21)
        Me.chBloqueoAutomaticoProceso.Name = "chBloqueoAutomaticoProceso"
        Me.chBloqueoAutomaticoProceso.Size = New System.Drawing.Size(177, 17)
        Me.chBloqueoAutomaticoProceso.TabIndex = 0
        Me.chBloqueoAutomaticoProceso.Text = "Bloqueo Automático de Proceso"
        Me.chBloqueoAutomaticoProceso.UseVisualStyleBackColor = True
        '
        'tpLector
        '
        Me.tpLector.BackColor = System.Drawing.Color.Transparent
        Me.tpLector.Controls.Add(Me.Panel1)
        Me.tpLector.Controls.Add(Me.chActivarLector)
        Me.tpLector.Controls.Add(Me.gbLector)
        Me.tpLector.Location = New System.Drawing.Point(4, 27)
        Me.tpLector.Name = "tpLector"
        Me.tpLector.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLector.Size = New System.Drawing.Size(1006, 381)
        Me.tpLector.TabIndex = 1
        Me.tpLector.Text = "Lector Código Barras"
        Me.tpLector.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 29)
        Me.Panel1.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(18, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CONFIGURACIÓN GENERAL"
        '
        'chActivarLector
        '
        Me.chActivarLector.AutoSize = True
        Me.chActivarLector.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chActivarLector.Location = New System.Drawing.Point(11, 38)
        Me.chActivarLector.Name = "chActivarLector"
        Me.chActivarLector.Size = New System.Drawing.Size(168, 17)
        Me.chActivarLector.TabIndex = 4
        Me.chActivarLector.Text = "Activar Lector Códigos Barras"
        Me.chActivarLector.UseVisualStyleBackColor = True
        '
        'gbLector
        '
        Me.gbLector.Controls.Add(Me.txtDatos)
        Me.gbLector.Controls.Add(Me.txtVelocidad)
        Me.gbLector.Controls.Add(Me.cbParada)
        Me.gbLector.Controls.Add(Me.cbParidad)
        Me.gbLector.Controls.Add(Me.Label17)
        Me.gbLector.Controls.Add(Me.Label18)
        Me.gbLector.Controls.Add(Me.Label19)
        Me.gbLector.Controls.Add(Me.Label20)
        Me.gbLector.Controls.Add(Me.cbPuertoLector)
        Me.gbLector.Controls.Add(Me.Label22)
        Me.gbLector.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbLector.Location = New System.Drawing.Point(11, 56)
        Me.gbLector.Name = "gbLector"
        Me.gbLector.Size = New System.Drawing.Size(190, 145)
        Me.gbLector.TabIndex = 3
        Me.gbLector.TabStop = False
        Me.gbLector.Visible = False
        '
        'txtDatos
        '
        Me.txtDatos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatos.Location = New System.Drawing.Point(85, 63)
        Me.txtDatos.Name = "txtDatos"
        Me.txtDatos.Size = New System.Drawing.Size(34, 21)
        Me.txtDatos.TabIndex = 16
        '
        'txtVelocidad
        '
        Me.txtVelocidad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVelocidad.Location = New System.Drawing.Point(85, 38)
        Me.txtVelocidad.Name = "txtVelocidad"
        Me.txtVelocidad.Size = New System.Drawing.Size(76, 21)
        Me.txtVelocidad.TabIndex = 15
        '
        'cbParada
        '
        Me.cbParada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbParada.FormattingEnabled = True
        Me.cbParada.Items.AddRange(New Object() {"1", "1,5", "2"})
        Me.cbParada.Location = New System.Drawing.Point(85, 112)
        Me.cbParada.Name = "cbParada"
        Me.cbParada.Size = New System.Drawing.Size(76, 21)
        Me.cbParada.TabIndex = 5
        '
        'cbParidad
        '
        Me.cbParidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParidad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbParidad.FormattingEnabled = True
        Me.cbParidad.Items.AddRange(New Object() {"Par", "Impar", "Marca", "Espacio", "Ninguno"})
        Me.cbParidad.Location = New System.Drawing.Point(85, 88)
        Me.cbParidad.Name = "cbParidad"
        Me.cbParidad.Size = New System.Drawing.Size(76, 21)
        Me.cbParidad.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 18)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Parada:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(9, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 21)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Paridad:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 62)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 21)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Datos:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 21)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Velocidad:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPuertoLector
        '
        Me.cbPuertoLector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPuertoLector.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPuertoLector.FormattingEnabled = True
        Me.cbPuertoLector.Location = New System.Drawing.Point(85, 15)
        Me.cbPuertoLector.Name = "cbPuertoLector"
        Me.cbPuertoLector.Size = New System.Drawing.Size(76, 21)
        Me.cbPuertoLector.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(32, 17)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 16)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Puerto:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.Controls.Add(Me.dgEtiquetadoras)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1006, 381)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Impresoras"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgEtiquetadoras
        '
        Me.dgEtiquetadoras.BackgroundColor = System.Drawing.Color.White
        Me.dgEtiquetadoras.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEtiquetadoras.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cEtiquetadora, Me.cTipoEtiqueta})
        Me.dgEtiquetadoras.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgEtiquetadoras.Location = New System.Drawing.Point(3, 38)
        Me.dgEtiquetadoras.Name = "dgEtiquetadoras"
        Me.dgEtiquetadoras.Size = New System.Drawing.Size(1000, 340)
        Me.dgEtiquetadoras.TabIndex = 22
        '
        'cEtiquetadora
        '
        Me.cEtiquetadora.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cEtiquetadora.HeaderText = "Etiquetadora"
        Me.cEtiquetadora.Name = "cEtiquetadora"
        '
        'cTipoEtiqueta
        '
        Me.cTipoEtiqueta.HeaderText = "Tipo Impresora"
        Me.cTipoEtiqueta.Items.AddRange(New Object() {"Unidades", "Envasado1", "Envasado2", "Envasado3", "General"})
        Me.cTipoEtiqueta.Name = "cTipoEtiqueta"
        Me.cTipoEtiqueta.Width = 150
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 29)
        Me.Panel2.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(18, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "CONFIGURACIÓN ETIQUETADORAS"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControl1)
        Me.TabPage3.Controls.Add(Me.chControlMaquinas)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1006, 381)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Control Máquinas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpLecturaMaquinas)
        Me.TabControl1.Controls.Add(Me.tpVisualizacionMaquinas)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TabControl1.Location = New System.Drawing.Point(3, 61)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 317)
        Me.TabControl1.TabIndex = 23
        Me.TabControl1.Visible = False
        '
        'tpLecturaMaquinas
        '
        Me.tpLecturaMaquinas.Controls.Add(Me.dgAcciones)
        Me.tpLecturaMaquinas.Controls.Add(Me.Label3)
        Me.tpLecturaMaquinas.Controls.Add(Me.Panel4)
        Me.tpLecturaMaquinas.Controls.Add(Me.dgEntradasDispositivos)
        Me.tpLecturaMaquinas.Location = New System.Drawing.Point(4, 22)
        Me.tpLecturaMaquinas.Name = "tpLecturaMaquinas"
        Me.tpLecturaMaquinas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLecturaMaquinas.Size = New System.Drawing.Size(992, 291)
        Me.tpLecturaMaquinas.TabIndex = 0
        Me.tpLecturaMaquinas.Text = "Lectura Máquinas"
        Me.tpLecturaMaquinas.UseVisualStyleBackColor = True
        '
        'dgAcciones
        '
        Me.dgAcciones.BackgroundColor = System.Drawing.Color.White
        Me.dgAcciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAcciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIPAccion, Me.cPuertoAccion, Me.cTipoAccion, Me.cIDEntradaSalida})
        Me.dgAcciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAcciones.Location = New System.Drawing.Point(616, 29)
        Me.dgAcciones.Name = "dgAcciones"
        Me.dgAcciones.Size = New System.Drawing.Size(373, 259)
        Me.dgAcciones.TabIndex = 25
        '
        'cIPAccion
        '
        Me.cIPAccion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cIPAccion.HeaderText = "IP"
        Me.cIPAccion.Name = "cIPAccion"
        '
        'cPuertoAccion
        '
        Me.cPuertoAccion.HeaderText = "Puerto"
        Me.cPuertoAccion.Name = "cPuertoAccion"
        Me.cPuertoAccion.Width = 50
        '
        'cTipoAccion
        '
        Me.cTipoAccion.HeaderText = "Tipo Acción"
        Me.cTipoAccion.Name = "cTipoAccion"
        Me.cTipoAccion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoAccion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cIDEntradaSalida
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cIDEntradaSalida.DefaultCellStyle = DataGridViewCellStyle1
        Me.cIDEntradaSalida.HeaderText = "ID E/S"
        Me.cIDEntradaSalida.Name = "cIDEntradaSalida"
        Me.cIDEntradaSalida.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cIDEntradaSalida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cIDEntradaSalida.Width = 85
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(616, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(373, 26)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "ACCIONES A REALIZAR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(606, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(10, 285)
        Me.Panel4.TabIndex = 22
        '
        'dgEntradasDispositivos
        '
        Me.dgEntradasDispositivos.BackgroundColor = System.Drawing.Color.White
        Me.dgEntradasDispositivos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEntradasDispositivos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIPEntrada, Me.cPuertoEntrada, Me.cIDEntrada, Me.cTipoSeñalEntrada, Me.cMaquinaEntrada, Me.cReset})
        Me.dgEntradasDispositivos.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgEntradasDispositivos.Location = New System.Drawing.Point(3, 3)
        Me.dgEntradasDispositivos.Name = "dgEntradasDispositivos"
        Me.dgEntradasDispositivos.Size = New System.Drawing.Size(603, 285)
        Me.dgEntradasDispositivos.TabIndex = 21
        '
        'cIPEntrada
        '
        Me.cIPEntrada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cIPEntrada.HeaderText = "IP"
        Me.cIPEntrada.Name = "cIPEntrada"
        '
        'cPuertoEntrada
        '
        Me.cPuertoEntrada.HeaderText = "Puerto"
        Me.cPuertoEntrada.Name = "cPuertoEntrada"
        Me.cPuertoEntrada.Width = 50
        '
        'cIDEntrada
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cIDEntrada.DefaultCellStyle = DataGridViewCellStyle3
        Me.cIDEntrada.HeaderText = "ID Entrada"
        Me.cIDEntrada.Name = "cIDEntrada"
        Me.cIDEntrada.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cIDEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cIDEntrada.Width = 65
        '
        'cTipoSeñalEntrada
        '
        Me.cTipoSeñalEntrada.HeaderText = "Tipo Señal"
        Me.cTipoSeñalEntrada.Name = "cTipoSeñalEntrada"
        Me.cTipoSeñalEntrada.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cTipoSeñalEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cTipoSeñalEntrada.Width = 140
        '
        'cMaquinaEntrada
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMaquinaEntrada.DefaultCellStyle = DataGridViewCellStyle5
        Me.cMaquinaEntrada.HeaderText = "Máquina"
        Me.cMaquinaEntrada.Name = "cMaquinaEntrada"
        Me.cMaquinaEntrada.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMaquinaEntrada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cMaquinaEntrada.Width = 70
        '
        'cReset
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "Reset"
        Me.cReset.DefaultCellStyle = DataGridViewCellStyle6
        Me.cReset.HeaderText = "Reset"
        Me.cReset.Name = "cReset"
        Me.cReset.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cReset.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cReset.Width = 80
        '
        'tpVisualizacionMaquinas
        '
        Me.tpVisualizacionMaquinas.Controls.Add(Me.dgVisualizacionMaquinas)
        Me.tpVisualizacionMaquinas.Location = New System.Drawing.Point(4, 22)
        Me.tpVisualizacionMaquinas.Name = "tpVisualizacionMaquinas"
        Me.tpVisualizacionMaquinas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpVisualizacionMaquinas.Size = New System.Drawing.Size(992, 291)
        Me.tpVisualizacionMaquinas.TabIndex = 1
        Me.tpVisualizacionMaquinas.Text = "Visualización Máquinas"
        Me.tpVisualizacionMaquinas.UseVisualStyleBackColor = True
        '
        'dgVisualizacionMaquinas
        '
        Me.dgVisualizacionMaquinas.BackgroundColor = System.Drawing.Color.White
        Me.dgVisualizacionMaquinas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVisualizacionMaquinas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cMaquinaVisualizar})
        Me.dgVisualizacionMaquinas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVisualizacionMaquinas.Location = New System.Drawing.Point(3, 3)
        Me.dgVisualizacionMaquinas.Name = "dgVisualizacionMaquinas"
        Me.dgVisualizacionMaquinas.Size = New System.Drawing.Size(986, 285)
        Me.dgVisualizacionMaquinas.TabIndex = 22
        '
        'cMaquinaVisualizar
        '
        Me.cMaquinaVisualizar.HeaderText = "Máquina"
        Me.cMaquinaVisualizar.Name = "cMaquinaVisualizar"
        Me.cMaquinaVisualizar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMaquinaVisualizar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cMaquinaVisualizar.Width = 80
        '
        'chControlMaquinas
        '
        Me.chControlMaquinas.AutoSize = True
        Me.chControlMaquinas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chControlMaquinas.Location = New System.Drawing.Point(11, 38)
        Me.chControlMaquinas.Name = "chControlMaquinas"
        Me.chControlMaquinas.Size = New System.Drawing.Size(119, 17)
        Me.chControlMaquinas.TabIndex = 22
        Me.chControlMaquinas.Text = "Controlar Máquinas"
        Me.chControlMaquinas.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1000, 29)
        Me.Panel3.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(18, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "CONFIGURACIÓN MÁQUINAS"
        '
        'tpProcesos
        '
        Me.tpProcesos.Controls.Add(Me.chEspecificarProcesosVisualizar)
        Me.tpProcesos.Controls.Add(Me.dgVisualizacionProcesos)
        Me.tpProcesos.Controls.Add(Me.Panel5)
        Me.tpProcesos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpProcesos.Location = New System.Drawing.Point(4, 27)
        Me.tpProcesos.Name = "tpProcesos"
        Me.tpProcesos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProcesos.Size = New System.Drawing.Size(1006, 381)
        Me.tpProcesos.TabIndex = 4
        Me.tpProcesos.Text = "Procesos"
        Me.tpProcesos.UseVisualStyleBackColor = True
        '
        'chEspecificarProcesosVisualizar
        '
        Me.chEspecificarProcesosVisualizar.AutoSize = True
        Me.chEspecificarProcesosVisualizar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEspecificarProcesosVisualizar.Location = New System.Drawing.Point(11, 38)
        Me.chEspecificarProcesosVisualizar.Name = "chEspecificarProcesosVisualizar"
        Me.chEspecificarProcesosVisualizar.Size = New System.Drawing.Size(185, 17)
        Me.chEspecificarProcesosVisualizar.TabIndex = 24
        Me.chEspecificarProcesosVisualizar.Text = "Especificar Procesoso a Visualizar"
        Me.chEspecificarProcesosVisualizar.UseVisualStyleBackColor = True
        '
        'dgVisualizacionProcesos
        '
        Me.dgVisualizacionProcesos.BackgroundColor = System.Drawing.Color.White
        Me.dgVisualizacionProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVisualizacionProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cProceso})
        Me.dgVisualizacionProcesos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgVisualizacionProcesos.Location = New System.Drawing.Point(3, 64)
        Me.dgVisualizacionProcesos.Name = "dgVisualizacionProcesos"
        Me.dgVisualizacionProcesos.Size = New System.Drawing.Size(1000, 314)
        Me.dgVisualizacionProcesos.TabIndex = 23
        Me.dgVisualizacionProcesos.Visible = False
        '
        'cProceso
        '
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cProceso.Width = 200
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1000, 29)
        Me.Panel5.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(18, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(177, 14)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "CONFIGURACIÓN PROCESOS"
        '
        'tpBascula
        '
        Me.tpBascula.Controls.Add(Me.GroupBox1)
        Me.tpBascula.Location = New System.Drawing.Point(4, 27)
        Me.tpBascula.Name = "tpBascula"
        Me.tpBascula.Size = New System.Drawing.Size(1006, 381)
        Me.tpBascula.TabIndex = 5
        Me.tpBascula.Text = "Báscula"
        Me.tpBascula.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cbTipoBascula)
        Me.GroupBox1.Controls.Add(Me.ckActivarBascula)
        Me.GroupBox1.Controls.Add(Me.gbComunicacionSerieBascula)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(521, 174)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configuración de la Báscula"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Tipo de Báscula:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoBascula
        '
        Me.cbTipoBascula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoBascula.FormattingEnabled = True
        Me.cbTipoBascula.Items.AddRange(New Object() {"Gram K3"})
        Me.cbTipoBascula.Location = New System.Drawing.Point(121, 42)
        Me.cbTipoBascula.Name = "cbTipoBascula"
        Me.cbTipoBascula.Size = New System.Drawing.Size(282, 21)
        Me.cbTipoBascula.TabIndex = 16
        '
        'ckActivarBascula
        '
        Me.ckActivarBascula.AutoSize = True
        Me.ckActivarBascula.Location = New System.Drawing.Point(15, 19)
        Me.ckActivarBascula.Name = "ckActivarBascula"
        Me.ckActivarBascula.Size = New System.Drawing.Size(114, 17)
        Me.ckActivarBascula.TabIndex = 6
        Me.ckActivarBascula.Text = "Activar Báscula"
        Me.ckActivarBascula.UseVisualStyleBackColor = True
        '
        'gbComunicacionSerieBascula
        '
        Me.gbComunicacionSerieBascula.Controls.Add(Me.cbParadaBascula)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.cbParidadBascula)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.Label13)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.txtDatosBascula)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.Label14)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.Label15)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.txtVelocidadBascula)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.cbPuertosBascula)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.Label16)
        Me.gbComunicacionSerieBascula.Controls.Add(Me.Label21)
        Me.gbComunicacionSerieBascula.Location = New System.Drawing.Point(6, 81)
        Me.gbComunicacionSerieBascula.Name = "gbComunicacionSerieBascula"
        Me.gbComunicacionSerieBascula.Size = New System.Drawing.Size(509, 87)
        Me.gbComunicacionSerieBascula.TabIndex = 5
        Me.gbComunicacionSerieBascula.TabStop = False
        Me.gbComunicacionSerieBascula.Text = "Comunicación por Puerto Serie"
        '
        'cbParadaBascula
        '
        Me.cbParadaBascula.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cbParadaBascula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParadaBascula.FormattingEnabled = True
        Me.cbParadaBascula.Items.AddRange(New Object() {"1", "1,5", "2"})
        Me.cbParadaBascula.Location = New System.Drawing.Point(364, 48)
        Me.cbParadaBascula.Name = "cbParadaBascula"
        Me.cbParadaBascula.Size = New System.Drawing.Size(93, 21)
        Me.cbParadaBascula.TabIndex = 21
        '
        'cbParidadBascula
        '
        Me.cbParidadBascula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParidadBascula.FormattingEnabled = True
        Me.cbParidadBascula.Items.AddRange(New Object() {"Par", "Impar", "Marca", "Espacio", "Ninguno"})
        Me.cbParidadBascula.Location = New System.Drawing.Point(262, 20)
        Me.cbParidadBascula.Name = "cbParidadBascula"
        Me.cbParidadBascula.Size = New System.Drawing.Size(195, 21)
        Me.cbParidadBascula.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(306, 51)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Parada:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDatosBascula
        '
        Me.txtDatosBascula.Location = New System.Drawing.Point(262, 48)
        Me.txtDatosBascula.Mask = "99999"
        Me.txtDatosBascula.Name = "txtDatosBascula"
        Me.txtDatosBascula.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtDatosBascula.Size = New System.Drawing.Size(31, 21)
        Me.txtDatosBascula.TabIndex = 18
        Me.txtDatosBascula.ValidatingType = GetType(Integer)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(211, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Datos:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(7, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Velocidad:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVelocidadBascula
        '
        Me.txtVelocidadBascula.Location = New System.Drawing.Point(79, 47)
        Me.txtVelocidadBascula.Mask = "99999"
        Me.txtVelocidadBascula.Name = "txtVelocidadBascula"
        Me.txtVelocidadBascula.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtVelocidadBascula.Size = New System.Drawing.Size(91, 21)
        Me.txtVelocidadBascula.TabIndex = 16
        Me.txtVelocidadBascula.ValidatingType = GetType(Integer)
        '
        'cbPuertosBascula
        '
        Me.cbPuertosBascula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPuertosBascula.FormattingEnabled = True
        Me.cbPuertosBascula.Location = New System.Drawing.Point(79, 20)
        Me.cbPuertosBascula.Name = "cbPuertosBascula"
        Me.cbPuertosBascula.Size = New System.Drawing.Size(91, 21)
        Me.cbPuertosBascula.TabIndex = 15
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Puerto:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(201, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Paridad:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(892, 418)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(115, 39)
        Me.btnCancelar.TabIndex = 15
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(776, 418)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(107, 39)
        Me.btnAceptar.TabIndex = 14
        Me.btnAceptar.Text = "&Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.HeaderText = "IP"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Puerto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 50
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "IP"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Puerto"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nº Pulsos"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Máquina"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'dlgConfiguracionTerminalProduccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1014, 464)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.TabControl2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfiguracionTerminalProduccion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestión Comercial - [Configuración]"
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tpLector.ResumeLayout(False)
        Me.tpLector.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbLector.ResumeLayout(False)
        Me.gbLector.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgEtiquetadoras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpLecturaMaquinas.ResumeLayout(False)
        CType(Me.dgAcciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEntradasDispositivos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpVisualizacionMaquinas.ResumeLayout(False)
        CType(Me.dgVisualizacionMaquinas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpProcesos.ResumeLayout(False)
        Me.tpProcesos.PerformLayout()
        CType(Me.dgVisualizacionProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tpBascula.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbComunicacionSerieBascula.ResumeLayout(False)
        Me.gbComunicacionSerieBascula.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chApagarEquipo As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCambiar As System.Windows.Forms.Button
    Friend WithEvents txtPassWord As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNTerminal As System.Windows.Forms.TextBox
    Friend WithEvents chPantallaCompleta As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents tpLector As System.Windows.Forms.TabPage
    Friend WithEvents gbLector As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatos As System.Windows.Forms.TextBox
    Friend WithEvents txtVelocidad As System.Windows.Forms.TextBox
    Friend WithEvents cbParada As System.Windows.Forms.ComboBox
    Friend WithEvents cbParidad As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cbPuertoLector As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chActivarLector As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Impresoras As System.Windows.Forms.PrintDialog
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgEntradasDispositivos As System.Windows.Forms.DataGridView
    Friend WithEvents chControlMaquinas As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSegundosBloqueo As System.Windows.Forms.TextBox
    Friend WithEvents chBloqueoAutomaticoProceso As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSegundosSalida As System.Windows.Forms.TextBox
    Friend WithEvents chSalidaAutomaticaProceso As System.Windows.Forms.CheckBox
    Friend WithEvents dgEtiquetadoras As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSeleccionCantidadConsumirMP As System.Windows.Forms.RadioButton
    Friend WithEvents rbConsumoTotalMP As System.Windows.Forms.RadioButton
    Friend WithEvents cEtiquetadora As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cTipoEtiqueta As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpLecturaMaquinas As System.Windows.Forms.TabPage
    Friend WithEvents tpVisualizacionMaquinas As System.Windows.Forms.TabPage
    Friend WithEvents dgVisualizacionMaquinas As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgAcciones As System.Windows.Forms.DataGridView
    Friend WithEvents cIPAccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPuertoAccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoAccion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cIDEntradaSalida As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIPEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPuertoEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIDEntrada As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cTipoSeñalEntrada As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cMaquinaEntrada As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cReset As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cMaquinaVisualizar As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tpProcesos As System.Windows.Forms.TabPage
    Friend WithEvents chEspecificarProcesosVisualizar As System.Windows.Forms.CheckBox
    Friend WithEvents dgVisualizacionProcesos As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents tpBascula As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbTipoBascula As System.Windows.Forms.ComboBox
    Friend WithEvents ckActivarBascula As System.Windows.Forms.CheckBox
    Friend WithEvents gbComunicacionSerieBascula As System.Windows.Forms.GroupBox
    Friend WithEvents cbParadaBascula As System.Windows.Forms.ComboBox
    Friend WithEvents cbParidadBascula As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtDatosBascula As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtVelocidadBascula As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cbPuertosBascula As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
