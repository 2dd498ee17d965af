<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleComposicionArticulos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleComposicionArticulos))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbUbicacion = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbCantPreparada = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbArticulo = New System.Windows.Forms.Label
        Me.lbCantPreparar = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbDescripcion = New System.Windows.Forms.Label
        Me.lbNPreparacion = New System.Windows.Forms.Label
        Me.lbFecha = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dgArticulos = New System.Windows.Forms.DataGridView
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUbicacionAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferenciaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColorAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTallaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrepararAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPreparadoAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConfirmarAB = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cCantidadConfirmadaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedidaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticuloAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNPedidoAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNConceptoAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cIndiceAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticuloAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarras2AB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRefClienteAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasClienteAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cRefProveedorAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCodBarrasProvAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadMedidaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAlmacenAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPasilloAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cHileraAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cAlturaAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cBloqueoAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantUniAB = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.Barra.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(311, 530)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(140, 70)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(506, 530)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(140, 70)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.lbUbicacion)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.lbCantPreparada)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lbArticulo)
        Me.Panel1.Controls.Add(Me.lbCantPreparar)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbDescripcion)
        Me.Panel1.Controls.Add(Me.lbNPreparacion)
        Me.Panel1.Controls.Add(Me.lbFecha)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(959, 171)
        Me.Panel1.TabIndex = 138
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(612, 122)
        Me.Button2.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(49, 43)
        Me.Button2.TabIndex = 143
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbUbicacion
        '
        Me.lbUbicacion.BackColor = System.Drawing.SystemColors.Info
        Me.lbUbicacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbUbicacion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbUbicacion.Location = New System.Drawing.Point(824, 128)
        Me.lbUbicacion.Name = "lbUbicacion"
        Me.lbUbicacion.Size = New System.Drawing.Size(119, 28)
        Me.lbUbicacion.TabIndex = 223
        Me.lbUbicacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(551, 122)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 43)
        Me.Button1.TabIndex = 142
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantPreparada
        '
        Me.lbCantPreparada.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCantPreparada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantPreparada.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantPreparada.Location = New System.Drawing.Point(444, 122)
        Me.lbCantPreparada.Name = "lbCantPreparada"
        Me.lbCantPreparada.Size = New System.Drawing.Size(98, 43)
        Me.lbCantPreparada.TabIndex = 221
        Me.lbCantPreparada.Text = "1000"
        Me.lbCantPreparada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(721, 133)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 18)
        Me.Label11.TabIndex = 222
        Me.Label11.Text = "Ubicacion:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 133)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 18)
        Me.Label5.TabIndex = 219
        Me.Label5.Text = "Cant. Preparar:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(157, 85)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(786, 30)
        Me.lbArticulo.TabIndex = 220
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantPreparar
        '
        Me.lbCantPreparar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbCantPreparar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantPreparar.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantPreparar.Location = New System.Drawing.Point(157, 122)
        Me.lbCantPreparar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantPreparar.Name = "lbCantPreparar"
        Me.lbCantPreparar.Size = New System.Drawing.Size(98, 43)
        Me.lbCantPreparar.TabIndex = 218
        Me.lbCantPreparar.Text = "1000"
        Me.lbCantPreparar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 219
        Me.Label1.Text = "Artículo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(278, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 18)
        Me.Label9.TabIndex = 220
        Me.Label9.Text = "Cant. Preparada:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 18)
        Me.Label7.TabIndex = 134
        Me.Label7.Text = "Nº Preparación:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.SystemColors.Info
        Me.lbDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbDescripcion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.Location = New System.Drawing.Point(157, 47)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(786, 30)
        Me.lbDescripcion.TabIndex = 218
        Me.lbDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbNPreparacion
        '
        Me.lbNPreparacion.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPreparacion.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPreparacion.Location = New System.Drawing.Point(157, 10)
        Me.lbNPreparacion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNPreparacion.Name = "lbNPreparacion"
        Me.lbNPreparacion.Size = New System.Drawing.Size(175, 28)
        Me.lbNPreparacion.TabIndex = 133
        Me.lbNPreparacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFecha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFecha.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(799, 8)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(143, 30)
        Me.lbFecha.TabIndex = 217
        Me.lbFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 216
        Me.Label2.Text = "Descripción:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(615, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 18)
        Me.Label3.TabIndex = 215
        Me.Label3.Text = "Fecha Preparación:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Barra
        '
        Me.Barra.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripSeparator1})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(959, 25)
        Me.Barra.TabIndex = 140
        Me.Barra.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgArticulos)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(934, 324)
        Me.GroupBox2.TabIndex = 141
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Articulos Base Necesarios"
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToDeleteRows = False
        Me.dgArticulos.AllowUserToResizeRows = False
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacionAB, Me.cReferenciaAB, Me.cColorAB, Me.cTallaAB, Me.cPrepararAB, Me.cPreparadoAB, Me.cConfirmarAB, Me.cCantidadConfirmadaAB, Me.cMedidaAB, Me.cArticuloAB, Me.cNPedidoAB, Me.cNConceptoAB, Me.cIndiceAB, Me.cNArticuloAB, Me.cCodBarrasAB, Me.cCodBarras2AB, Me.cRefClienteAB, Me.cCodBarrasClienteAB, Me.cRefProveedorAB, Me.cCodBarrasProvAB, Me.cCantidadMedidaAB, Me.cAlmacenAB, Me.cPasilloAB, Me.cHileraAB, Me.cAlturaAB, Me.cBloqueoAB, Me.cCantUniAB})
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(3, 19)
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.RowHeadersVisible = False
        Me.dgArticulos.RowHeadersWidth = 43
        Me.dgArticulos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgArticulos.RowTemplate.Height = 30
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(928, 302)
        Me.dgArticulos.TabIndex = 3
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nº Cliente"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Preparado"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "Bultos"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Preparado"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Confirm."
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 70
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº Pedido"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 90
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "NConcepto"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Indice"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Nº Articulo"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Cod. Barras"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Cod. Bar. 2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Ref. Cliente"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Cod. B. Cli."
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ref. Prov."
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Cod. B. Prov."
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Almacen"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Bloqueo"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'cUbicacionAB
        '
        Me.cUbicacionAB.HeaderText = "Ubicacion"
        Me.cUbicacionAB.Name = "cUbicacionAB"
        Me.cUbicacionAB.ReadOnly = True
        Me.cUbicacionAB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cUbicacionAB.Visible = False
        '
        'cReferenciaAB
        '
        Me.cReferenciaAB.HeaderText = "Referencia"
        Me.cReferenciaAB.Name = "cReferenciaAB"
        Me.cReferenciaAB.ReadOnly = True
        '
        'cColorAB
        '
        Me.cColorAB.HeaderText = "Color"
        Me.cColorAB.Name = "cColorAB"
        Me.cColorAB.ReadOnly = True
        Me.cColorAB.Width = 80
        '
        'cTallaAB
        '
        Me.cTallaAB.HeaderText = "Talla"
        Me.cTallaAB.Name = "cTallaAB"
        Me.cTallaAB.ReadOnly = True
        Me.cTallaAB.Width = 70
        '
        'cPrepararAB
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrepararAB.DefaultCellStyle = DataGridViewCellStyle1
        Me.cPrepararAB.HeaderText = "Preparar"
        Me.cPrepararAB.Name = "cPrepararAB"
        Me.cPrepararAB.ReadOnly = True
        Me.cPrepararAB.Width = 80
        '
        'cPreparadoAB
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPreparadoAB.DefaultCellStyle = DataGridViewCellStyle2
        Me.cPreparadoAB.HeaderText = "Preparado"
        Me.cPreparadoAB.Name = "cPreparadoAB"
        Me.cPreparadoAB.ReadOnly = True
        Me.cPreparadoAB.Width = 90
        '
        'cConfirmarAB
        '
        Me.cConfirmarAB.HeaderText = ""
        Me.cConfirmarAB.Name = "cConfirmarAB"
        Me.cConfirmarAB.ReadOnly = True
        Me.cConfirmarAB.Visible = False
        Me.cConfirmarAB.Width = 40
        '
        'cCantidadConfirmadaAB
        '
        Me.cCantidadConfirmadaAB.HeaderText = "Confirm."
        Me.cCantidadConfirmadaAB.Name = "cCantidadConfirmadaAB"
        Me.cCantidadConfirmadaAB.ReadOnly = True
        Me.cCantidadConfirmadaAB.Visible = False
        Me.cCantidadConfirmadaAB.Width = 80
        '
        'cMedidaAB
        '
        Me.cMedidaAB.HeaderText = "Medida"
        Me.cMedidaAB.Name = "cMedidaAB"
        Me.cMedidaAB.ReadOnly = True
        Me.cMedidaAB.Width = 70
        '
        'cArticuloAB
        '
        Me.cArticuloAB.HeaderText = "Artículo"
        Me.cArticuloAB.Name = "cArticuloAB"
        Me.cArticuloAB.ReadOnly = True
        Me.cArticuloAB.Width = 200
        '
        'cNPedidoAB
        '
        Me.cNPedidoAB.HeaderText = "Nº Pedido"
        Me.cNPedidoAB.Name = "cNPedidoAB"
        Me.cNPedidoAB.ReadOnly = True
        Me.cNPedidoAB.Visible = False
        Me.cNPedidoAB.Width = 90
        '
        'cNConceptoAB
        '
        Me.cNConceptoAB.HeaderText = "NConcepto"
        Me.cNConceptoAB.Name = "cNConceptoAB"
        Me.cNConceptoAB.ReadOnly = True
        Me.cNConceptoAB.Visible = False
        '
        'cIndiceAB
        '
        Me.cIndiceAB.HeaderText = "Indice"
        Me.cIndiceAB.Name = "cIndiceAB"
        Me.cIndiceAB.ReadOnly = True
        Me.cIndiceAB.Visible = False
        '
        'cNArticuloAB
        '
        Me.cNArticuloAB.HeaderText = "Nº Articulo"
        Me.cNArticuloAB.Name = "cNArticuloAB"
        Me.cNArticuloAB.ReadOnly = True
        Me.cNArticuloAB.Visible = False
        '
        'cCodBarrasAB
        '
        Me.cCodBarrasAB.HeaderText = "Cod. Barras"
        Me.cCodBarrasAB.Name = "cCodBarrasAB"
        Me.cCodBarrasAB.ReadOnly = True
        Me.cCodBarrasAB.Visible = False
        '
        'cCodBarras2AB
        '
        Me.cCodBarras2AB.HeaderText = "Cod. Bar. 2"
        Me.cCodBarras2AB.Name = "cCodBarras2AB"
        Me.cCodBarras2AB.ReadOnly = True
        Me.cCodBarras2AB.Visible = False
        '
        'cRefClienteAB
        '
        Me.cRefClienteAB.HeaderText = "Ref. Cliente"
        Me.cRefClienteAB.Name = "cRefClienteAB"
        Me.cRefClienteAB.ReadOnly = True
        Me.cRefClienteAB.Visible = False
        '
        'cCodBarrasClienteAB
        '
        Me.cCodBarrasClienteAB.HeaderText = "Cod. B. Cli."
        Me.cCodBarrasClienteAB.Name = "cCodBarrasClienteAB"
        Me.cCodBarrasClienteAB.ReadOnly = True
        Me.cCodBarrasClienteAB.Visible = False
        '
        'cRefProveedorAB
        '
        Me.cRefProveedorAB.HeaderText = "Ref. Prov."
        Me.cRefProveedorAB.Name = "cRefProveedorAB"
        Me.cRefProveedorAB.ReadOnly = True
        Me.cRefProveedorAB.Visible = False
        '
        'cCodBarrasProvAB
        '
        Me.cCodBarrasProvAB.HeaderText = "Cod. B. Prov."
        Me.cCodBarrasProvAB.Name = "cCodBarrasProvAB"
        Me.cCodBarrasProvAB.ReadOnly = True
        Me.cCodBarrasProvAB.Visible = False
        '
        'cCantidadMedidaAB
        '
        Me.cCantidadMedidaAB.HeaderText = "Cantidad Medida"
        Me.cCantidadMedidaAB.Name = "cCantidadMedidaAB"
        Me.cCantidadMedidaAB.ReadOnly = True
        Me.cCantidadMedidaAB.Visible = False
        '
        'cAlmacenAB
        '
        Me.cAlmacenAB.HeaderText = "Almacen"
        Me.cAlmacenAB.Name = "cAlmacenAB"
        Me.cAlmacenAB.ReadOnly = True
        Me.cAlmacenAB.Visible = False
        '
        'cPasilloAB
        '
        Me.cPasilloAB.HeaderText = "Pasillo"
        Me.cPasilloAB.Name = "cPasilloAB"
        Me.cPasilloAB.ReadOnly = True
        Me.cPasilloAB.Visible = False
        '
        'cHileraAB
        '
        Me.cHileraAB.HeaderText = "Hilera"
        Me.cHileraAB.Name = "cHileraAB"
        Me.cHileraAB.ReadOnly = True
        Me.cHileraAB.Visible = False
        '
        'cAlturaAB
        '
        Me.cAlturaAB.HeaderText = "Altura"
        Me.cAlturaAB.Name = "cAlturaAB"
        Me.cAlturaAB.ReadOnly = True
        Me.cAlturaAB.Visible = False
        '
        'cBloqueoAB
        '
        Me.cBloqueoAB.HeaderText = "Bloqueo"
        Me.cBloqueoAB.Name = "cBloqueoAB"
        Me.cBloqueoAB.ReadOnly = True
        Me.cBloqueoAB.Visible = False
        '
        'cCantUniAB
        '
        Me.cCantUniAB.HeaderText = "Cant. Uni"
        Me.cCantUniAB.Name = "cCantUniAB"
        '
        'dlgDetalleComposicionArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 611)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgDetalleComposicionArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lista de Pedidos y Bultos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparacion As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgArticulos As System.Windows.Forms.DataGridView
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents lbFecha As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents lbCantPreparar As System.Windows.Forms.Label
    Friend WithEvents lbCantPreparada As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbUbicacion As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerLectorPuertoSerie As System.Windows.Forms.Timer
    Friend WithEvents cUbicacionAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrepararAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPreparadoAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConfirmarAB As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cCantidadConfirmadaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticuloAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPedidoAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNConceptoAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIndiceAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticuloAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2AB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefClienteAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasClienteAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefProveedorAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProvAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedidaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlmacenAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPasilloAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHileraAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAlturaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueoAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantUniAB As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
