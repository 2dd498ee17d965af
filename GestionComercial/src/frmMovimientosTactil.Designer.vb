<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovimientosTactil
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovimientosTactil))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.frFiltro = New System.Windows.Forms.GroupBox()
        Me.oOperario = New System.Windows.Forms.Panel()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.chOperario = New System.Windows.Forms.CheckBox()
        Me.pLote = New System.Windows.Forms.Panel()
        Me.btnBuscarLote = New System.Windows.Forms.Button()
        Me.txtLote = New System.Windows.Forms.TextBox()
        Me.chLote = New System.Windows.Forms.CheckBox()
        Me.pUbicacion = New System.Windows.Forms.Panel()
        Me.cbAlmacen = New System.Windows.Forms.ComboBox()
        Me.cbAltura = New System.Windows.Forms.ComboBox()
        Me.chUbicacion = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbPasillo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbHilera = New System.Windows.Forms.ComboBox()
        Me.pArticulo = New System.Windows.Forms.Panel()
        Me.btnBuscarArticulo = New System.Windows.Forms.Button()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.txtArticulo = New System.Windows.Forms.TextBox()
        Me.chArticulo = New System.Windows.Forms.CheckBox()
        Me.pDocumento = New System.Windows.Forms.Panel()
        Me.txtDocumento = New System.Windows.Forms.TextBox()
        Me.chDocumento = New System.Windows.Forms.CheckBox()
        Me.pTipoDocumento = New System.Windows.Forms.Panel()
        Me.cbTipoDocumento = New System.Windows.Forms.ComboBox()
        Me.chTipoDocumento = New System.Windows.Forms.CheckBox()
        Me.pFecha = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.dgMovimientos = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnVerDocumento = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOperario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.frFiltro.SuspendLayout()
        Me.oOperario.SuspendLayout()
        Me.pLote.SuspendLayout()
        Me.pUbicacion.SuspendLayout()
        Me.pArticulo.SuspendLayout()
        Me.pDocumento.SuspendLayout()
        Me.pTipoDocumento.SuspendLayout()
        Me.pFecha.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'frFiltro
        '
        Me.frFiltro.BackColor = System.Drawing.SystemColors.Control
        Me.frFiltro.Controls.Add(Me.oOperario)
        Me.frFiltro.Controls.Add(Me.pLote)
        Me.frFiltro.Controls.Add(Me.pUbicacion)
        Me.frFiltro.Controls.Add(Me.pArticulo)
        Me.frFiltro.Controls.Add(Me.pDocumento)
        Me.frFiltro.Controls.Add(Me.pTipoDocumento)
        Me.frFiltro.Controls.Add(Me.pFecha)
        Me.frFiltro.Controls.Add(Me.Panel2)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltro.Location = New System.Drawing.Point(0, 42)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1273, 262)
        Me.frFiltro.TabIndex = 1
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'oOperario
        '
        Me.oOperario.Controls.Add(Me.btnBuscarOperario)
        Me.oOperario.Controls.Add(Me.txtOperario)
        Me.oOperario.Controls.Add(Me.chOperario)
        Me.oOperario.Dock = System.Windows.Forms.DockStyle.Top
        Me.oOperario.Location = New System.Drawing.Point(3, 221)
        Me.oOperario.Name = "oOperario"
        Me.oOperario.Size = New System.Drawing.Size(713, 34)
        Me.oOperario.TabIndex = 6
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(667, 2)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(40, 29)
        Me.btnBuscarOperario.TabIndex = 163
        Me.ToolTip1.SetToolTip(Me.btnBuscarOperario, "Buscar Operario")
        Me.btnBuscarOperario.UseVisualStyleBackColor = False
        Me.btnBuscarOperario.Visible = False
        '
        'txtOperario
        '
        Me.txtOperario.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperario.Location = New System.Drawing.Point(136, 3)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(528, 27)
        Me.txtOperario.TabIndex = 0
        Me.txtOperario.Visible = False
        '
        'chOperario
        '
        Me.chOperario.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOperario.Location = New System.Drawing.Point(4, 7)
        Me.chOperario.Name = "chOperario"
        Me.chOperario.Size = New System.Drawing.Size(119, 26)
        Me.chOperario.TabIndex = 9
        Me.chOperario.Text = "Operario"
        '
        'pLote
        '
        Me.pLote.Controls.Add(Me.btnBuscarLote)
        Me.pLote.Controls.Add(Me.txtLote)
        Me.pLote.Controls.Add(Me.chLote)
        Me.pLote.Dock = System.Windows.Forms.DockStyle.Top
        Me.pLote.Location = New System.Drawing.Point(3, 187)
        Me.pLote.Name = "pLote"
        Me.pLote.Size = New System.Drawing.Size(713, 34)
        Me.pLote.TabIndex = 5
        '
        'btnBuscarLote
        '
        Me.btnBuscarLote.BackColor = System.Drawing.Color.White
        Me.btnBuscarLote.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarLote.Image = CType(resources.GetObject("btnBuscarLote.Image"), System.Drawing.Image)
        Me.btnBuscarLote.Location = New System.Drawing.Point(251, 3)
        Me.btnBuscarLote.Name = "btnBuscarLote"
        Me.btnBuscarLote.Size = New System.Drawing.Size(30, 27)
        Me.btnBuscarLote.TabIndex = 304
        Me.ToolTip1.SetToolTip(Me.btnBuscarLote, "Buscar Lote")
        Me.btnBuscarLote.UseVisualStyleBackColor = False
        Me.btnBuscarLote.Visible = False
        '
        'txtLote
        '
        Me.txtLote.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLote.Location = New System.Drawing.Point(136, 3)
        Me.txtLote.MaxLength = 150
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Size = New System.Drawing.Size(110, 27)
        Me.txtLote.TabIndex = 0
        Me.txtLote.Visible = False
        '
        'chLote
        '
        Me.chLote.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chLote.Location = New System.Drawing.Point(4, 7)
        Me.chLote.Name = "chLote"
        Me.chLote.Size = New System.Drawing.Size(119, 22)
        Me.chLote.TabIndex = 5
        Me.chLote.Text = "Nº Lote"
        '
        'pUbicacion
        '
        Me.pUbicacion.Controls.Add(Me.cbHilera)
        Me.pUbicacion.Controls.Add(Me.cbAlmacen)
        Me.pUbicacion.Controls.Add(Me.cbAltura)
        Me.pUbicacion.Controls.Add(Me.chUbicacion)
        Me.pUbicacion.Controls.Add(Me.Label5)
        Me.pUbicacion.Controls.Add(Me.Label9)
        Me.pUbicacion.Controls.Add(Me.cbPasillo)
        Me.pUbicacion.Controls.Add(Me.Label7)
        Me.pUbicacion.Dock = System.Windows.Forms.DockStyle.Top
        Me.pUbicacion.Location = New System.Drawing.Point(3, 153)
        Me.pUbicacion.Name = "pUbicacion"
        Me.pUbicacion.Size = New System.Drawing.Size(713, 34)
        Me.pUbicacion.TabIndex = 4
        '
        'cbAlmacen
        '
        Me.cbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlmacen.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAlmacen.FormattingEnabled = True
        Me.cbAlmacen.Location = New System.Drawing.Point(136, 3)
        Me.cbAlmacen.Name = "cbAlmacen"
        Me.cbAlmacen.Size = New System.Drawing.Size(165, 26)
        Me.cbAlmacen.TabIndex = 0
        Me.cbAlmacen.Visible = False
        '
        'cbAltura
        '
        Me.cbAltura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAltura.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAltura.FormattingEnabled = True
        Me.cbAltura.Location = New System.Drawing.Point(642, 3)
        Me.cbAltura.Name = "cbAltura"
        Me.cbAltura.Size = New System.Drawing.Size(65, 26)
        Me.cbAltura.TabIndex = 3
        Me.cbAltura.Visible = False
        '
        'chUbicacion
        '
        Me.chUbicacion.AutoSize = True
        Me.chUbicacion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chUbicacion.Location = New System.Drawing.Point(4, 7)
        Me.chUbicacion.Name = "chUbicacion"
        Me.chUbicacion.Size = New System.Drawing.Size(105, 22)
        Me.chUbicacion.TabIndex = 300
        Me.chUbicacion.Text = "Ubicación"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(306, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 18)
        Me.Label5.TabIndex = 294
        Me.Label5.Text = "Pasillo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(576, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 18)
        Me.Label9.TabIndex = 298
        Me.Label9.Text = "Altura:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label9.Visible = False
        '
        'cbPasillo
        '
        Me.cbPasillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasillo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPasillo.FormattingEnabled = True
        Me.cbPasillo.Location = New System.Drawing.Point(375, 3)
        Me.cbPasillo.Name = "cbPasillo"
        Me.cbPasillo.Size = New System.Drawing.Size(65, 26)
        Me.cbPasillo.TabIndex = 1
        Me.cbPasillo.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(445, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 18)
        Me.Label7.TabIndex = 296
        Me.Label7.Text = "Hilera:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label7.Visible = False
        '
        'cbHilera
        '
        Me.cbHilera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHilera.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHilera.FormattingEnabled = True
        Me.cbHilera.Location = New System.Drawing.Point(506, 3)
        Me.cbHilera.Name = "cbHilera"
        Me.cbHilera.Size = New System.Drawing.Size(65, 26)
        Me.cbHilera.TabIndex = 2
        Me.cbHilera.Visible = False
        '
        'pArticulo
        '
        Me.pArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.pArticulo.Controls.Add(Me.txtReferencia)
        Me.pArticulo.Controls.Add(Me.txtArticulo)
        Me.pArticulo.Controls.Add(Me.chArticulo)
        Me.pArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pArticulo.Location = New System.Drawing.Point(3, 119)
        Me.pArticulo.Name = "pArticulo"
        Me.pArticulo.Size = New System.Drawing.Size(713, 34)
        Me.pArticulo.TabIndex = 3
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(667, 3)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(40, 27)
        Me.btnBuscarArticulo.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulo, "Buscar Artículo")
        Me.btnBuscarArticulo.UseVisualStyleBackColor = False
        Me.btnBuscarArticulo.Visible = False
        '
        'txtReferencia
        '
        Me.txtReferencia.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(136, 3)
        Me.txtReferencia.Margin = New System.Windows.Forms.Padding(0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(110, 27)
        Me.txtReferencia.TabIndex = 0
        Me.txtReferencia.Visible = False
        '
        'txtArticulo
        '
        Me.txtArticulo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(251, 3)
        Me.txtArticulo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(413, 27)
        Me.txtArticulo.TabIndex = 1
        Me.txtArticulo.Visible = False
        '
        'chArticulo
        '
        Me.chArticulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chArticulo.Location = New System.Drawing.Point(4, 9)
        Me.chArticulo.Name = "chArticulo"
        Me.chArticulo.Size = New System.Drawing.Size(119, 26)
        Me.chArticulo.TabIndex = 165
        Me.chArticulo.Text = "Artículo"
        '
        'pDocumento
        '
        Me.pDocumento.Controls.Add(Me.txtDocumento)
        Me.pDocumento.Controls.Add(Me.chDocumento)
        Me.pDocumento.Dock = System.Windows.Forms.DockStyle.Top
        Me.pDocumento.Location = New System.Drawing.Point(3, 85)
        Me.pDocumento.Name = "pDocumento"
        Me.pDocumento.Size = New System.Drawing.Size(713, 34)
        Me.pDocumento.TabIndex = 2
        '
        'txtDocumento
        '
        Me.txtDocumento.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.Location = New System.Drawing.Point(136, 3)
        Me.txtDocumento.MaxLength = 150
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(110, 27)
        Me.txtDocumento.TabIndex = 0
        Me.txtDocumento.Visible = False
        '
        'chDocumento
        '
        Me.chDocumento.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chDocumento.Location = New System.Drawing.Point(4, 7)
        Me.chDocumento.Name = "chDocumento"
        Me.chDocumento.Size = New System.Drawing.Size(119, 22)
        Me.chDocumento.TabIndex = 5
        Me.chDocumento.Text = "Nº Docum."
        '
        'pTipoDocumento
        '
        Me.pTipoDocumento.Controls.Add(Me.cbTipoDocumento)
        Me.pTipoDocumento.Controls.Add(Me.chTipoDocumento)
        Me.pTipoDocumento.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTipoDocumento.Location = New System.Drawing.Point(3, 51)
        Me.pTipoDocumento.Name = "pTipoDocumento"
        Me.pTipoDocumento.Size = New System.Drawing.Size(713, 34)
        Me.pTipoDocumento.TabIndex = 1
        '
        'cbTipoDocumento
        '
        Me.cbTipoDocumento.BackColor = System.Drawing.SystemColors.Window
        Me.cbTipoDocumento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoDocumento.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoDocumento.FormattingEnabled = True
        Me.cbTipoDocumento.Location = New System.Drawing.Point(136, 4)
        Me.cbTipoDocumento.Name = "cbTipoDocumento"
        Me.cbTipoDocumento.Size = New System.Drawing.Size(145, 26)
        Me.cbTipoDocumento.TabIndex = 0
        Me.cbTipoDocumento.Visible = False
        '
        'chTipoDocumento
        '
        Me.chTipoDocumento.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoDocumento.Location = New System.Drawing.Point(4, 7)
        Me.chTipoDocumento.Name = "chTipoDocumento"
        Me.chTipoDocumento.Size = New System.Drawing.Size(134, 25)
        Me.chTipoDocumento.TabIndex = 168
        Me.chTipoDocumento.Text = "Tipo Documento"
        '
        'pFecha
        '
        Me.pFecha.Controls.Add(Me.Label2)
        Me.pFecha.Controls.Add(Me.dtDesde)
        Me.pFecha.Controls.Add(Me.Label4)
        Me.pFecha.Controls.Add(Me.dtHasta)
        Me.pFecha.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFecha.Location = New System.Drawing.Point(3, 17)
        Me.pFecha.Name = "pFecha"
        Me.pFecha.Size = New System.Drawing.Size(713, 34)
        Me.pFecha.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(44, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 24)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtDesde
        '
        Me.dtDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDesde.Location = New System.Drawing.Point(136, 3)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(178, 27)
        Me.dtDesde.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(320, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 23)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHasta
        '
        Me.dtHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHasta.Location = New System.Drawing.Point(399, 3)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(180, 27)
        Me.dtHasta.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnFiltrar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(716, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(554, 242)
        Me.Panel2.TabIndex = 172
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(16, 206)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(93, 31)
        Me.btnFiltrar.TabIndex = 0
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.dgMovimientos)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 304)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1273, 411)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Listado de Movimientos de Stock"
        '
        'dgMovimientos
        '
        Me.dgMovimientos.AllowUserToAddRows = False
        Me.dgMovimientos.AllowUserToDeleteRows = False
        Me.dgMovimientos.AllowUserToResizeRows = False
        Me.dgMovimientos.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgMovimientos.ColumnHeadersHeight = 28
        Me.dgMovimientos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMovimientos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cID, Me.cNDocumento, Me.cTipoDocumento, Me.cFecha, Me.cReferencia, Me.cArticulo, Me.cTalla, Me.cColor, Me.cNLote, Me.cCantidad, Me.cUbicacion, Me.cOperario})
        Me.dgMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMovimientos.Location = New System.Drawing.Point(3, 57)
        Me.dgMovimientos.Name = "dgMovimientos"
        Me.dgMovimientos.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgMovimientos.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgMovimientos.RowHeadersVisible = False
        Me.dgMovimientos.RowTemplate.Height = 18
        Me.dgMovimientos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgMovimientos.ShowEditingIcon = False
        Me.dgMovimientos.Size = New System.Drawing.Size(1267, 351)
        Me.dgMovimientos.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnVerDocumento)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1267, 40)
        Me.Panel1.TabIndex = 1
        Me.Panel1.Visible = False
        '
        'btnVerDocumento
        '
        Me.btnVerDocumento.BackColor = System.Drawing.Color.White
        Me.btnVerDocumento.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerDocumento.Image = CType(resources.GetObject("btnVerDocumento.Image"), System.Drawing.Image)
        Me.btnVerDocumento.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVerDocumento.Location = New System.Drawing.Point(4, 3)
        Me.btnVerDocumento.Name = "btnVerDocumento"
        Me.btnVerDocumento.Size = New System.Drawing.Size(130, 31)
        Me.btnVerDocumento.TabIndex = 1
        Me.btnVerDocumento.TabStop = False
        Me.btnVerDocumento.Text = "Ver Documento"
        Me.btnVerDocumento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVerDocumento.UseVisualStyleBackColor = False
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(57, 39)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1273, 42)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Albarán"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NDocumento"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TipoDocumento"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Fecha"
        DataGridViewCellStyle7.Format = "dd/MM/yyyy HH:mm"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn4.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Articulo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn6.HeaderText = "B. Imponible"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn6.Width = 95
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Tipo Iva"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Color"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn8.HeaderText = "Importe Iva"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn8.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "NLote"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn9.Width = 90
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Cantidad"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº Factura"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Ubicacion"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Ubicación"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Operario"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Operario"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn12.Width = 130
        '
        'cID
        '
        Me.cID.DataPropertyName = "ID"
        Me.cID.HeaderText = "ID"
        Me.cID.Name = "cID"
        Me.cID.ReadOnly = True
        Me.cID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cID.Visible = False
        '
        'cNDocumento
        '
        Me.cNDocumento.DataPropertyName = "NDocumento"
        Me.cNDocumento.HeaderText = "Nº Docum."
        Me.cNDocumento.Name = "cNDocumento"
        Me.cNDocumento.ReadOnly = True
        Me.cNDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNDocumento.Width = 85
        '
        'cTipoDocumento
        '
        Me.cTipoDocumento.DataPropertyName = "TipoDocumento"
        Me.cTipoDocumento.HeaderText = "Tipo Docum."
        Me.cTipoDocumento.Name = "cTipoDocumento"
        Me.cTipoDocumento.ReadOnly = True
        Me.cTipoDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cFecha
        '
        Me.cFecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle8.Format = "dd/MM/yyyy HH:mm"
        Me.cFecha.DefaultCellStyle = DataGridViewCellStyle8
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 120
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.HeaderText = "Ref."
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cReferencia.Width = 85
        '
        'cArticulo
        '
        Me.cArticulo.DataPropertyName = "Articulo"
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cArticulo.Width = 200
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cTalla.Width = 90
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cColor.Width = 90
        '
        'cNLote
        '
        Me.cNLote.DataPropertyName = "NLote"
        Me.cNLote.HeaderText = "Lote"
        Me.cNLote.Name = "cNLote"
        Me.cNLote.ReadOnly = True
        Me.cNLote.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNLote.Width = 85
        '
        'cCantidad
        '
        Me.cCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle9
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCantidad.Width = 80
        '
        'cUbicacion
        '
        Me.cUbicacion.DataPropertyName = "Ubicacion"
        Me.cUbicacion.HeaderText = "Ubicación"
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cOperario
        '
        Me.cOperario.DataPropertyName = "Operario"
        Me.cOperario.HeaderText = "Operario"
        Me.cOperario.Name = "cOperario"
        Me.cOperario.ReadOnly = True
        Me.cOperario.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cOperario.Width = 130
        '
        'frmMovimientosTactil
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1273, 715)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmMovimientosTactil"
        Me.Text = "Movimientos de Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frFiltro.ResumeLayout(False)
        Me.oOperario.ResumeLayout(False)
        Me.oOperario.PerformLayout()
        Me.pLote.ResumeLayout(False)
        Me.pLote.PerformLayout()
        Me.pUbicacion.ResumeLayout(False)
        Me.pUbicacion.PerformLayout()
        Me.pArticulo.ResumeLayout(False)
        Me.pArticulo.PerformLayout()
        Me.pDocumento.ResumeLayout(False)
        Me.pDocumento.PerformLayout()
        Me.pTipoDocumento.ResumeLayout(False)
        Me.pFecha.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents txtDocumento As System.Windows.Forms.TextBox
    Friend WithEvents chDocumento As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chOperario As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    Friend WithEvents txtOperario As System.Windows.Forms.TextBox
    Friend WithEvents dgMovimientos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents chTipoDocumento As System.Windows.Forms.CheckBox
    Friend WithEvents cbTipoDocumento As System.Windows.Forms.ComboBox
    Friend WithEvents pDocumento As System.Windows.Forms.Panel
    Friend WithEvents pTipoDocumento As System.Windows.Forms.Panel
    Friend WithEvents pFecha As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents oOperario As System.Windows.Forms.Panel
    Friend WithEvents pArticulo As System.Windows.Forms.Panel
    Friend WithEvents chArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents pUbicacion As System.Windows.Forms.Panel
    Friend WithEvents cbAltura As System.Windows.Forms.ComboBox
    Friend WithEvents chUbicacion As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPasillo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbHilera As System.Windows.Forms.ComboBox
    Friend WithEvents pLote As System.Windows.Forms.Panel
    Friend WithEvents txtLote As System.Windows.Forms.TextBox
    Friend WithEvents chLote As System.Windows.Forms.CheckBox
    Friend WithEvents cbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnBuscarLote As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnVerDocumento As System.Windows.Forms.Button
End Class
