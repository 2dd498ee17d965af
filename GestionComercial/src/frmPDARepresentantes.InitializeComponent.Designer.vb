Partial Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPDARepresentantes))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.gbListado = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Tabla = New System.Windows.Forms.DataGridView
        Me.cCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtObservaciones = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.pRutasSincronizacion = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnBuscarRuta = New System.Windows.Forms.Button
        Me.txtRutaHistorico = New System.Windows.Forms.TextBox
        Me.txtRutaSincronizacion = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnBuscarRutaHistorico = New System.Windows.Forms.Button
        Me.rbWeb = New System.Windows.Forms.RadioButton
        Me.rbPC = New System.Windows.Forms.RadioButton
        Me.gbPDA = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.chImpedirUnidades = New System.Windows.Forms.CheckBox
        Me.txtCantidadImpedirUnidades = New System.Windows.Forms.TextBox
        Me.chMostrarIndicadoresStock = New System.Windows.Forms.CheckBox
        Me.chImpedirArticuloSinStock = New System.Windows.Forms.CheckBox
        Me.pStockCondicional = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.chMostrarStockCondicional = New System.Windows.Forms.CheckBox
        Me.cbTipoStock = New System.Windows.Forms.ComboBox
        Me.txtCantidadStock = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.chMostrarArticulosFamilia = New System.Windows.Forms.CheckBox
        Me.chPermitirDescuentos = New System.Windows.Forms.CheckBox
        Me.chModificarPrecio = New System.Windows.Forms.CheckBox
        Me.rbPDA = New System.Windows.Forms.RadioButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button
        Me.cbRepresentante = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnRepresentantes = New System.Windows.Forms.Button
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.chSincronizacionEmail = New System.Windows.Forms.CheckBox
        Me.frSincronizacionEmail = New System.Windows.Forms.GroupBox
        Me.chEnvioAutomaticoActualizaciones = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAsuntoPDAOficina = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAsuntoOficinaPDA = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmailRepresentante = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgNoticiero = New System.Windows.Forms.DataGridView
        Me.cNoticia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cDescripcionNoticia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cFechaNoticiero = New GestionComercial.DataGridDatePickerColumna
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.tpObservacionesPredefinidas = New System.Windows.Forms.TabPage
        Me.TablaObservaciones = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnAñadirObservaciones = New System.Windows.Forms.Button
        Me.btnEliminarObservaciones = New System.Windows.Forms.Button
        Me.tpSelección = New System.Windows.Forms.TabPage
        Me.TablaSeleccion = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnAñadirSeleccion = New System.Windows.Forms.Button
        Me.btnEliminarOperacion = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.opTodosArticulos = New System.Windows.Forms.RadioButton
        Me.opArticulosSeleccionados = New System.Windows.Forms.RadioButton
        Me.opExcluirArticulos = New System.Windows.Forms.RadioButton
        Me.gbClientes = New System.Windows.Forms.GroupBox
        Me.chMostrarClientesAgente = New System.Windows.Forms.CheckBox
        Me.tpTariafs = New System.Windows.Forms.TabPage
        Me.TablaTarifas = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnAñadirSeleccionTarifa = New System.Windows.Forms.Button
        Me.btnEliminarOperacionTarifa = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.opTodasTarifas = New System.Windows.Forms.RadioButton
        Me.opTarifasSeleccionadas = New System.Windows.Forms.RadioButton
        Me.opExcluirTarifas = New System.Windows.Forms.RadioButton
        Me.tpObservaciones = New System.Windows.Forms.TabPage
        Me.tpHistoricoEnvios = New System.Windows.Forms.TabPage
        Me.TablaHistorico = New System.Windows.Forms.DataGridView
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTipoActualizacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.btnModificar = New System.Windows.Forms.ToolStripButton
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnActualizarActual = New System.Windows.Forms.ToolStripSplitButton
        Me.SincronizarPorCableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronicarPorCorreoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsCrearFicheroImagenes = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnActualizarTodas = New System.Windows.Forms.ToolStripSplitButton
        Me.SincronizarPorCableToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizarPorCorreoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.abrirDirectorio = New System.Windows.Forms.FolderBrowserDialog
        Me.gbEstado = New System.Windows.Forms.GroupBox
        Me.lbEstado = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridDatePickerColumna1 = New GestionComercial.DataGridDatePickerColumna
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbListado.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.pRutasSincronizacion.SuspendLayout()
        Me.gbPDA.SuspendLayout()
        Me.pStockCondicional.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.frSincronizacionEmail.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgNoticiero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tpObservacionesPredefinidas.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpSelección.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbClientes.SuspendLayout()
        Me.tpTariafs.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpObservaciones.SuspendLayout()
        Me.tpHistoricoEnvios.SuspendLayout()
        CType(Me.TablaHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.gbEstado.SuspendLayout()
        Me.SuspendLayout()
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        Me.Imagenes.Images.SetKeyName(16, "")
        '
        'gbListado
        '
        Me.gbListado.Controls.Add(Me.Panel1)
        Me.gbListado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbListado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbListado.Location = New System.Drawing.Point(0, 463)
        Me.gbListado.Name = "gbListado"
        Me.gbListado.Size = New System.Drawing.Size(911, 140)
        Me.gbListado.TabIndex = 3
        Me.gbListado.TabStop = False
        Me.gbListado.Text = "Listado"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Tabla)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(905, 120)
        Me.Panel1.TabIndex = 13
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.AliceBlue
        Me.Tabla.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle15
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cCodigo, Me.cDescripcion, Me.cRepresentante})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 0)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(905, 120)
        Me.Tabla.TabIndex = 0
        '
        'cCodigo
        '
        Me.cCodigo.HeaderText = "Código"
        Me.cCodigo.Name = "cCodigo"
        Me.cCodigo.ReadOnly = True
        Me.cCodigo.Width = 50
        '
        'cDescripcion
        '
        Me.cDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcion.HeaderText = "Nombre"
        Me.cDescripcion.Name = "cDescripcion"
        Me.cDescripcion.ReadOnly = True
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        Me.cRepresentante.Width = 350
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.txtObservaciones.MaxLength = 400
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Size = New System.Drawing.Size(903, 404)
        Me.txtObservaciones.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(45, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 15)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(54, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(132, 56)
        Me.txtNombre.MaxLength = 200
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(644, 21)
        Me.txtNombre.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tpObservacionesPredefinidas)
        Me.TabControl1.Controls.Add(Me.tpSelección)
        Me.TabControl1.Controls.Add(Me.tpTariafs)
        Me.TabControl1.Controls.Add(Me.tpObservaciones)
        Me.TabControl1.Controls.Add(Me.tpHistoricoEnvios)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 33)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(911, 430)
        Me.TabControl1.TabIndex = 1
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.pRutasSincronizacion)
        Me.tpGeneral.Controls.Add(Me.rbWeb)
        Me.tpGeneral.Controls.Add(Me.rbPC)
        Me.tpGeneral.Controls.Add(Me.gbPDA)
        Me.tpGeneral.Controls.Add(Me.rbPDA)
        Me.tpGeneral.Controls.Add(Me.TableLayoutPanel1)
        Me.tpGeneral.Controls.Add(Me.txtCodigo)
        Me.tpGeneral.Controls.Add(Me.txtNombre)
        Me.tpGeneral.Controls.Add(Me.Label18)
        Me.tpGeneral.Controls.Add(Me.Label19)
        Me.tpGeneral.Controls.Add(Me.chSincronizacionEmail)
        Me.tpGeneral.Controls.Add(Me.frSincronizacionEmail)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(903, 404)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "Datos Generales"
        Me.tpGeneral.UseVisualStyleBackColor = True
        '
        'pRutasSincronizacion
        '
        Me.pRutasSincronizacion.Controls.Add(Me.Label1)
        Me.pRutasSincronizacion.Controls.Add(Me.btnBuscarRuta)
        Me.pRutasSincronizacion.Controls.Add(Me.txtRutaHistorico)
        Me.pRutasSincronizacion.Controls.Add(Me.txtRutaSincronizacion)
        Me.pRutasSincronizacion.Controls.Add(Me.Label6)
        Me.pRutasSincronizacion.Controls.Add(Me.btnBuscarRutaHistorico)
        Me.pRutasSincronizacion.Location = New System.Drawing.Point(4, 115)
        Me.pRutasSincronizacion.Name = "pRutasSincronizacion"
        Me.pRutasSincronizacion.Size = New System.Drawing.Size(845, 55)
        Me.pRutasSincronizacion.TabIndex = 157
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 15)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "Ruta Sincronización:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarRuta
        '
        Me.btnBuscarRuta.BackColor = System.Drawing.Color.White
        Me.btnBuscarRuta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRuta.Image = CType(resources.GetObject("btnBuscarRuta.Image"), System.Drawing.Image)
        Me.btnBuscarRuta.Location = New System.Drawing.Point(777, 3)
        Me.btnBuscarRuta.Name = "btnBuscarRuta"
        Me.btnBuscarRuta.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRuta.TabIndex = 152
        Me.ToolTip1.SetToolTip(Me.btnBuscarRuta, "Buscar Ruta")
        Me.btnBuscarRuta.UseVisualStyleBackColor = False
        '
        'txtRutaHistorico
        '
        Me.txtRutaHistorico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaHistorico.Location = New System.Drawing.Point(128, 29)
        Me.txtRutaHistorico.MaxLength = 200
        Me.txtRutaHistorico.Name = "txtRutaHistorico"
        Me.txtRutaHistorico.Size = New System.Drawing.Size(644, 21)
        Me.txtRutaHistorico.TabIndex = 5
        '
        'txtRutaSincronizacion
        '
        Me.txtRutaSincronizacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaSincronizacion.Location = New System.Drawing.Point(128, 3)
        Me.txtRutaSincronizacion.MaxLength = 200
        Me.txtRutaSincronizacion.Name = "txtRutaSincronizacion"
        Me.txtRutaSincronizacion.Size = New System.Drawing.Size(644, 21)
        Me.txtRutaSincronizacion.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 15)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "Ruta Histórico:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscarRutaHistorico
        '
        Me.btnBuscarRutaHistorico.BackColor = System.Drawing.Color.White
        Me.btnBuscarRutaHistorico.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRutaHistorico.Image = CType(resources.GetObject("btnBuscarRutaHistorico.Image"), System.Drawing.Image)
        Me.btnBuscarRutaHistorico.Location = New System.Drawing.Point(777, 28)
        Me.btnBuscarRutaHistorico.Name = "btnBuscarRutaHistorico"
        Me.btnBuscarRutaHistorico.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarRutaHistorico.TabIndex = 155
        Me.ToolTip1.SetToolTip(Me.btnBuscarRutaHistorico, "Buscar Ruta")
        Me.btnBuscarRutaHistorico.UseVisualStyleBackColor = False
        '
        'rbWeb
        '
        Me.rbWeb.AutoSize = True
        Me.rbWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWeb.Location = New System.Drawing.Point(258, 33)
        Me.rbWeb.Name = "rbWeb"
        Me.rbWeb.Size = New System.Drawing.Size(50, 17)
        Me.rbWeb.TabIndex = 156
        Me.rbWeb.Text = "Web"
        Me.rbWeb.UseVisualStyleBackColor = True
        '
        'rbPC
        '
        Me.rbPC.AutoSize = True
        Me.rbPC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPC.Location = New System.Drawing.Point(200, 33)
        Me.rbPC.Name = "rbPC"
        Me.rbPC.Size = New System.Drawing.Size(41, 17)
        Me.rbPC.TabIndex = 2
        Me.rbPC.Text = "PC"
        Me.rbPC.UseVisualStyleBackColor = True
        '
        'gbPDA
        '
        Me.gbPDA.Controls.Add(Me.Label10)
        Me.gbPDA.Controls.Add(Me.chImpedirUnidades)
        Me.gbPDA.Controls.Add(Me.txtCantidadImpedirUnidades)
        Me.gbPDA.Controls.Add(Me.chMostrarIndicadoresStock)
        Me.gbPDA.Controls.Add(Me.chImpedirArticuloSinStock)
        Me.gbPDA.Controls.Add(Me.pStockCondicional)
        Me.gbPDA.Controls.Add(Me.chMostrarArticulosFamilia)
        Me.gbPDA.Controls.Add(Me.chPermitirDescuentos)
        Me.gbPDA.Controls.Add(Me.chModificarPrecio)
        Me.gbPDA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbPDA.Location = New System.Drawing.Point(3, 310)
        Me.gbPDA.Name = "gbPDA"
        Me.gbPDA.Size = New System.Drawing.Size(897, 91)
        Me.gbPDA.TabIndex = 10
        Me.gbPDA.TabStop = False
        Me.gbPDA.Text = "Opciones"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(514, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 15)
        Me.Label10.TabIndex = 196
        Me.Label10.Text = "Unidades"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chImpedirUnidades
        '
        Me.chImpedirUnidades.AutoSize = True
        Me.chImpedirUnidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImpedirUnidades.Location = New System.Drawing.Point(278, 68)
        Me.chImpedirUnidades.Name = "chImpedirUnidades"
        Me.chImpedirUnidades.Size = New System.Drawing.Size(189, 17)
        Me.chImpedirUnidades.TabIndex = 6
        Me.chImpedirUnidades.Text = "Impedir seleccionar más de "
        Me.chImpedirUnidades.UseVisualStyleBackColor = True
        '
        'txtCantidadImpedirUnidades
        '
        Me.txtCantidadImpedirUnidades.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadImpedirUnidades.Location = New System.Drawing.Point(468, 64)
        Me.txtCantidadImpedirUnidades.MaxLength = 2
        Me.txtCantidadImpedirUnidades.Name = "txtCantidadImpedirUnidades"
        Me.txtCantidadImpedirUnidades.Size = New System.Drawing.Size(40, 21)
        Me.txtCantidadImpedirUnidades.TabIndex = 7
        Me.txtCantidadImpedirUnidades.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chMostrarIndicadoresStock
        '
        Me.chMostrarIndicadoresStock.AutoSize = True
        Me.chMostrarIndicadoresStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarIndicadoresStock.Location = New System.Drawing.Point(278, 22)
        Me.chMostrarIndicadoresStock.Name = "chMostrarIndicadoresStock"
        Me.chMostrarIndicadoresStock.Size = New System.Drawing.Size(257, 17)
        Me.chMostrarIndicadoresStock.TabIndex = 3
        Me.chMostrarIndicadoresStock.Text = "Mostrar solamente Indicadores de Stock"
        Me.chMostrarIndicadoresStock.UseVisualStyleBackColor = True
        '
        'chImpedirArticuloSinStock
        '
        Me.chImpedirArticuloSinStock.AutoSize = True
        Me.chImpedirArticuloSinStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chImpedirArticuloSinStock.Location = New System.Drawing.Point(649, 22)
        Me.chImpedirArticuloSinStock.Name = "chImpedirArticuloSinStock"
        Me.chImpedirArticuloSinStock.Size = New System.Drawing.Size(242, 17)
        Me.chImpedirArticuloSinStock.TabIndex = 4
        Me.chImpedirArticuloSinStock.Text = "Impedir seleccionar Artículo sin Stock"
        Me.chImpedirArticuloSinStock.UseVisualStyleBackColor = True
        '
        'pStockCondicional
        '
        Me.pStockCondicional.Controls.Add(Me.Label9)
        Me.pStockCondicional.Controls.Add(Me.chMostrarStockCondicional)
        Me.pStockCondicional.Controls.Add(Me.cbTipoStock)
        Me.pStockCondicional.Controls.Add(Me.txtCantidadStock)
        Me.pStockCondicional.Controls.Add(Me.Label8)
        Me.pStockCondicional.Location = New System.Drawing.Point(275, 41)
        Me.pStockCondicional.Name = "pStockCondicional"
        Me.pStockCondicional.Size = New System.Drawing.Size(357, 23)
        Me.pStockCondicional.TabIndex = 5
        Me.pStockCondicional.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(295, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 15)
        Me.Label9.TabIndex = 195
        Me.Label9.Text = "Unidades"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chMostrarStockCondicional
        '
        Me.chMostrarStockCondicional.AutoSize = True
        Me.chMostrarStockCondicional.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarStockCondicional.Location = New System.Drawing.Point(3, 4)
        Me.chMostrarStockCondicional.Name = "chMostrarStockCondicional"
        Me.chMostrarStockCondicional.Size = New System.Drawing.Size(137, 17)
        Me.chMostrarStockCondicional.TabIndex = 0
        Me.chMostrarStockCondicional.Text = "Mostrar stock si es "
        Me.chMostrarStockCondicional.UseVisualStyleBackColor = True
        '
        'cbTipoStock
        '
        Me.cbTipoStock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoStock.FormattingEnabled = True
        Me.cbTipoStock.Items.AddRange(New Object() {"mayor", "menor"})
        Me.cbTipoStock.Location = New System.Drawing.Point(140, 0)
        Me.cbTipoStock.Name = "cbTipoStock"
        Me.cbTipoStock.Size = New System.Drawing.Size(86, 21)
        Me.cbTipoStock.TabIndex = 1
        '
        'txtCantidadStock
        '
        Me.txtCantidadStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCantidadStock.Location = New System.Drawing.Point(249, 0)
        Me.txtCantidadStock.MaxLength = 2
        Me.txtCantidadStock.Name = "txtCantidadStock"
        Me.txtCantidadStock.Size = New System.Drawing.Size(40, 21)
        Me.txtCantidadStock.TabIndex = 2
        Me.txtCantidadStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(230, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 15)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "a"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chMostrarArticulosFamilia
        '
        Me.chMostrarArticulosFamilia.AutoSize = True
        Me.chMostrarArticulosFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarArticulosFamilia.Location = New System.Drawing.Point(10, 68)
        Me.chMostrarArticulosFamilia.Name = "chMostrarArticulosFamilia"
        Me.chMostrarArticulosFamilia.Size = New System.Drawing.Size(248, 17)
        Me.chMostrarArticulosFamilia.TabIndex = 2
        Me.chMostrarArticulosFamilia.Text = "Mostrar Artículos al seleccionar Familia"
        Me.chMostrarArticulosFamilia.UseVisualStyleBackColor = True
        '
        'chPermitirDescuentos
        '
        Me.chPermitirDescuentos.AutoSize = True
        Me.chPermitirDescuentos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chPermitirDescuentos.Location = New System.Drawing.Point(10, 45)
        Me.chPermitirDescuentos.Name = "chPermitirDescuentos"
        Me.chPermitirDescuentos.Size = New System.Drawing.Size(184, 17)
        Me.chPermitirDescuentos.TabIndex = 1
        Me.chPermitirDescuentos.Text = "Permitir Aplicar Descuentos"
        Me.chPermitirDescuentos.UseVisualStyleBackColor = True
        '
        'chModificarPrecio
        '
        Me.chModificarPrecio.AutoSize = True
        Me.chModificarPrecio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chModificarPrecio.Location = New System.Drawing.Point(10, 22)
        Me.chModificarPrecio.Name = "chModificarPrecio"
        Me.chModificarPrecio.Size = New System.Drawing.Size(212, 17)
        Me.chModificarPrecio.TabIndex = 0
        Me.chModificarPrecio.Text = "Permitir Modificar Precio Artículo"
        Me.chModificarPrecio.UseVisualStyleBackColor = True
        '
        'rbPDA
        '
        Me.rbPDA.AutoSize = True
        Me.rbPDA.Checked = True
        Me.rbPDA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPDA.Location = New System.Drawing.Point(132, 33)
        Me.rbPDA.Name = "rbPDA"
        Me.rbPDA.Size = New System.Drawing.Size(49, 17)
        Me.rbPDA.TabIndex = 1
        Me.rbPDA.TabStop = True
        Me.rbPDA.Text = "PDA"
        Me.rbPDA.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnBuscarRepresentante, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cbRepresentante, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRepresentantes, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 81)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(841, 28)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(773, 3)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(27, 22)
        Me.btnBuscarRepresentante.TabIndex = 193
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        '
        'cbRepresentante
        '
        Me.cbRepresentante.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.Location = New System.Drawing.Point(123, 3)
        Me.cbRepresentante.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(644, 21)
        Me.cbRepresentante.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(25, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 28)
        Me.Label25.TabIndex = 177
        Me.Label25.Text = "Representante:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRepresentantes
        '
        Me.btnRepresentantes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRepresentantes.BackColor = System.Drawing.Color.White
        Me.btnRepresentantes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRepresentantes.Image = CType(resources.GetObject("btnRepresentantes.Image"), System.Drawing.Image)
        Me.btnRepresentantes.Location = New System.Drawing.Point(808, 3)
        Me.btnRepresentantes.Name = "btnRepresentantes"
        Me.btnRepresentantes.Size = New System.Drawing.Size(27, 22)
        Me.btnRepresentantes.TabIndex = 178
        Me.btnRepresentantes.UseVisualStyleBackColor = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(132, 6)
        Me.txtCodigo.MaxLength = 2
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(36, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'chSincronizacionEmail
        '
        Me.chSincronizacionEmail.AutoSize = True
        Me.chSincronizacionEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSincronizacionEmail.Location = New System.Drawing.Point(132, 173)
        Me.chSincronizacionEmail.Name = "chSincronizacionEmail"
        Me.chSincronizacionEmail.Size = New System.Drawing.Size(166, 17)
        Me.chSincronizacionEmail.TabIndex = 6
        Me.chSincronizacionEmail.Text = "Sincronización Por Email"
        Me.chSincronizacionEmail.UseVisualStyleBackColor = True
        '
        'frSincronizacionEmail
        '
        Me.frSincronizacionEmail.Controls.Add(Me.chEnvioAutomaticoActualizaciones)
        Me.frSincronizacionEmail.Controls.Add(Me.Label5)
        Me.frSincronizacionEmail.Controls.Add(Me.txtAsuntoPDAOficina)
        Me.frSincronizacionEmail.Controls.Add(Me.Label4)
        Me.frSincronizacionEmail.Controls.Add(Me.txtAsuntoOficinaPDA)
        Me.frSincronizacionEmail.Controls.Add(Me.Label2)
        Me.frSincronizacionEmail.Controls.Add(Me.txtEmailRepresentante)
        Me.frSincronizacionEmail.Location = New System.Drawing.Point(132, 190)
        Me.frSincronizacionEmail.Name = "frSincronizacionEmail"
        Me.frSincronizacionEmail.Size = New System.Drawing.Size(663, 119)
        Me.frSincronizacionEmail.TabIndex = 7
        Me.frSincronizacionEmail.TabStop = False
        Me.frSincronizacionEmail.Visible = False
        '
        'chEnvioAutomaticoActualizaciones
        '
        Me.chEnvioAutomaticoActualizaciones.AutoSize = True
        Me.chEnvioAutomaticoActualizaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEnvioAutomaticoActualizaciones.Location = New System.Drawing.Point(172, 97)
        Me.chEnvioAutomaticoActualizaciones.Name = "chEnvioAutomaticoActualizaciones"
        Me.chEnvioAutomaticoActualizaciones.Size = New System.Drawing.Size(234, 17)
        Me.chEnvioAutomaticoActualizaciones.TabIndex = 3
        Me.chEnvioAutomaticoActualizaciones.Text = "Envío Automático de Actualizaciones"
        Me.chEnvioAutomaticoActualizaciones.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 15)
        Me.Label5.TabIndex = 97
        Me.Label5.Text = "Asunto Email PDA-Oficina:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAsuntoPDAOficina
        '
        Me.txtAsuntoPDAOficina.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsuntoPDAOficina.Location = New System.Drawing.Point(172, 69)
        Me.txtAsuntoPDAOficina.MaxLength = 200
        Me.txtAsuntoPDAOficina.Name = "txtAsuntoPDAOficina"
        Me.txtAsuntoPDAOficina.Size = New System.Drawing.Size(474, 21)
        Me.txtAsuntoPDAOficina.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 15)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Asunto Email Oficina-PDA:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAsuntoOficinaPDA
        '
        Me.txtAsuntoOficinaPDA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsuntoOficinaPDA.Location = New System.Drawing.Point(172, 42)
        Me.txtAsuntoOficinaPDA.MaxLength = 200
        Me.txtAsuntoOficinaPDA.Name = "txtAsuntoOficinaPDA"
        Me.txtAsuntoOficinaPDA.Size = New System.Drawing.Size(474, 21)
        Me.txtAsuntoOficinaPDA.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 15)
        Me.Label2.TabIndex = 93
        Me.Label2.Text = "Email Representante:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmailRepresentante
        '
        Me.txtEmailRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailRepresentante.Location = New System.Drawing.Point(172, 15)
        Me.txtEmailRepresentante.MaxLength = 200
        Me.txtEmailRepresentante.Name = "txtEmailRepresentante"
        Me.txtEmailRepresentante.Size = New System.Drawing.Size(474, 21)
        Me.txtEmailRepresentante.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgNoticiero)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(903, 404)
        Me.TabPage1.TabIndex = 5
        Me.TabPage1.Text = "Noticias"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgNoticiero
        '
        Me.dgNoticiero.AllowUserToAddRows = False
        Me.dgNoticiero.BackgroundColor = System.Drawing.Color.White
        Me.dgNoticiero.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgNoticiero.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNoticia, Me.cDescripcionNoticia, Me.cFechaNoticiero})
        Me.dgNoticiero.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgNoticiero.Location = New System.Drawing.Point(3, 3)
        Me.dgNoticiero.Name = "dgNoticiero"
        Me.dgNoticiero.Size = New System.Drawing.Size(858, 398)
        Me.dgNoticiero.TabIndex = 14
        '
        'cNoticia
        '
        Me.cNoticia.HeaderText = "Noticia"
        Me.cNoticia.MaxInputLength = 200
        Me.cNoticia.Name = "cNoticia"
        Me.cNoticia.Width = 200
        '
        'cDescripcionNoticia
        '
        Me.cDescripcionNoticia.HeaderText = "Descripción"
        Me.cDescripcionNoticia.Name = "cDescripcionNoticia"
        Me.cDescripcionNoticia.Width = 500
        '
        'cFechaNoticiero
        '
        Me.cFechaNoticiero.HeaderText = "Validez"
        Me.cFechaNoticiero.Name = "cFechaNoticiero"
        Me.cFechaNoticiero.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cFechaNoticiero.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(861, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(39, 398)
        Me.Panel4.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(6, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 26)
        Me.Button1.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button1, "Añadir Observaciones")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(6, 29)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 26)
        Me.Button2.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.Button2, "Eliminar Observaciones")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tpObservacionesPredefinidas
        '
        Me.tpObservacionesPredefinidas.Controls.Add(Me.TablaObservaciones)
        Me.tpObservacionesPredefinidas.Controls.Add(Me.Panel3)
        Me.tpObservacionesPredefinidas.Location = New System.Drawing.Point(4, 22)
        Me.tpObservacionesPredefinidas.Name = "tpObservacionesPredefinidas"
        Me.tpObservacionesPredefinidas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpObservacionesPredefinidas.Size = New System.Drawing.Size(903, 404)
        Me.tpObservacionesPredefinidas.TabIndex = 1
        Me.tpObservacionesPredefinidas.Text = "Observaciones Predefinidas"
        Me.tpObservacionesPredefinidas.UseVisualStyleBackColor = True
        '
        'TablaObservaciones
        '
        Me.TablaObservaciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.TablaObservaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaObservaciones.FullRowSelect = True
        Me.TablaObservaciones.GridLines = True
        Me.TablaObservaciones.Location = New System.Drawing.Point(3, 3)
        Me.TablaObservaciones.Name = "TablaObservaciones"
        Me.TablaObservaciones.Size = New System.Drawing.Size(858, 398)
        Me.TablaObservaciones.TabIndex = 5
        Me.TablaObservaciones.UseCompatibleStateImageBehavior = False
        Me.TablaObservaciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Observaciones"
        Me.ColumnHeader1.Width = 553
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnAñadirObservaciones)
        Me.Panel3.Controls.Add(Me.btnEliminarObservaciones)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(861, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(39, 398)
        Me.Panel3.TabIndex = 12
        '
        'btnAñadirObservaciones
        '
        Me.btnAñadirObservaciones.Image = CType(resources.GetObject("btnAñadirObservaciones.Image"), System.Drawing.Image)
        Me.btnAñadirObservaciones.Location = New System.Drawing.Point(6, 0)
        Me.btnAñadirObservaciones.Name = "btnAñadirObservaciones"
        Me.btnAñadirObservaciones.Size = New System.Drawing.Size(30, 26)
        Me.btnAñadirObservaciones.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnAñadirObservaciones, "Añadir Observaciones")
        Me.btnAñadirObservaciones.UseVisualStyleBackColor = True
        '
        'btnEliminarObservaciones
        '
        Me.btnEliminarObservaciones.Image = CType(resources.GetObject("btnEliminarObservaciones.Image"), System.Drawing.Image)
        Me.btnEliminarObservaciones.Location = New System.Drawing.Point(6, 29)
        Me.btnEliminarObservaciones.Name = "btnEliminarObservaciones"
        Me.btnEliminarObservaciones.Size = New System.Drawing.Size(30, 26)
        Me.btnEliminarObservaciones.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnEliminarObservaciones, "Eliminar Observaciones")
        Me.btnEliminarObservaciones.UseVisualStyleBackColor = True
        '
        'tpSelección
        '
        Me.tpSelección.Controls.Add(Me.TablaSeleccion)
        Me.tpSelección.Controls.Add(Me.Panel5)
        Me.tpSelección.Controls.Add(Me.GroupBox2)
        Me.tpSelección.Controls.Add(Me.gbClientes)
        Me.tpSelección.Location = New System.Drawing.Point(4, 22)
        Me.tpSelección.Name = "tpSelección"
        Me.tpSelección.Size = New System.Drawing.Size(903, 404)
        Me.tpSelección.TabIndex = 4
        Me.tpSelección.Text = "Selección Datos"
        Me.tpSelección.UseVisualStyleBackColor = True
        '
        'TablaSeleccion
        '
        Me.TablaSeleccion.BackColor = System.Drawing.Color.White
        Me.TablaSeleccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaSeleccion.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader2, Me.ColumnHeader11})
        Me.TablaSeleccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaSeleccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaSeleccion.FullRowSelect = True
        Me.TablaSeleccion.GridLines = True
        Me.TablaSeleccion.HideSelection = False
        Me.TablaSeleccion.Location = New System.Drawing.Point(0, 133)
        Me.TablaSeleccion.Name = "TablaSeleccion"
        Me.TablaSeleccion.Size = New System.Drawing.Size(864, 271)
        Me.TablaSeleccion.TabIndex = 2
        Me.TablaSeleccion.UseCompatibleStateImageBehavior = False
        Me.TablaSeleccion.View = System.Windows.Forms.View.Details
        Me.TablaSeleccion.Visible = False
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Tipo Elección"
        Me.ColumnHeader6.Width = 122
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Referencia"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Descripción"
        Me.ColumnHeader11.Width = 396
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnAñadirSeleccion)
        Me.Panel5.Controls.Add(Me.btnEliminarOperacion)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(864, 133)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(39, 271)
        Me.Panel5.TabIndex = 215
        Me.Panel5.Visible = False
        '
        'btnAñadirSeleccion
        '
        Me.btnAñadirSeleccion.BackColor = System.Drawing.Color.White
        Me.btnAñadirSeleccion.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirSeleccion.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirSeleccion.Image = CType(resources.GetObject("btnAñadirSeleccion.Image"), System.Drawing.Image)
        Me.btnAñadirSeleccion.Location = New System.Drawing.Point(6, 0)
        Me.btnAñadirSeleccion.Name = "btnAñadirSeleccion"
        Me.btnAñadirSeleccion.Size = New System.Drawing.Size(30, 26)
        Me.btnAñadirSeleccion.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.btnAñadirSeleccion, "Añadir Selección")
        Me.btnAñadirSeleccion.UseVisualStyleBackColor = False
        '
        'btnEliminarOperacion
        '
        Me.btnEliminarOperacion.BackColor = System.Drawing.Color.White
        Me.btnEliminarOperacion.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarOperacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarOperacion.Image = CType(resources.GetObject("btnEliminarOperacion.Image"), System.Drawing.Image)
        Me.btnEliminarOperacion.Location = New System.Drawing.Point(6, 26)
        Me.btnEliminarOperacion.Name = "btnEliminarOperacion"
        Me.btnEliminarOperacion.Size = New System.Drawing.Size(30, 26)
        Me.btnEliminarOperacion.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.btnEliminarOperacion, "Eliminar Selecciones")
        Me.btnEliminarOperacion.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opTodosArticulos)
        Me.GroupBox2.Controls.Add(Me.opArticulosSeleccionados)
        Me.GroupBox2.Controls.Add(Me.opExcluirArticulos)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 47)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(903, 86)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Artículos"
        '
        'opTodosArticulos
        '
        Me.opTodosArticulos.AutoSize = True
        Me.opTodosArticulos.Checked = True
        Me.opTodosArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTodosArticulos.Location = New System.Drawing.Point(33, 20)
        Me.opTodosArticulos.Name = "opTodosArticulos"
        Me.opTodosArticulos.Size = New System.Drawing.Size(132, 17)
        Me.opTodosArticulos.TabIndex = 0
        Me.opTodosArticulos.TabStop = True
        Me.opTodosArticulos.Text = "Todos los Artículos"
        Me.opTodosArticulos.UseVisualStyleBackColor = True
        '
        'opArticulosSeleccionados
        '
        Me.opArticulosSeleccionados.AutoSize = True
        Me.opArticulosSeleccionados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opArticulosSeleccionados.Location = New System.Drawing.Point(33, 40)
        Me.opArticulosSeleccionados.Name = "opArticulosSeleccionados"
        Me.opArticulosSeleccionados.Size = New System.Drawing.Size(188, 17)
        Me.opArticulosSeleccionados.TabIndex = 1
        Me.opArticulosSeleccionados.Text = "Sólo Artículos Seleccionados"
        Me.opArticulosSeleccionados.UseVisualStyleBackColor = True
        '
        'opExcluirArticulos
        '
        Me.opExcluirArticulos.AutoSize = True
        Me.opExcluirArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opExcluirArticulos.Location = New System.Drawing.Point(33, 61)
        Me.opExcluirArticulos.Name = "opExcluirArticulos"
        Me.opExcluirArticulos.Size = New System.Drawing.Size(201, 17)
        Me.opExcluirArticulos.TabIndex = 2
        Me.opExcluirArticulos.Text = "Exculir Artículos Seleccionados"
        Me.opExcluirArticulos.UseVisualStyleBackColor = True
        '
        'gbClientes
        '
        Me.gbClientes.Controls.Add(Me.chMostrarClientesAgente)
        Me.gbClientes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbClientes.Location = New System.Drawing.Point(0, 0)
        Me.gbClientes.Name = "gbClientes"
        Me.gbClientes.Size = New System.Drawing.Size(903, 47)
        Me.gbClientes.TabIndex = 0
        Me.gbClientes.TabStop = False
        Me.gbClientes.Text = "Clientes"
        '
        'chMostrarClientesAgente
        '
        Me.chMostrarClientesAgente.AutoSize = True
        Me.chMostrarClientesAgente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chMostrarClientesAgente.Location = New System.Drawing.Point(33, 20)
        Me.chMostrarClientesAgente.Name = "chMostrarClientesAgente"
        Me.chMostrarClientesAgente.Size = New System.Drawing.Size(287, 17)
        Me.chMostrarClientesAgente.TabIndex = 0
        Me.chMostrarClientesAgente.Text = "Cargar solamente Clientes del Representante"
        Me.chMostrarClientesAgente.UseVisualStyleBackColor = True
        '
        'tpTariafs
        '
        Me.tpTariafs.Controls.Add(Me.TablaTarifas)
        Me.tpTariafs.Controls.Add(Me.Panel6)
        Me.tpTariafs.Controls.Add(Me.GroupBox1)
        Me.tpTariafs.Location = New System.Drawing.Point(4, 22)
        Me.tpTariafs.Name = "tpTariafs"
        Me.tpTariafs.Size = New System.Drawing.Size(903, 404)
        Me.tpTariafs.TabIndex = 6
        Me.tpTariafs.Text = "Selección Tarifas"
        Me.tpTariafs.UseVisualStyleBackColor = True
        '
        'TablaTarifas
        '
        Me.TablaTarifas.BackColor = System.Drawing.Color.White
        Me.TablaTarifas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TablaTarifas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.TablaTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TablaTarifas.FullRowSelect = True
        Me.TablaTarifas.GridLines = True
        Me.TablaTarifas.HideSelection = False
        Me.TablaTarifas.Location = New System.Drawing.Point(0, 86)
        Me.TablaTarifas.Name = "TablaTarifas"
        Me.TablaTarifas.Size = New System.Drawing.Size(864, 318)
        Me.TablaTarifas.TabIndex = 217
        Me.TablaTarifas.UseCompatibleStateImageBehavior = False
        Me.TablaTarifas.View = System.Windows.Forms.View.Details
        Me.TablaTarifas.Visible = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Referencia"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Descripción"
        Me.ColumnHeader5.Width = 396
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnAñadirSeleccionTarifa)
        Me.Panel6.Controls.Add(Me.btnEliminarOperacionTarifa)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(864, 86)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(39, 318)
        Me.Panel6.TabIndex = 216
        Me.Panel6.Visible = False
        '
        'btnAñadirSeleccionTarifa
        '
        Me.btnAñadirSeleccionTarifa.BackColor = System.Drawing.Color.White
        Me.btnAñadirSeleccionTarifa.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirSeleccionTarifa.ForeColor = System.Drawing.Color.Green
        Me.btnAñadirSeleccionTarifa.Image = CType(resources.GetObject("btnAñadirSeleccionTarifa.Image"), System.Drawing.Image)
        Me.btnAñadirSeleccionTarifa.Location = New System.Drawing.Point(6, 0)
        Me.btnAñadirSeleccionTarifa.Name = "btnAñadirSeleccionTarifa"
        Me.btnAñadirSeleccionTarifa.Size = New System.Drawing.Size(30, 26)
        Me.btnAñadirSeleccionTarifa.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.btnAñadirSeleccionTarifa, "Añadir Selección")
        Me.btnAñadirSeleccionTarifa.UseVisualStyleBackColor = False
        '
        'btnEliminarOperacionTarifa
        '
        Me.btnEliminarOperacionTarifa.BackColor = System.Drawing.Color.White
        Me.btnEliminarOperacionTarifa.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarOperacionTarifa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarOperacionTarifa.Image = CType(resources.GetObject("btnEliminarOperacionTarifa.Image"), System.Drawing.Image)
        Me.btnEliminarOperacionTarifa.Location = New System.Drawing.Point(6, 26)
        Me.btnEliminarOperacionTarifa.Name = "btnEliminarOperacionTarifa"
        Me.btnEliminarOperacionTarifa.Size = New System.Drawing.Size(30, 26)
        Me.btnEliminarOperacionTarifa.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.btnEliminarOperacionTarifa, "Eliminar Selecciones")
        Me.btnEliminarOperacionTarifa.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opTodasTarifas)
        Me.GroupBox1.Controls.Add(Me.opTarifasSeleccionadas)
        Me.GroupBox1.Controls.Add(Me.opExcluirTarifas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(903, 86)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tarifas para Nuevos Clientes"
        '
        'opTodasTarifas
        '
        Me.opTodasTarifas.AutoSize = True
        Me.opTodasTarifas.Checked = True
        Me.opTodasTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTodasTarifas.Location = New System.Drawing.Point(33, 20)
        Me.opTodasTarifas.Name = "opTodasTarifas"
        Me.opTodasTarifas.Size = New System.Drawing.Size(122, 17)
        Me.opTodasTarifas.TabIndex = 0
        Me.opTodasTarifas.TabStop = True
        Me.opTodasTarifas.Text = "Todas las Tarifas"
        Me.opTodasTarifas.UseVisualStyleBackColor = True
        '
        'opTarifasSeleccionadas
        '
        Me.opTarifasSeleccionadas.AutoSize = True
        Me.opTarifasSeleccionadas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTarifasSeleccionadas.Location = New System.Drawing.Point(33, 40)
        Me.opTarifasSeleccionadas.Name = "opTarifasSeleccionadas"
        Me.opTarifasSeleccionadas.Size = New System.Drawing.Size(178, 17)
        Me.opTarifasSeleccionadas.TabIndex = 1
        Me.opTarifasSeleccionadas.Text = "Sólo Tarifas Seleccionadas"
        Me.opTarifasSeleccionadas.UseVisualStyleBackColor = True
        '
        'opExcluirTarifas
        '
        Me.opExcluirTarifas.AutoSize = True
        Me.opExcluirTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opExcluirTarifas.Location = New System.Drawing.Point(33, 61)
        Me.opExcluirTarifas.Name = "opExcluirTarifas"
        Me.opExcluirTarifas.Size = New System.Drawing.Size(191, 17)
        Me.opExcluirTarifas.TabIndex = 2
        Me.opExcluirTarifas.Text = "Exculir Tarifas Seleccionadas"
        Me.opExcluirTarifas.UseVisualStyleBackColor = True
        '
        'tpObservaciones
        '
        Me.tpObservaciones.Controls.Add(Me.txtObservaciones)
        Me.tpObservaciones.Location = New System.Drawing.Point(4, 22)
        Me.tpObservaciones.Name = "tpObservaciones"
        Me.tpObservaciones.Size = New System.Drawing.Size(903, 404)
        Me.tpObservaciones.TabIndex = 2
        Me.tpObservaciones.Text = "Observaciones"
        Me.tpObservaciones.UseVisualStyleBackColor = True
        '
        'tpHistoricoEnvios
        '
        Me.tpHistoricoEnvios.Controls.Add(Me.TablaHistorico)
        Me.tpHistoricoEnvios.Controls.Add(Me.Panel2)
        Me.tpHistoricoEnvios.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpHistoricoEnvios.Location = New System.Drawing.Point(4, 22)
        Me.tpHistoricoEnvios.Name = "tpHistoricoEnvios"
        Me.tpHistoricoEnvios.Size = New System.Drawing.Size(903, 404)
        Me.tpHistoricoEnvios.TabIndex = 3
        Me.tpHistoricoEnvios.Text = "Histórico Envíos"
        Me.tpHistoricoEnvios.UseVisualStyleBackColor = True
        '
        'TablaHistorico
        '
        Me.TablaHistorico.AllowUserToAddRows = False
        Me.TablaHistorico.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.AliceBlue
        Me.TablaHistorico.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.TablaHistorico.BackgroundColor = System.Drawing.Color.White
        Me.TablaHistorico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TablaHistorico.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cFecha, Me.cTipoActualizacion})
        Me.TablaHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaHistorico.Location = New System.Drawing.Point(0, 40)
        Me.TablaHistorico.Name = "TablaHistorico"
        Me.TablaHistorico.ReadOnly = True
        Me.TablaHistorico.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TablaHistorico.Size = New System.Drawing.Size(903, 364)
        Me.TablaHistorico.TabIndex = 1
        '
        'cFecha
        '
        DataGridViewCellStyle17.Format = "dd/MM/yyyy HH:mm"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle17
        Me.cFecha.HeaderText = "Fecha Generación"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.Width = 160
        '
        'cTipoActualizacion
        '
        Me.cTipoActualizacion.HeaderText = "Tipo Actualización"
        Me.cTipoActualizacion.Name = "cTipoActualizacion"
        Me.cTipoActualizacion.ReadOnly = True
        Me.cTipoActualizacion.Width = 350
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dtHasta)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.dtDesde)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(903, 40)
        Me.Panel2.TabIndex = 2
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(228, 9)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 151
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(174, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 153
        Me.Label3.Text = "Hasta:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(75, 9)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 150
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 15)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "Desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Barra
        '
        Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnActualizarActual, Me.btnActualizarTodas})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.Barra.Size = New System.Drawing.Size(911, 33)
        Me.Barra.TabIndex = 0
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 20)
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 20)
        Me.btnNuevo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.Enabled = False
        Me.btnModificar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 20)
        Me.btnModificar.Tag = ""
        Me.btnModificar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 20)
        Me.btnGuardar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnGuardar.ToolTipText = "Guardar (F5)"
        '
        'btnCancelar
        '
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 20)
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 20)
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEliminar.ToolTipText = "Eliminar (F6)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'btnActualizarActual
        '
        Me.btnActualizarActual.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizarActual.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SincronizarPorCableToolStripMenuItem, Me.SincronicarPorCorreoToolStripMenuItem, Me.tsCrearFicheroImagenes, Me.ToolStripMenuItem1})
        Me.btnActualizarActual.Image = CType(resources.GetObject("btnActualizarActual.Image"), System.Drawing.Image)
        Me.btnActualizarActual.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizarActual.Name = "btnActualizarActual"
        Me.btnActualizarActual.Size = New System.Drawing.Size(32, 20)
        Me.btnActualizarActual.Text = "Actualizar PDA Seleccionada"
        '
        'SincronizarPorCableToolStripMenuItem
        '
        Me.SincronizarPorCableToolStripMenuItem.Name = "SincronizarPorCableToolStripMenuItem"
        Me.SincronizarPorCableToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SincronizarPorCableToolStripMenuItem.Text = "Crear fichero"
        '
        'SincronicarPorCorreoToolStripMenuItem
        '
        Me.SincronicarPorCorreoToolStripMenuItem.Name = "SincronicarPorCorreoToolStripMenuItem"
        Me.SincronicarPorCorreoToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SincronicarPorCorreoToolStripMenuItem.Text = "Enviar fichero por correo"
        '
        'tsCrearFicheroImagenes
        '
        Me.tsCrearFicheroImagenes.Name = "tsCrearFicheroImagenes"
        Me.tsCrearFicheroImagenes.Size = New System.Drawing.Size(204, 22)
        Me.tsCrearFicheroImagenes.Text = "Crear fichero imágenes"
        Me.tsCrearFicheroImagenes.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem1.Text = "Enviar Fichero a BBDD"
        '
        'btnActualizarTodas
        '
        Me.btnActualizarTodas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnActualizarTodas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SincronizarPorCableToolStripMenuItem1, Me.SincronizarPorCorreoToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.btnActualizarTodas.Image = CType(resources.GetObject("btnActualizarTodas.Image"), System.Drawing.Image)
        Me.btnActualizarTodas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnActualizarTodas.Name = "btnActualizarTodas"
        Me.btnActualizarTodas.Size = New System.Drawing.Size(32, 20)
        Me.btnActualizarTodas.Text = "Actualizar Todas las PDAs"
        '
        'SincronizarPorCableToolStripMenuItem1
        '
        Me.SincronizarPorCableToolStripMenuItem1.Name = "SincronizarPorCableToolStripMenuItem1"
        Me.SincronizarPorCableToolStripMenuItem1.Size = New System.Drawing.Size(323, 22)
        Me.SincronizarPorCableToolStripMenuItem1.Text = "Crear fichero para todos los terminales"
        '
        'SincronizarPorCorreoToolStripMenuItem
        '
        Me.SincronizarPorCorreoToolStripMenuItem.Name = "SincronizarPorCorreoToolStripMenuItem"
        Me.SincronizarPorCorreoToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.SincronizarPorCorreoToolStripMenuItem.Text = "Enviar fichero a todos los terminales"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(323, 22)
        Me.ToolStripMenuItem2.Text = "Enviar a BBDD fichero para todos los terminales"
        '
        'gbEstado
        '
        Me.gbEstado.Controls.Add(Me.lbEstado)
        Me.gbEstado.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbEstado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEstado.Location = New System.Drawing.Point(0, 603)
        Me.gbEstado.Name = "gbEstado"
        Me.gbEstado.Size = New System.Drawing.Size(911, 63)
        Me.gbEstado.TabIndex = 4
        Me.gbEstado.TabStop = False
        Me.gbEstado.Text = "Estado Actualización"
        Me.gbEstado.Visible = False
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.Color.LightBlue
        Me.lbEstado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(3, 17)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(905, 43)
        Me.lbEstado.TabIndex = 92
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle18.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn1.HeaderText = "Código"
        Me.DataGridViewTextBoxColumn1.MaxInputLength = 200
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridDatePickerColumna1
        '
        Me.DataGridDatePickerColumna1.HeaderText = "Validez"
        Me.DataGridDatePickerColumna1.Name = "DataGridDatePickerColumna1"
        Me.DataGridDatePickerColumna1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridDatePickerColumna1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle19.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn3.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 250
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Estado"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 350
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 350
        '
        'frmPDARepresentantes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(911, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbListado)
        Me.Controls.Add(Me.gbEstado)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "frmPDARepresentantes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Terminales Móviles"
        Me.gbListado.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.pRutasSincronizacion.ResumeLayout(False)
        Me.pRutasSincronizacion.PerformLayout()
        Me.gbPDA.ResumeLayout(False)
        Me.gbPDA.PerformLayout()
        Me.pStockCondicional.ResumeLayout(False)
        Me.pStockCondicional.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.frSincronizacionEmail.ResumeLayout(False)
        Me.frSincronizacionEmail.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgNoticiero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.tpObservacionesPredefinidas.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.tpSelección.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbClientes.ResumeLayout(False)
        Me.gbClientes.PerformLayout()
        Me.tpTariafs.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpObservaciones.ResumeLayout(False)
        Me.tpObservaciones.PerformLayout()
        Me.tpHistoricoEnvios.ResumeLayout(False)
        CType(Me.TablaHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.gbEstado.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
