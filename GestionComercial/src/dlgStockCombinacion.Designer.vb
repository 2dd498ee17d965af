<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStockCombinacion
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgStockCombinacion))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbStock = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.gbReferencias = New System.Windows.Forms.GroupBox()
        Me.dgReferenciasClientes = New GestionComercial.DataGridViewIntro()
        Me.cNClienteRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cClienteRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasRefCli = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dgReferenciasProveedores = New GestionComercial.DataGridViewIntro()
        Me.cNProveedorRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProveedorRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarrasRefPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgStockAlmacenes = New System.Windows.Forms.DataGridView()
        Me.cNAlmacenStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomAlmacenStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStockMinimo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnUbicacionesStock = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnAsignarCodigoBarras = New System.Windows.Forms.Button()
        Me.txtCodBarras = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCodBarras2 = New System.Windows.Forms.TextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ckCombinacionDisponible = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbStock.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.gbReferencias.SuspendLayout()
        CType(Me.dgReferenciasClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dgReferenciasProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgStockAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel16.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbStock
        '
        Me.gbStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbStock.Controls.Add(Me.TableLayoutPanel2)
        Me.gbStock.Controls.Add(Me.Panel15)
        Me.gbStock.Enabled = False
        Me.gbStock.Location = New System.Drawing.Point(12, 35)
        Me.gbStock.Name = "gbStock"
        Me.gbStock.Size = New System.Drawing.Size(922, 343)
        Me.gbStock.TabIndex = 0
        Me.gbStock.TabStop = False
        Me.gbStock.Text = "Datos de Stock y Codificación"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.gbReferencias, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox9, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(407, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(512, 324)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'gbReferencias
        '
        Me.gbReferencias.Controls.Add(Me.dgReferenciasClientes)
        Me.gbReferencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbReferencias.Location = New System.Drawing.Point(3, 3)
        Me.gbReferencias.Name = "gbReferencias"
        Me.gbReferencias.Size = New System.Drawing.Size(506, 156)
        Me.gbReferencias.TabIndex = 0
        Me.gbReferencias.TabStop = False
        Me.gbReferencias.Text = "Referencias y Cod. Barras Clientes de la Combinación"
        '
        'dgReferenciasClientes
        '
        Me.dgReferenciasClientes.AllowUserToResizeColumns = False
        Me.dgReferenciasClientes.AllowUserToResizeRows = False
        Me.dgReferenciasClientes.ColumnHeadersHeight = 21
        Me.dgReferenciasClientes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgReferenciasClientes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNClienteRefCli, Me.cClienteRefCli, Me.cReferenciaRefCli, Me.cCodBarrasRefCli})
        Me.dgReferenciasClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgReferenciasClientes.Location = New System.Drawing.Point(3, 16)
        Me.dgReferenciasClientes.Name = "dgReferenciasClientes"
        Me.dgReferenciasClientes.RowHeadersWidth = 25
        Me.dgReferenciasClientes.RowTemplate.Height = 18
        Me.dgReferenciasClientes.Size = New System.Drawing.Size(500, 137)
        Me.dgReferenciasClientes.TabIndex = 0
        '
        'cNClienteRefCli
        '
        Me.cNClienteRefCli.Frozen = True
        Me.cNClienteRefCli.HeaderText = "Cod."
        Me.cNClienteRefCli.Name = "cNClienteRefCli"
        Me.cNClienteRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNClienteRefCli.Width = 70
        '
        'cClienteRefCli
        '
        Me.cClienteRefCli.Frozen = True
        Me.cClienteRefCli.HeaderText = "Cliente"
        Me.cClienteRefCli.Name = "cClienteRefCli"
        Me.cClienteRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cClienteRefCli.Width = 180
        '
        'cReferenciaRefCli
        '
        Me.cReferenciaRefCli.Frozen = True
        Me.cReferenciaRefCli.HeaderText = "Referencia"
        Me.cReferenciaRefCli.MaxInputLength = 50
        Me.cReferenciaRefCli.Name = "cReferenciaRefCli"
        Me.cReferenciaRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodBarrasRefCli
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cCodBarrasRefCli.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCodBarrasRefCli.Frozen = True
        Me.cCodBarrasRefCli.HeaderText = "C. Barras"
        Me.cCodBarrasRefCli.MaxInputLength = 20
        Me.cCodBarrasRefCli.Name = "cCodBarrasRefCli"
        Me.cCodBarrasRefCli.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.dgReferenciasProveedores)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 165)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(506, 156)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Referencias y Cod. Barras Proveedores de la Combinación"
        '
        'dgReferenciasProveedores
        '
        Me.dgReferenciasProveedores.AllowUserToResizeColumns = False
        Me.dgReferenciasProveedores.AllowUserToResizeRows = False
        Me.dgReferenciasProveedores.ColumnHeadersHeight = 21
        Me.dgReferenciasProveedores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgReferenciasProveedores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProveedorRefPro, Me.cProveedorRefPro, Me.cReferenciaRefPro, Me.cCodBarrasRefPro})
        Me.dgReferenciasProveedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgReferenciasProveedores.Location = New System.Drawing.Point(3, 16)
        Me.dgReferenciasProveedores.Name = "dgReferenciasProveedores"
        Me.dgReferenciasProveedores.RowHeadersWidth = 25
        Me.dgReferenciasProveedores.RowTemplate.Height = 18
        Me.dgReferenciasProveedores.Size = New System.Drawing.Size(500, 137)
        Me.dgReferenciasProveedores.TabIndex = 0
        '
        'cNProveedorRefPro
        '
        Me.cNProveedorRefPro.Frozen = True
        Me.cNProveedorRefPro.HeaderText = "Cod."
        Me.cNProveedorRefPro.Name = "cNProveedorRefPro"
        Me.cNProveedorRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProveedorRefPro.Width = 70
        '
        'cProveedorRefPro
        '
        Me.cProveedorRefPro.Frozen = True
        Me.cProveedorRefPro.HeaderText = "Proveedor"
        Me.cProveedorRefPro.Name = "cProveedorRefPro"
        Me.cProveedorRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProveedorRefPro.Width = 180
        '
        'cReferenciaRefPro
        '
        Me.cReferenciaRefPro.Frozen = True
        Me.cReferenciaRefPro.HeaderText = "Referencia"
        Me.cReferenciaRefPro.MaxInputLength = 50
        Me.cReferenciaRefPro.Name = "cReferenciaRefPro"
        Me.cReferenciaRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cCodBarrasRefPro
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cCodBarrasRefPro.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCodBarrasRefPro.Frozen = True
        Me.cCodBarrasRefPro.HeaderText = "C. Barras"
        Me.cCodBarrasRefPro.MaxInputLength = 20
        Me.cCodBarrasRefPro.Name = "cCodBarrasRefPro"
        Me.cCodBarrasRefPro.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.GroupBox1)
        Me.Panel15.Controls.Add(Me.GroupBox2)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel15.Location = New System.Drawing.Point(3, 16)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(404, 324)
        Me.Panel15.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.dgStockAlmacenes)
        Me.GroupBox1.Controls.Add(Me.Panel16)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 233)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stock de la Combinación"
        '
        'dgStockAlmacenes
        '
        Me.dgStockAlmacenes.AllowUserToAddRows = False
        Me.dgStockAlmacenes.AllowUserToDeleteRows = False
        Me.dgStockAlmacenes.AllowUserToResizeColumns = False
        Me.dgStockAlmacenes.AllowUserToResizeRows = False
        Me.dgStockAlmacenes.ColumnHeadersHeight = 21
        Me.dgStockAlmacenes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgStockAlmacenes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlmacenStock, Me.cNomAlmacenStock, Me.cStockActual, Me.cStockMinimo})
        Me.dgStockAlmacenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgStockAlmacenes.Location = New System.Drawing.Point(3, 16)
        Me.dgStockAlmacenes.Name = "dgStockAlmacenes"
        Me.dgStockAlmacenes.RowHeadersVisible = False
        Me.dgStockAlmacenes.RowHeadersWidth = 43
        Me.dgStockAlmacenes.Size = New System.Drawing.Size(389, 152)
        Me.dgStockAlmacenes.TabIndex = 7
        '
        'cNAlmacenStock
        '
        Me.cNAlmacenStock.Frozen = True
        Me.cNAlmacenStock.HeaderText = "NAlmacen"
        Me.cNAlmacenStock.Name = "cNAlmacenStock"
        Me.cNAlmacenStock.ReadOnly = True
        Me.cNAlmacenStock.Visible = False
        Me.cNAlmacenStock.Width = 5
        '
        'cNomAlmacenStock
        '
        Me.cNomAlmacenStock.Frozen = True
        Me.cNomAlmacenStock.HeaderText = "Almacén"
        Me.cNomAlmacenStock.Name = "cNomAlmacenStock"
        Me.cNomAlmacenStock.ReadOnly = True
        Me.cNomAlmacenStock.Width = 200
        '
        'cStockActual
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockActual.DefaultCellStyle = DataGridViewCellStyle3
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.MaxInputLength = 10
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        Me.cStockActual.Width = 80
        '
        'cStockMinimo
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockMinimo.DefaultCellStyle = DataGridViewCellStyle4
        Me.cStockMinimo.HeaderText = "Stock Min."
        Me.cStockMinimo.MaxInputLength = 10
        Me.cStockMinimo.Name = "cStockMinimo"
        Me.cStockMinimo.Width = 80
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Button3)
        Me.Panel16.Controls.Add(Me.btnUbicacionesStock)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(3, 168)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(389, 62)
        Me.Panel16.TabIndex = 24
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(318, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(61, 49)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Etiqueta"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = False
        '
        'btnUbicacionesStock
        '
        Me.btnUbicacionesStock.BackColor = System.Drawing.Color.White
        Me.btnUbicacionesStock.Image = CType(resources.GetObject("btnUbicacionesStock.Image"), System.Drawing.Image)
        Me.btnUbicacionesStock.Location = New System.Drawing.Point(0, 7)
        Me.btnUbicacionesStock.Name = "btnUbicacionesStock"
        Me.btnUbicacionesStock.Size = New System.Drawing.Size(312, 50)
        Me.btnUbicacionesStock.TabIndex = 4
        Me.btnUbicacionesStock.Text = "Ver Ubicaciones del Almacen Seleccionado"
        Me.btnUbicacionesStock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUbicacionesStock.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnAsignarCodigoBarras)
        Me.GroupBox2.Controls.Add(Me.txtCodBarras)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCodBarras2)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 242)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(395, 76)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Codificación de la Combinación"
        '
        'btnAsignarCodigoBarras
        '
        Me.btnAsignarCodigoBarras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAsignarCodigoBarras.Image = CType(resources.GetObject("btnAsignarCodigoBarras.Image"), System.Drawing.Image)
        Me.btnAsignarCodigoBarras.Location = New System.Drawing.Point(330, 19)
        Me.btnAsignarCodigoBarras.Name = "btnAsignarCodigoBarras"
        Me.btnAsignarCodigoBarras.Size = New System.Drawing.Size(27, 21)
        Me.btnAsignarCodigoBarras.TabIndex = 203
        Me.btnAsignarCodigoBarras.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnAsignarCodigoBarras, "Asignar Nuevo Código de Barras")
        '
        'txtCodBarras
        '
        Me.txtCodBarras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Location = New System.Drawing.Point(98, 19)
        Me.txtCodBarras.MaxLength = 15
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Size = New System.Drawing.Size(226, 21)
        Me.txtCodBarras.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 15)
        Me.Label8.TabIndex = 202
        Me.Label8.Text = "Cod. Barras :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodBarras2
        '
        Me.txtCodBarras2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras2.Location = New System.Drawing.Point(98, 46)
        Me.txtCodBarras2.MaxLength = 15
        Me.txtCodBarras2.Name = "txtCodBarras2"
        Me.txtCodBarras2.Size = New System.Drawing.Size(226, 21)
        Me.txtCodBarras2.TabIndex = 1
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(381, 384)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(476, 384)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckCombinacionDisponible
        '
        Me.ckCombinacionDisponible.AutoSize = True
        Me.ckCombinacionDisponible.Location = New System.Drawing.Point(18, 12)
        Me.ckCombinacionDisponible.Name = "ckCombinacionDisponible"
        Me.ckCombinacionDisponible.Size = New System.Drawing.Size(139, 17)
        Me.ckCombinacionDisponible.TabIndex = 3
        Me.ckCombinacionDisponible.Text = "Combinación Disponible"
        Me.ckCombinacionDisponible.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "NAlmacen"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 5
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "Stock Min."
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'dlgStockCombinacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(946, 423)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckCombinacionDisponible)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbStock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStockCombinacion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Combinacion"
        Me.gbStock.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.gbReferencias.ResumeLayout(False)
        CType(Me.dgReferenciasClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dgReferenciasProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgStockAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel16.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbStock As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gbReferencias As System.Windows.Forms.GroupBox
    Friend WithEvents dgReferenciasClientes As GestionComercial.DataGridViewIntro
    Friend WithEvents cNClienteRefCli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cClienteRefCli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaRefCli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasRefCli As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents dgReferenciasProveedores As GestionComercial.DataGridViewIntro
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents txtCodBarras2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCodBarras As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ckCombinacionDisponible As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgStockAlmacenes As System.Windows.Forms.DataGridView
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents btnUbicacionesStock As System.Windows.Forms.Button
    Friend WithEvents cNAlmacenStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomAlmacenStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNProveedorRefPro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedorRefPro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaRefPro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasRefPro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAsignarCodigoBarras As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
