<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturasEntrada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasEntrada))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnVer = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArchivar = New System.Windows.Forms.ToolStripButton()
        Me.btnDesarchivar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnVencimientos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnContabilidad = New System.Windows.Forms.ToolStripButton()
        Me.btnVerAlbaranes = New System.Windows.Forms.ToolStripButton()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.frFiltro = New System.Windows.Forms.GroupBox()
        Me.cbTipoOperacion = New System.Windows.Forms.ComboBox()
        Me.chTipoOperacion = New System.Windows.Forms.CheckBox()
        Me.chOperario = New System.Windows.Forms.CheckBox()
        Me.btnBuscarOperario = New System.Windows.Forms.Button()
        Me.txtOperario = New System.Windows.Forms.TextBox()
        Me.btnBuscarProveedor = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.btnNoArchivado = New System.Windows.Forms.Button()
        Me.btnArchivado = New System.Windows.Forms.Button()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chCodigo = New System.Windows.Forms.CheckBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.chProveedor = New System.Windows.Forms.CheckBox()
        Me.chFechaInicio = New System.Windows.Forms.CheckBox()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.cContabilidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNFactura = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cNFacturaProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cFecha = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cProveedor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cBaseImponible = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTipoIva = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cCobrado = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cPendiente = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalIva = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalBase = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalCob = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTotalPte = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnPedidosEDI = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnVer, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnArchivar, Me.btnDesarchivar, Me.ToolStripSeparator5, Me.btnVencimientos, Me.ToolStripSeparator4, Me.btnContabilidad, Me.btnVerAlbaranes, Me.btnImprimir, Me.btnPedidosEDI})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(992, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnVer
        '
        Me.btnVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVer.Enabled = False
        Me.btnVer.Image = CType(resources.GetObject("btnVer.Image"), System.Drawing.Image)
        Me.btnVer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(23, 22)
        Me.btnVer.Tag = ""
        Me.btnVer.ToolTipText = "Ver (F3)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnArchivar
        '
        Me.btnArchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnArchivar.Enabled = False
        Me.btnArchivar.Image = CType(resources.GetObject("btnArchivar.Image"), System.Drawing.Image)
        Me.btnArchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnArchivar.Name = "btnArchivar"
        Me.btnArchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnArchivar.ToolTipText = "Archivar"
        '
        'btnDesarchivar
        '
        Me.btnDesarchivar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDesarchivar.Enabled = False
        Me.btnDesarchivar.Image = CType(resources.GetObject("btnDesarchivar.Image"), System.Drawing.Image)
        Me.btnDesarchivar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDesarchivar.Name = "btnDesarchivar"
        Me.btnDesarchivar.Size = New System.Drawing.Size(23, 22)
        Me.btnDesarchivar.ToolTipText = "Desarchivar"
        Me.btnDesarchivar.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'btnVencimientos
        '
        Me.btnVencimientos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVencimientos.Image = CType(resources.GetObject("btnVencimientos.Image"), System.Drawing.Image)
        Me.btnVencimientos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVencimientos.Name = "btnVencimientos"
        Me.btnVencimientos.Size = New System.Drawing.Size(23, 22)
        Me.btnVencimientos.ToolTipText = "Vencimientos de las facturas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnContabilidad
        '
        Me.btnContabilidad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnContabilidad.Enabled = False
        Me.btnContabilidad.Image = CType(resources.GetObject("btnContabilidad.Image"), System.Drawing.Image)
        Me.btnContabilidad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnContabilidad.Name = "btnContabilidad"
        Me.btnContabilidad.Size = New System.Drawing.Size(23, 22)
        Me.btnContabilidad.ToolTipText = "Marcar o desmarcar facturas como contabilizadas"
        '
        'btnVerAlbaranes
        '
        Me.btnVerAlbaranes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnVerAlbaranes.Image = CType(resources.GetObject("btnVerAlbaranes.Image"), System.Drawing.Image)
        Me.btnVerAlbaranes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVerAlbaranes.Name = "btnVerAlbaranes"
        Me.btnVerAlbaranes.Size = New System.Drawing.Size(23, 22)
        Me.btnVerAlbaranes.ToolTipText = "Ver Albaranes de la Factura"
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.ToolTipText = "Imprimir Listado"
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.cbTipoOperacion)
        Me.frFiltro.Controls.Add(Me.chTipoOperacion)
        Me.frFiltro.Controls.Add(Me.chOperario)
        Me.frFiltro.Controls.Add(Me.btnBuscarOperario)
        Me.frFiltro.Controls.Add(Me.txtOperario)
        Me.frFiltro.Controls.Add(Me.btnBuscarProveedor)
        Me.frFiltro.Controls.Add(Me.Panel1)
        Me.frFiltro.Controls.Add(Me.txtCodigo)
        Me.frFiltro.Controls.Add(Me.chCodigo)
        Me.frFiltro.Controls.Add(Me.txtProveedor)
        Me.frFiltro.Controls.Add(Me.chProveedor)
        Me.frFiltro.Controls.Add(Me.chFechaInicio)
        Me.frFiltro.Controls.Add(Me.dtHasta)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.dtDesde)
        Me.frFiltro.Controls.Add(Me.Label2)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(992, 146)
        Me.frFiltro.TabIndex = 22
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'cbTipoOperacion
        '
        Me.cbTipoOperacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoOperacion.Location = New System.Drawing.Point(147, 119)
        Me.cbTipoOperacion.Name = "cbTipoOperacion"
        Me.cbTipoOperacion.Size = New System.Drawing.Size(299, 21)
        Me.cbTipoOperacion.TabIndex = 184
        Me.cbTipoOperacion.Visible = False
        '
        'chTipoOperacion
        '
        Me.chTipoOperacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoOperacion.Location = New System.Drawing.Point(15, 120)
        Me.chTipoOperacion.Name = "chTipoOperacion"
        Me.chTipoOperacion.Size = New System.Drawing.Size(134, 18)
        Me.chTipoOperacion.TabIndex = 183
        Me.chTipoOperacion.Text = "Tipo de Operación"
        '
        'chOperario
        '
        Me.chOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chOperario.Location = New System.Drawing.Point(15, 94)
        Me.chOperario.Name = "chOperario"
        Me.chOperario.Size = New System.Drawing.Size(87, 19)
        Me.chOperario.TabIndex = 165
        Me.chOperario.Text = "Operario"
        '
        'btnBuscarOperario
        '
        Me.btnBuscarOperario.BackColor = System.Drawing.Color.White
        Me.btnBuscarOperario.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarOperario.Image = CType(resources.GetObject("btnBuscarOperario.Image"), System.Drawing.Image)
        Me.btnBuscarOperario.Location = New System.Drawing.Point(616, 94)
        Me.btnBuscarOperario.Name = "btnBuscarOperario"
        Me.btnBuscarOperario.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarOperario.TabIndex = 164
        Me.btnBuscarOperario.UseVisualStyleBackColor = False
        Me.btnBuscarOperario.Visible = False
        '
        'txtOperario
        '
        Me.txtOperario.Location = New System.Drawing.Point(147, 94)
        Me.txtOperario.MaxLength = 150
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(463, 21)
        Me.txtOperario.TabIndex = 163
        Me.txtOperario.Visible = False
        Me.txtOperario.WordWrap = False
        '
        'btnBuscarProveedor
        '
        Me.btnBuscarProveedor.BackColor = System.Drawing.Color.White
        Me.btnBuscarProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProveedor.Image = CType(resources.GetObject("btnBuscarProveedor.Image"), System.Drawing.Image)
        Me.btnBuscarProveedor.Location = New System.Drawing.Point(762, 21)
        Me.btnBuscarProveedor.Name = "btnBuscarProveedor"
        Me.btnBuscarProveedor.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarProveedor.TabIndex = 162
        Me.btnBuscarProveedor.UseVisualStyleBackColor = False
        Me.btnBuscarProveedor.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnFiltrar)
        Me.Panel1.Controls.Add(Me.btnNoArchivado)
        Me.Panel1.Controls.Add(Me.btnArchivado)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(839, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(150, 126)
        Me.Panel1.TabIndex = 161
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(8, 88)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(75, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        Me.btnFiltrar.Visible = False
        '
        'btnNoArchivado
        '
        Me.btnNoArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNoArchivado.Image = CType(resources.GetObject("btnNoArchivado.Image"), System.Drawing.Image)
        Me.btnNoArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNoArchivado.Location = New System.Drawing.Point(92, 77)
        Me.btnNoArchivado.Name = "btnNoArchivado"
        Me.btnNoArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnNoArchivado.TabIndex = 122
        Me.btnNoArchivado.Visible = False
        '
        'btnArchivado
        '
        Me.btnArchivado.BackColor = System.Drawing.Color.White
        Me.btnArchivado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivado.Image = CType(resources.GetObject("btnArchivado.Image"), System.Drawing.Image)
        Me.btnArchivado.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnArchivado.Location = New System.Drawing.Point(92, 76)
        Me.btnArchivado.Name = "btnArchivado"
        Me.btnArchivado.Size = New System.Drawing.Size(40, 36)
        Me.btnArchivado.TabIndex = 121
        Me.btnArchivado.UseVisualStyleBackColor = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(147, 69)
        Me.txtCodigo.MaxLength = 150
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(93, 21)
        Me.txtCodigo.TabIndex = 160
        Me.txtCodigo.Visible = False
        '
        'chCodigo
        '
        Me.chCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCodigo.Location = New System.Drawing.Point(15, 72)
        Me.chCodigo.Name = "chCodigo"
        Me.chCodigo.Size = New System.Drawing.Size(90, 15)
        Me.chCodigo.TabIndex = 159
        Me.chCodigo.Text = "Nº Factura"
        '
        'txtProveedor
        '
        Me.txtProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProveedor.Location = New System.Drawing.Point(147, 21)
        Me.txtProveedor.MaxLength = 150
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(609, 21)
        Me.txtProveedor.TabIndex = 153
        Me.txtProveedor.Visible = False
        '
        'chProveedor
        '
        Me.chProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chProveedor.Location = New System.Drawing.Point(15, 24)
        Me.chProveedor.Name = "chProveedor"
        Me.chProveedor.Size = New System.Drawing.Size(87, 15)
        Me.chProveedor.TabIndex = 152
        Me.chProveedor.Text = "Proveedor"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(15, 48)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(90, 15)
        Me.chFechaInicio.TabIndex = 151
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(357, 45)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 150
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(303, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(204, 45)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 148
        Me.dtDesde.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Tabla)
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 171)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(992, 465)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Listado de Facturas"
        '
        'Tabla
        '
        Me.Tabla.BackColor = System.Drawing.Color.White
        Me.Tabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cContabilidad, Me.cNFactura, Me.cNFacturaProveedor, Me.cFecha, Me.cProveedor, Me.cBaseImponible, Me.cTipoIva, Me.cTotal, Me.cCobrado, Me.cPendiente})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.GridLines = True
        Me.Tabla.Location = New System.Drawing.Point(3, 17)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(986, 410)
        Me.Tabla.SmallImageList = Me.Imagenes
        Me.Tabla.TabIndex = 1
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cContabilidad
        '
        Me.cContabilidad.Text = "Contab."
        '
        'cNFactura
        '
        Me.cNFactura.Text = "Nº Factura"
        Me.cNFactura.Width = 77
        '
        'cNFacturaProveedor
        '
        Me.cNFacturaProveedor.Text = "Fra. Proveedor"
        Me.cNFacturaProveedor.Width = 100
        '
        'cFecha
        '
        Me.cFecha.Text = "Fecha"
        Me.cFecha.Width = 70
        '
        'cProveedor
        '
        Me.cProveedor.Text = "Proveedor"
        Me.cProveedor.Width = 250
        '
        'cBaseImponible
        '
        Me.cBaseImponible.Text = "B. Imponible"
        Me.cBaseImponible.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cBaseImponible.Width = 89
        '
        'cTipoIva
        '
        Me.cTipoIva.Text = "Tipo IVA"
        Me.cTipoIva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cTipoIva.Width = 0
        '
        'cTotal
        '
        Me.cTotal.Text = "Total"
        Me.cTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cTotal.Width = 80
        '
        'cCobrado
        '
        Me.cCobrado.Text = "Cobrado"
        Me.cCobrado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCobrado.Width = 80
        '
        'cPendiente
        '
        Me.cPendiente.Text = "Pendiente"
        Me.cPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cPendiente.Width = 80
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
        Me.Imagenes.Images.SetKeyName(17, "")
        Me.Imagenes.Images.SetKeyName(18, "")
        Me.Imagenes.Images.SetKeyName(19, "")
        Me.Imagenes.Images.SetKeyName(20, "")
        Me.Imagenes.Images.SetKeyName(21, "")
        Me.Imagenes.Images.SetKeyName(22, "")
        Me.Imagenes.Images.SetKeyName(23, "")
        Me.Imagenes.Images.SetKeyName(24, "")
        Me.Imagenes.Images.SetKeyName(25, "")
        Me.Imagenes.Images.SetKeyName(26, "")
        Me.Imagenes.Images.SetKeyName(27, "")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lbTotalIva)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.lbTotalBase)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.lbTotal)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lbTotalCob)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lbTotalPte)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 427)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(986, 35)
        Me.Panel2.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(237, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 168
        Me.Label8.Text = "Total IVA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(314, 8)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalIva.TabIndex = 167
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 15)
        Me.Label5.TabIndex = 166
        Me.Label5.Text = "Total Base Imp.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(129, 8)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalBase.TabIndex = 165
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(422, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 15)
        Me.Label6.TabIndex = 154
        Me.Label6.Text = "Total Fras.:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(506, 8)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(90, 21)
        Me.lbTotal.TabIndex = 153
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(605, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 15)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Total Cob.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCob
        '
        Me.lbTotalCob.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCob.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCob.Location = New System.Drawing.Point(680, 8)
        Me.lbTotalCob.Name = "lbTotalCob"
        Me.lbTotalCob.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalCob.TabIndex = 151
        Me.lbTotalCob.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(776, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Total Pte.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPte
        '
        Me.lbTotalPte.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPte.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPte.Location = New System.Drawing.Point(851, 8)
        Me.lbTotalPte.Name = "lbTotalPte"
        Me.lbTotalPte.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalPte.TabIndex = 124
        Me.lbTotalPte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'btnPedidosEDI
        '
        Me.btnPedidosEDI.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPedidosEDI.Image = CType(resources.GetObject("btnPedidosEDI.Image"), System.Drawing.Image)
        Me.btnPedidosEDI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPedidosEDI.Name = "btnPedidosEDI"
        Me.btnPedidosEDI.Size = New System.Drawing.Size(23, 22)
        Me.btnPedidosEDI.Text = "Importar Facturas EDI"
        Me.btnPedidosEDI.ToolTipText = "Importar Facturas EDI"
        '
        'frmFacturasEntrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(992, 636)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmFacturasEntrada"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Facturas de Entrada"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnArchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDesarchivar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnVencimientos As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnContabilidad As System.Windows.Forms.ToolStripButton
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents btnNoArchivado As System.Windows.Forms.Button
    Friend WithEvents btnArchivado As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents chProveedor As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProveedor As System.Windows.Forms.Button
    Friend WithEvents chOperario As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarOperario As System.Windows.Forms.Button
    Friend WithEvents txtOperario As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cContabilidad As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNFactura As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFecha As System.Windows.Forms.ColumnHeader
    Friend WithEvents cProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBaseImponible As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTipoIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCobrado As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPendiente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNFacturaProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCob As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPte As System.Windows.Forms.Label
    Friend WithEvents btnVerAlbaranes As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents cbTipoOperacion As System.Windows.Forms.ComboBox
    Friend WithEvents chTipoOperacion As System.Windows.Forms.CheckBox
    Friend WithEvents btnPedidosEDI As System.Windows.Forms.ToolStripButton
End Class
