<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMateriasPrimasCombinacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMateriasPrimasCombinacion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbTarifas = New System.Windows.Forms.GroupBox()
        Me.dgMateriasPrimas = New System.Windows.Forms.DataGridView()
        Me.cPorcentajeMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUdMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaMP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorMateriaPrima = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cCosteMatPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCosteTMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubTotalMateriaPrima = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.txtCosteTotal = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnEliminarMatPrima = New System.Windows.Forms.Button()
        Me.btnBuscarMatPrima = New System.Windows.Forms.Button()
        Me.btnAñadirMatPrima = New System.Windows.Forms.Button()
        Me.txtBaseMedida = New System.Windows.Forms.TextBox()
        Me.cbMedida = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ckFijarCantidad = New System.Windows.Forms.CheckBox()
        Me.gbTarifas.SuspendLayout()
        CType(Me.dgMateriasPrimas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(405, 648)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(500, 648)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTarifas
        '
        Me.gbTarifas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTarifas.Controls.Add(Me.dgMateriasPrimas)
        Me.gbTarifas.Controls.Add(Me.Panel9)
        Me.gbTarifas.Controls.Add(Me.Panel1)
        Me.gbTarifas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbTarifas.Location = New System.Drawing.Point(12, 44)
        Me.gbTarifas.Name = "gbTarifas"
        Me.gbTarifas.Size = New System.Drawing.Size(970, 598)
        Me.gbTarifas.TabIndex = 3
        Me.gbTarifas.TabStop = False
        Me.gbTarifas.Text = "Materias Primas"
        '
        'dgMateriasPrimas
        '
        Me.dgMateriasPrimas.AllowUserToResizeRows = False
        Me.dgMateriasPrimas.ColumnHeadersHeight = 21
        Me.dgMateriasPrimas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgMateriasPrimas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cPorcentajeMatPrima, Me.cCantidadMatPrima, Me.cUdMateriaPrima, Me.cNMateriaPrima, Me.cReferenciaMP, Me.cNomMateriaPrima, Me.cColorMateriaPrima, Me.cCosteMatPrima, Me.cCosteTMateriaPrima, Me.cSubTotalMateriaPrima})
        Me.dgMateriasPrimas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMateriasPrimas.Location = New System.Drawing.Point(3, 17)
        Me.dgMateriasPrimas.Name = "dgMateriasPrimas"
        Me.dgMateriasPrimas.RowHeadersWidth = 43
        Me.dgMateriasPrimas.Size = New System.Drawing.Size(932, 544)
        Me.dgMateriasPrimas.TabIndex = 10
        '
        'cPorcentajeMatPrima
        '
        Me.cPorcentajeMatPrima.HeaderText = "Porc. %"
        Me.cPorcentajeMatPrima.Name = "cPorcentajeMatPrima"
        Me.cPorcentajeMatPrima.Width = 80
        '
        'cCantidadMatPrima
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadMatPrima.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadMatPrima.HeaderText = "Cantidad"
        Me.cCantidadMatPrima.Name = "cCantidadMatPrima"
        Me.cCantidadMatPrima.Width = 80
        '
        'cUdMateriaPrima
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cUdMateriaPrima.DefaultCellStyle = DataGridViewCellStyle7
        Me.cUdMateriaPrima.HeaderText = "Ud. Medida"
        Me.cUdMateriaPrima.Name = "cUdMateriaPrima"
        Me.cUdMateriaPrima.ReadOnly = True
        '
        'cNMateriaPrima
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cNMateriaPrima.DefaultCellStyle = DataGridViewCellStyle8
        Me.cNMateriaPrima.HeaderText = "Nº Mat. Prima"
        Me.cNMateriaPrima.Name = "cNMateriaPrima"
        '
        'cReferenciaMP
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cReferenciaMP.DefaultCellStyle = DataGridViewCellStyle9
        Me.cReferenciaMP.HeaderText = "Ref."
        Me.cReferenciaMP.Name = "cReferenciaMP"
        '
        'cNomMateriaPrima
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cNomMateriaPrima.DefaultCellStyle = DataGridViewCellStyle10
        Me.cNomMateriaPrima.HeaderText = "Materia Prima"
        Me.cNomMateriaPrima.Name = "cNomMateriaPrima"
        Me.cNomMateriaPrima.Width = 200
        '
        'cColorMateriaPrima
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cColorMateriaPrima.DefaultCellStyle = DataGridViewCellStyle11
        Me.cColorMateriaPrima.HeaderText = "Color"
        Me.cColorMateriaPrima.Name = "cColorMateriaPrima"
        Me.cColorMateriaPrima.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cColorMateriaPrima.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cCosteMatPrima
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cCosteMatPrima.DefaultCellStyle = DataGridViewCellStyle12
        Me.cCosteMatPrima.HeaderText = "Pr. Uni."
        Me.cCosteMatPrima.Name = "cCosteMatPrima"
        Me.cCosteMatPrima.ReadOnly = True
        Me.cCosteMatPrima.Width = 80
        '
        'cCosteTMateriaPrima
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cCosteTMateriaPrima.DefaultCellStyle = DataGridViewCellStyle13
        Me.cCosteTMateriaPrima.HeaderText = "Coste"
        Me.cCosteTMateriaPrima.Name = "cCosteTMateriaPrima"
        Me.cCosteTMateriaPrima.ReadOnly = True
        '
        'cSubTotalMateriaPrima
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cSubTotalMateriaPrima.DefaultCellStyle = DataGridViewCellStyle14
        Me.cSubTotalMateriaPrima.HeaderText = "Subtotal"
        Me.cSubTotalMateriaPrima.Name = "cSubTotalMateriaPrima"
        Me.cSubTotalMateriaPrima.ReadOnly = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.txtCosteTotal)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(3, 561)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(932, 34)
        Me.Panel9.TabIndex = 9
        '
        'txtCosteTotal
        '
        Me.txtCosteTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCosteTotal.Location = New System.Drawing.Point(834, 6)
        Me.txtCosteTotal.MaxLength = 50
        Me.txtCosteTotal.Name = "txtCosteTotal"
        Me.txtCosteTotal.Size = New System.Drawing.Size(86, 21)
        Me.txtCosteTotal.TabIndex = 205
        Me.txtCosteTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(747, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 13)
        Me.Label21.TabIndex = 206
        Me.Label21.Text = "Coste Total :"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnEliminarMatPrima)
        Me.Panel1.Controls.Add(Me.btnBuscarMatPrima)
        Me.Panel1.Controls.Add(Me.btnAñadirMatPrima)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(935, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 578)
        Me.Panel1.TabIndex = 8
        '
        'btnEliminarMatPrima
        '
        Me.btnEliminarMatPrima.BackColor = System.Drawing.Color.White
        Me.btnEliminarMatPrima.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarMatPrima.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminarMatPrima.Image = CType(resources.GetObject("btnEliminarMatPrima.Image"), System.Drawing.Image)
        Me.btnEliminarMatPrima.Location = New System.Drawing.Point(3, 69)
        Me.btnEliminarMatPrima.Name = "btnEliminarMatPrima"
        Me.btnEliminarMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnEliminarMatPrima.TabIndex = 160
        Me.btnEliminarMatPrima.UseVisualStyleBackColor = False
        '
        'btnBuscarMatPrima
        '
        Me.btnBuscarMatPrima.BackColor = System.Drawing.Color.White
        Me.btnBuscarMatPrima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMatPrima.Image = CType(resources.GetObject("btnBuscarMatPrima.Image"), System.Drawing.Image)
        Me.btnBuscarMatPrima.Location = New System.Drawing.Point(3, 3)
        Me.btnBuscarMatPrima.Name = "btnBuscarMatPrima"
        Me.btnBuscarMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnBuscarMatPrima.TabIndex = 161
        Me.btnBuscarMatPrima.UseVisualStyleBackColor = False
        '
        'btnAñadirMatPrima
        '
        Me.btnAñadirMatPrima.BackColor = System.Drawing.Color.White
        Me.btnAñadirMatPrima.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirMatPrima.Image = CType(resources.GetObject("btnAñadirMatPrima.Image"), System.Drawing.Image)
        Me.btnAñadirMatPrima.Location = New System.Drawing.Point(3, 36)
        Me.btnAñadirMatPrima.Name = "btnAñadirMatPrima"
        Me.btnAñadirMatPrima.Size = New System.Drawing.Size(27, 27)
        Me.btnAñadirMatPrima.TabIndex = 159
        Me.btnAñadirMatPrima.UseVisualStyleBackColor = False
        '
        'txtBaseMedida
        '
        Me.txtBaseMedida.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseMedida.Location = New System.Drawing.Point(311, 17)
        Me.txtBaseMedida.MaxLength = 50
        Me.txtBaseMedida.Name = "txtBaseMedida"
        Me.txtBaseMedida.Size = New System.Drawing.Size(63, 21)
        Me.txtBaseMedida.TabIndex = 254
        Me.txtBaseMedida.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbMedida
        '
        Me.cbMedida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMedida.FormattingEnabled = True
        Me.cbMedida.Items.AddRange(New Object() {"m", "m2", "Kg", "Ud"})
        Me.cbMedida.Location = New System.Drawing.Point(380, 17)
        Me.cbMedida.Name = "cbMedida"
        Me.cbMedida.Size = New System.Drawing.Size(49, 21)
        Me.cbMedida.TabIndex = 252
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(246, 19)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 15)
        Me.Label37.TabIndex = 253
        Me.Label37.Text = "Medida :"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nº Mat. Prima"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Materia Prima"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Coste"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.HeaderText = "Pr. Uni."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn7.HeaderText = "Coste"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn8.HeaderText = "Subtotal"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn9.HeaderText = "Subtotal"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'ckFijarCantidad
        '
        Me.ckFijarCantidad.AutoSize = True
        Me.ckFijarCantidad.Location = New System.Drawing.Point(435, 19)
        Me.ckFijarCantidad.Name = "ckFijarCantidad"
        Me.ckFijarCantidad.Size = New System.Drawing.Size(90, 17)
        Me.ckFijarCantidad.TabIndex = 255
        Me.ckFijarCantidad.Text = "Fijar Cantidad"
        Me.ckFijarCantidad.UseVisualStyleBackColor = True
        '
        'dlgMateriasPrimasCombinacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 687)
        Me.ControlBox = False
        Me.Controls.Add(Me.ckFijarCantidad)
        Me.Controls.Add(Me.txtBaseMedida)
        Me.Controls.Add(Me.cbMedida)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.gbTarifas)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgMateriasPrimasCombinacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Materias Primas de la Combinación"
        Me.gbTarifas.ResumeLayout(False)
        CType(Me.dgMateriasPrimas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbTarifas As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnEliminarMatPrima As System.Windows.Forms.Button
    Friend WithEvents btnBuscarMatPrima As System.Windows.Forms.Button
    Friend WithEvents btnAñadirMatPrima As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txtCosteTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgMateriasPrimas As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtBaseMedida As System.Windows.Forms.TextBox
    Friend WithEvents cbMedida As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cPorcentajeMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUdMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaMP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorMateriaPrima As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cCosteMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCosteTMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSubTotalMateriaPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckFijarCantidad As System.Windows.Forms.CheckBox
End Class
