<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDetalleArticulosBultosPreparacionTermAlm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDetalleArticulosBultosPreparacionTermAlm))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbTallas = New System.Windows.Forms.GroupBox()
        Me.PanelArticulo = New System.Windows.Forms.Panel()
        Me.btnOcultar = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbCantidadTotalBultos = New System.Windows.Forms.Label()
        Me.lbCantidadTotalPreparar = New System.Windows.Forms.Label()
        Me.lbCantidad = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbMedida = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.PanelTabla = New System.Windows.Forms.Panel()
        Me.dgConceptos = New System.Windows.Forms.DataGridView()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cConcepto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadPreparar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadBultos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancelarMover = New System.Windows.Forms.Button()
        Me.btnEliminarArticulo = New System.Windows.Forms.Button()
        Me.btnPegar = New System.Windows.Forms.Button()
        Me.btnAñadirArticulo = New System.Windows.Forms.Button()
        Me.btnMover = New System.Windows.Forms.Button()
        Me.PanelError = New System.Windows.Forms.Panel()
        Me.btnOcultareError = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbTextoError = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbTipoBulto = New System.Windows.Forms.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBajarBulto = New System.Windows.Forms.Button()
        Me.btnSubirBulto = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbCliente = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbNPreparacion = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbNPedido = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBulto = New System.Windows.Forms.TextBox()
        Me.TimerLectorPuertoSerie = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPanel = New System.Windows.Forms.Timer(Me.components)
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
        Me.gbTallas.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelTabla.SuspendLayout()
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelError.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbTallas
        '
        Me.gbTallas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbTallas.Controls.Add(Me.PanelTabla)
        Me.gbTallas.Controls.Add(Me.PanelError)
        Me.gbTallas.Controls.Add(Me.PanelArticulo)
        Me.gbTallas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTallas.Location = New System.Drawing.Point(13, 210)
        Me.gbTallas.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Name = "gbTallas"
        Me.gbTallas.Padding = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Size = New System.Drawing.Size(949, 367)
        Me.gbTallas.TabIndex = 0
        Me.gbTallas.TabStop = False
        Me.gbTallas.Text = "Detalle del Bulto"
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnOcultar)
        Me.PanelArticulo.Controls.Add(Me.Label13)
        Me.PanelArticulo.Controls.Add(Me.lbCantidadTotalBultos)
        Me.PanelArticulo.Controls.Add(Me.lbCantidadTotalPreparar)
        Me.PanelArticulo.Controls.Add(Me.lbCantidad)
        Me.PanelArticulo.Controls.Add(Me.Label12)
        Me.PanelArticulo.Controls.Add(Me.Label11)
        Me.PanelArticulo.Controls.Add(Me.Label1)
        Me.PanelArticulo.Controls.Add(Me.lbMedida)
        Me.PanelArticulo.Controls.Add(Me.Label8)
        Me.PanelArticulo.Controls.Add(Me.lbColor)
        Me.PanelArticulo.Controls.Add(Me.Label3)
        Me.PanelArticulo.Controls.Add(Me.lbTalla)
        Me.PanelArticulo.Controls.Add(Me.Label2)
        Me.PanelArticulo.Controls.Add(Me.lbArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(8, 20)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(933, 339)
        Me.PanelArticulo.TabIndex = 234
        Me.PanelArticulo.Visible = False
        '
        'btnOcultar
        '
        Me.btnOcultar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOcultar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOcultar.Image = CType(resources.GetObject("btnOcultar.Image"), System.Drawing.Image)
        Me.btnOcultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOcultar.Location = New System.Drawing.Point(410, 279)
        Me.btnOcultar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOcultar.Name = "btnOcultar"
        Me.btnOcultar.Size = New System.Drawing.Size(113, 58)
        Me.btnOcultar.TabIndex = 244
        Me.btnOcultar.Text = "Ocultar"
        Me.btnOcultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOcultar.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(625, 143)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(227, 32)
        Me.Label13.TabIndex = 240
        Me.Label13.Text = "C. Total Bultos:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantidadTotalBultos
        '
        Me.lbCantidadTotalBultos.BackColor = System.Drawing.Color.LightSalmon
        Me.lbCantidadTotalBultos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadTotalBultos.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadTotalBultos.Location = New System.Drawing.Point(631, 175)
        Me.lbCantidadTotalBultos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantidadTotalBultos.Name = "lbCantidadTotalBultos"
        Me.lbCantidadTotalBultos.Size = New System.Drawing.Size(298, 99)
        Me.lbCantidadTotalBultos.TabIndex = 243
        Me.lbCantidadTotalBultos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidadTotalPreparar
        '
        Me.lbCantidadTotalPreparar.BackColor = System.Drawing.Color.PaleGreen
        Me.lbCantidadTotalPreparar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadTotalPreparar.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidadTotalPreparar.Location = New System.Drawing.Point(320, 175)
        Me.lbCantidadTotalPreparar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantidadTotalPreparar.Name = "lbCantidadTotalPreparar"
        Me.lbCantidadTotalPreparar.Size = New System.Drawing.Size(298, 99)
        Me.lbCantidadTotalPreparar.TabIndex = 242
        Me.lbCantidadTotalPreparar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCantidad
        '
        Me.lbCantidad.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidad.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCantidad.Location = New System.Drawing.Point(9, 175)
        Me.lbCantidad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantidad.Name = "lbCantidad"
        Me.lbCantidad.Size = New System.Drawing.Size(298, 99)
        Me.lbCantidad.TabIndex = 241
        Me.lbCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(314, 143)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(260, 32)
        Me.Label12.TabIndex = 239
        Me.Label12.Text = "C. Total Preparar:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 143)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(227, 32)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Cantidad Bulto:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(645, 92)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 32)
        Me.Label1.TabIndex = 237
        Me.Label1.Text = "Medida:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbMedida
        '
        Me.lbMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMedida.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMedida.Location = New System.Drawing.Point(776, 88)
        Me.lbMedida.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbMedida.Name = "lbMedida"
        Me.lbMedida.Size = New System.Drawing.Size(153, 39)
        Me.lbMedida.TabIndex = 236
        Me.lbMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(40, 92)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 32)
        Me.Label8.TabIndex = 235
        Me.Label8.Text = "Color:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(145, 88)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(210, 39)
        Me.lbColor.TabIndex = 234
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(374, 92)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 32)
        Me.Label3.TabIndex = 233
        Me.Label3.Text = "Talla:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(472, 88)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(153, 39)
        Me.lbTalla.TabIndex = 232
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 32)
        Me.Label2.TabIndex = 231
        Me.Label2.Text = "Artículo:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(145, 7)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(784, 72)
        Me.lbArticulo.TabIndex = 132
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTabla
        '
        Me.PanelTabla.Controls.Add(Me.dgConceptos)
        Me.PanelTabla.Controls.Add(Me.btnCancelarMover)
        Me.PanelTabla.Controls.Add(Me.btnEliminarArticulo)
        Me.PanelTabla.Controls.Add(Me.btnPegar)
        Me.PanelTabla.Controls.Add(Me.btnAñadirArticulo)
        Me.PanelTabla.Controls.Add(Me.btnMover)
        Me.PanelTabla.Location = New System.Drawing.Point(8, 20)
        Me.PanelTabla.Name = "PanelTabla"
        Me.PanelTabla.Size = New System.Drawing.Size(934, 339)
        Me.PanelTabla.TabIndex = 235
        '
        'dgConceptos
        '
        Me.dgConceptos.AllowUserToAddRows = False
        Me.dgConceptos.AllowUserToResizeColumns = False
        Me.dgConceptos.AllowUserToResizeRows = False
        Me.dgConceptos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgConceptos.ColumnHeadersHeight = 38
        Me.dgConceptos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgConceptos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cReferencia, Me.cConcepto, Me.cColor, Me.cTalla, Me.cCantidad, Me.cCantidadPreparar, Me.cCantidadBultos, Me.cNMedida, Me.cCantidadMedida, Me.cNArticulo})
        Me.dgConceptos.Location = New System.Drawing.Point(0, 0)
        Me.dgConceptos.Margin = New System.Windows.Forms.Padding(4)
        Me.dgConceptos.Name = "dgConceptos"
        Me.dgConceptos.RowHeadersVisible = False
        Me.dgConceptos.RowHeadersWidth = 43
        Me.dgConceptos.RowTemplate.Height = 40
        Me.dgConceptos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgConceptos.Size = New System.Drawing.Size(859, 339)
        Me.dgConceptos.TabIndex = 214
        '
        'cReferencia
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cReferencia.DefaultCellStyle = DataGridViewCellStyle1
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cConcepto
        '
        Me.cConcepto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cConcepto.DefaultCellStyle = DataGridViewCellStyle2
        Me.cConcepto.HeaderText = "Concepto"
        Me.cConcepto.Name = "cConcepto"
        Me.cConcepto.ReadOnly = True
        Me.cConcepto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle3
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle4
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 60
        '
        'cCantidad
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle5
        Me.cCantidad.HeaderText = "Cantidad Bulto"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 80
        '
        'cCantidadPreparar
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparar.DefaultCellStyle = DataGridViewCellStyle6
        Me.cCantidadPreparar.HeaderText = "C. Total Preparar"
        Me.cCantidadPreparar.Name = "cCantidadPreparar"
        Me.cCantidadPreparar.ReadOnly = True
        Me.cCantidadPreparar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadPreparar.Width = 80
        '
        'cCantidadBultos
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadBultos.DefaultCellStyle = DataGridViewCellStyle7
        Me.cCantidadBultos.HeaderText = "C.Total Bultos"
        Me.cCantidadBultos.Name = "cCantidadBultos"
        Me.cCantidadBultos.ReadOnly = True
        Me.cCantidadBultos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadBultos.Width = 80
        '
        'cNMedida
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNMedida.DefaultCellStyle = DataGridViewCellStyle8
        Me.cNMedida.HeaderText = "Medida"
        Me.cNMedida.Name = "cNMedida"
        Me.cNMedida.ReadOnly = True
        Me.cNMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNMedida.Width = 70
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.HeaderText = "Cantidad Medida"
        Me.cCantidadMedida.Name = "cCantidadMedida"
        Me.cCantidadMedida.ReadOnly = True
        Me.cCantidadMedida.Visible = False
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "Nº Articulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Visible = False
        '
        'btnCancelarMover
        '
        Me.btnCancelarMover.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelarMover.BackColor = System.Drawing.Color.White
        Me.btnCancelarMover.Enabled = False
        Me.btnCancelarMover.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarMover.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancelarMover.Image = CType(resources.GetObject("btnCancelarMover.Image"), System.Drawing.Image)
        Me.btnCancelarMover.Location = New System.Drawing.Point(867, 272)
        Me.btnCancelarMover.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelarMover.Name = "btnCancelarMover"
        Me.btnCancelarMover.Size = New System.Drawing.Size(66, 60)
        Me.btnCancelarMover.TabIndex = 233
        Me.btnCancelarMover.Text = "Cancel"
        Me.btnCancelarMover.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnCancelarMover, "Añadir Ubicación")
        Me.btnCancelarMover.UseVisualStyleBackColor = False
        '
        'btnEliminarArticulo
        '
        Me.btnEliminarArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminarArticulo.BackColor = System.Drawing.Color.White
        Me.btnEliminarArticulo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEliminarArticulo.Image = CType(resources.GetObject("btnEliminarArticulo.Image"), System.Drawing.Image)
        Me.btnEliminarArticulo.Location = New System.Drawing.Point(867, 68)
        Me.btnEliminarArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEliminarArticulo.Name = "btnEliminarArticulo"
        Me.btnEliminarArticulo.Size = New System.Drawing.Size(66, 60)
        Me.btnEliminarArticulo.TabIndex = 229
        Me.btnEliminarArticulo.Text = "Elim."
        Me.btnEliminarArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnEliminarArticulo, "Añadir Ubicación")
        Me.btnEliminarArticulo.UseVisualStyleBackColor = False
        '
        'btnPegar
        '
        Me.btnPegar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPegar.BackColor = System.Drawing.Color.White
        Me.btnPegar.Enabled = False
        Me.btnPegar.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPegar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPegar.Image = CType(resources.GetObject("btnPegar.Image"), System.Drawing.Image)
        Me.btnPegar.Location = New System.Drawing.Point(867, 204)
        Me.btnPegar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPegar.Name = "btnPegar"
        Me.btnPegar.Size = New System.Drawing.Size(66, 60)
        Me.btnPegar.TabIndex = 232
        Me.btnPegar.Text = "Pegar"
        Me.btnPegar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnPegar, "Añadir Ubicación")
        Me.btnPegar.UseVisualStyleBackColor = False
        '
        'btnAñadirArticulo
        '
        Me.btnAñadirArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAñadirArticulo.BackColor = System.Drawing.Color.White
        Me.btnAñadirArticulo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirArticulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAñadirArticulo.Image = CType(resources.GetObject("btnAñadirArticulo.Image"), System.Drawing.Image)
        Me.btnAñadirArticulo.Location = New System.Drawing.Point(867, 0)
        Me.btnAñadirArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAñadirArticulo.Name = "btnAñadirArticulo"
        Me.btnAñadirArticulo.Size = New System.Drawing.Size(66, 60)
        Me.btnAñadirArticulo.TabIndex = 230
        Me.btnAñadirArticulo.Text = "Añadir"
        Me.btnAñadirArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadirArticulo, "Añadir Ubicación")
        Me.btnAñadirArticulo.UseVisualStyleBackColor = False
        '
        'btnMover
        '
        Me.btnMover.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMover.BackColor = System.Drawing.Color.White
        Me.btnMover.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMover.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnMover.Image = CType(resources.GetObject("btnMover.Image"), System.Drawing.Image)
        Me.btnMover.Location = New System.Drawing.Point(867, 136)
        Me.btnMover.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMover.Name = "btnMover"
        Me.btnMover.Size = New System.Drawing.Size(66, 60)
        Me.btnMover.TabIndex = 231
        Me.btnMover.Text = "Mover"
        Me.btnMover.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnMover, "Añadir Ubicación")
        Me.btnMover.UseVisualStyleBackColor = False
        '
        'PanelError
        '
        Me.PanelError.Controls.Add(Me.btnOcultareError)
        Me.PanelError.Controls.Add(Me.Label4)
        Me.PanelError.Controls.Add(Me.lbTextoError)
        Me.PanelError.Location = New System.Drawing.Point(8, 20)
        Me.PanelError.Name = "PanelError"
        Me.PanelError.Size = New System.Drawing.Size(933, 339)
        Me.PanelError.TabIndex = 236
        Me.PanelError.Visible = False
        '
        'btnOcultareError
        '
        Me.btnOcultareError.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnOcultareError.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOcultareError.Image = CType(resources.GetObject("btnOcultareError.Image"), System.Drawing.Image)
        Me.btnOcultareError.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOcultareError.Location = New System.Drawing.Point(410, 279)
        Me.btnOcultareError.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOcultareError.Name = "btnOcultareError"
        Me.btnOcultareError.Size = New System.Drawing.Size(113, 58)
        Me.btnOcultareError.TabIndex = 244
        Me.btnOcultareError.Text = "Ocultar"
        Me.btnOcultareError.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOcultareError.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 19)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(406, 32)
        Me.Label4.TabIndex = 240
        Me.Label4.Text = "Error Introduciendo Artículo:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTextoError
        '
        Me.lbTextoError.BackColor = System.Drawing.Color.LightSalmon
        Me.lbTextoError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTextoError.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTextoError.Location = New System.Drawing.Point(14, 60)
        Me.lbTextoError.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTextoError.Name = "lbTextoError"
        Me.lbTextoError.Size = New System.Drawing.Size(915, 204)
        Me.lbTextoError.TabIndex = 243
        Me.lbTextoError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(318, 92)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 23)
        Me.Label14.TabIndex = 216
        Me.Label14.Text = "Tipo de Bulto:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTipoBulto
        '
        Me.lbTipoBulto.BackColor = System.Drawing.SystemColors.Window
        Me.lbTipoBulto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoBulto.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoBulto.Location = New System.Drawing.Point(322, 118)
        Me.lbTipoBulto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTipoBulto.Name = "lbTipoBulto"
        Me.lbTipoBulto.Size = New System.Drawing.Size(632, 84)
        Me.lbTipoBulto.TabIndex = 215
        Me.lbTipoBulto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(339, 585)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(123, 58)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(513, 585)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(123, 58)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnBajarBulto
        '
        Me.btnBajarBulto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBajarBulto.BackColor = System.Drawing.Color.White
        Me.btnBajarBulto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBajarBulto.ForeColor = System.Drawing.Color.Green
        Me.btnBajarBulto.Image = CType(resources.GetObject("btnBajarBulto.Image"), System.Drawing.Image)
        Me.btnBajarBulto.Location = New System.Drawing.Point(223, 152)
        Me.btnBajarBulto.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBajarBulto.Name = "btnBajarBulto"
        Me.btnBajarBulto.Size = New System.Drawing.Size(78, 50)
        Me.btnBajarBulto.TabIndex = 228
        Me.btnBajarBulto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnBajarBulto, "Añadir Ubicación")
        Me.btnBajarBulto.UseVisualStyleBackColor = False
        '
        'btnSubirBulto
        '
        Me.btnSubirBulto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubirBulto.BackColor = System.Drawing.Color.White
        Me.btnSubirBulto.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubirBulto.ForeColor = System.Drawing.Color.Green
        Me.btnSubirBulto.Image = CType(resources.GetObject("btnSubirBulto.Image"), System.Drawing.Image)
        Me.btnSubirBulto.Location = New System.Drawing.Point(223, 94)
        Me.btnSubirBulto.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSubirBulto.Name = "btnSubirBulto"
        Me.btnSubirBulto.Size = New System.Drawing.Size(78, 50)
        Me.btnSubirBulto.TabIndex = 227
        Me.btnSubirBulto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnSubirBulto, "Añadir Ubicación")
        Me.btnSubirBulto.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(79, 47)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Cliente:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(157, 42)
        Me.lbCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(797, 28)
        Me.lbCliente.TabIndex = 131
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 18)
        Me.Label7.TabIndex = 134
        Me.Label7.Text = "Nº Preparación:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPreparacion
        '
        Me.lbNPreparacion.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPreparacion.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPreparacion.Location = New System.Drawing.Point(157, 9)
        Me.lbNPreparacion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNPreparacion.Name = "lbNPreparacion"
        Me.lbNPreparacion.Size = New System.Drawing.Size(175, 28)
        Me.lbNPreparacion.TabIndex = 133
        Me.lbNPreparacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(421, 14)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 18)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "Nº Pedido:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNPedido
        '
        Me.lbNPedido.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNPedido.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPedido.Location = New System.Drawing.Point(524, 9)
        Me.lbNPedido.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNPedido.Name = "lbNPedido"
        Me.lbNPedido.Size = New System.Drawing.Size(175, 28)
        Me.lbNPedido.TabIndex = 135
        Me.lbNPedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.lbNPedido)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbNPreparacion)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbCliente)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(975, 81)
        Me.Panel1.TabIndex = 137
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 25)
        Me.Label5.TabIndex = 230
        Me.Label5.Text = "Bulto Actual:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBulto
        '
        Me.txtBulto.Font = New System.Drawing.Font("Verdana", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBulto.Location = New System.Drawing.Point(21, 118)
        Me.txtBulto.Name = "txtBulto"
        Me.txtBulto.Size = New System.Drawing.Size(195, 85)
        Me.txtBulto.TabIndex = 232
        Me.txtBulto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TimerLectorPuertoSerie
        '
        Me.TimerLectorPuertoSerie.Interval = 200
        '
        'TimerPanel
        '
        Me.TimerPanel.Interval = 5000
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Alm."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn5.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn6.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn8.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cantidad Medida"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº Articulo"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'dlgDetalleArticulosBultosPreparacionTermAlm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(975, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtBulto)
        Me.Controls.Add(Me.lbTipoBulto)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnBajarBulto)
        Me.Controls.Add(Me.btnSubirBulto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbTallas)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDetalleArticulosBultosPreparacionTermAlm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detalle de Bultos"
        Me.gbTallas.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelTabla.ResumeLayout(False)
        CType(Me.dgConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelError.ResumeLayout(False)
        Me.PanelError.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbTallas As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparacion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbNPedido As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgConceptos As System.Windows.Forms.DataGridView
    Friend WithEvents btnBajarBulto As System.Windows.Forms.Button
    Friend WithEvents btnSubirBulto As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTipoBulto As System.Windows.Forms.Label
    Friend WithEvents txtBulto As System.Windows.Forms.TextBox
    Friend WithEvents btnEliminarArticulo As System.Windows.Forms.Button
    Friend WithEvents btnAñadirArticulo As System.Windows.Forms.Button
    Friend WithEvents btnMover As System.Windows.Forms.Button
    Friend WithEvents btnCancelarMover As System.Windows.Forms.Button
    Friend WithEvents btnPegar As System.Windows.Forms.Button
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConcepto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadBultos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimerLectorPuertoSerie As System.Windows.Forms.Timer
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbMedida As System.Windows.Forms.Label
    Friend WithEvents lbCantidadTotalBultos As System.Windows.Forms.Label
    Friend WithEvents lbCantidadTotalPreparar As System.Windows.Forms.Label
    Friend WithEvents lbCantidad As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PanelTabla As System.Windows.Forms.Panel
    Friend WithEvents btnOcultar As System.Windows.Forms.Button
    Friend WithEvents TimerPanel As System.Windows.Forms.Timer
    Friend WithEvents PanelError As System.Windows.Forms.Panel
    Friend WithEvents btnOcultareError As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbTextoError As System.Windows.Forms.Label
End Class
