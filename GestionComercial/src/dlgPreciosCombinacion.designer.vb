<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPreciosCombinacion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPreciosCombinacion))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbStock = New System.Windows.Forms.GroupBox()
        Me.gbTarifas = New System.Windows.Forms.GroupBox()
        Me.dgTarifas = New System.Windows.Forms.DataGridView()
        Me.cNTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferenciaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFijarPrecio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cBeneficioDivisaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBeneficioPorcTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioConIVATarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioOfertaTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOfertaActivaTarifa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtPrecioCoste = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbStock.SuspendLayout()
        Me.gbTarifas.SuspendLayout()
        CType(Me.dgTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(383, 312)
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
        Me.btnCancelar.Location = New System.Drawing.Point(478, 312)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbStock
        '
        Me.gbStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbStock.Controls.Add(Me.gbTarifas)
        Me.gbStock.Controls.Add(Me.GroupBox8)
        Me.gbStock.Location = New System.Drawing.Point(12, 12)
        Me.gbStock.Name = "gbStock"
        Me.gbStock.Size = New System.Drawing.Size(926, 294)
        Me.gbStock.TabIndex = 0
        Me.gbStock.TabStop = False
        Me.gbStock.Text = "Precios de la Combinación"
        '
        'gbTarifas
        '
        Me.gbTarifas.Controls.Add(Me.dgTarifas)
        Me.gbTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTarifas.Location = New System.Drawing.Point(3, 69)
        Me.gbTarifas.Name = "gbTarifas"
        Me.gbTarifas.Size = New System.Drawing.Size(920, 222)
        Me.gbTarifas.TabIndex = 3
        Me.gbTarifas.TabStop = False
        Me.gbTarifas.Text = "Tarifas de Precios"
        '
        'dgTarifas
        '
        Me.dgTarifas.AllowUserToAddRows = False
        Me.dgTarifas.AllowUserToDeleteRows = False
        Me.dgTarifas.AllowUserToResizeColumns = False
        Me.dgTarifas.AllowUserToResizeRows = False
        Me.dgTarifas.ColumnHeadersHeight = 21
        Me.dgTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNTarifa, Me.cReferenciaTarifa, Me.cNomTarifa, Me.cFijarPrecio, Me.cBeneficioDivisaTarifa, Me.cBeneficioPorcTarifa, Me.cPrecioTarifa, Me.cPrecioConIVATarifa, Me.cPrecioOfertaTarifa, Me.cOfertaActivaTarifa})
        Me.dgTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTarifas.Location = New System.Drawing.Point(3, 16)
        Me.dgTarifas.Name = "dgTarifas"
        Me.dgTarifas.RowHeadersVisible = False
        Me.dgTarifas.RowHeadersWidth = 43
        Me.dgTarifas.Size = New System.Drawing.Size(914, 203)
        Me.dgTarifas.TabIndex = 7
        '
        'cNTarifa
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNTarifa.DefaultCellStyle = DataGridViewCellStyle1
        Me.cNTarifa.Frozen = True
        Me.cNTarifa.HeaderText = "Nº Tarifa"
        Me.cNTarifa.Name = "cNTarifa"
        Me.cNTarifa.ReadOnly = True
        Me.cNTarifa.Visible = False
        Me.cNTarifa.Width = 80
        '
        'cReferenciaTarifa
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cReferenciaTarifa.DefaultCellStyle = DataGridViewCellStyle6
        Me.cReferenciaTarifa.Frozen = True
        Me.cReferenciaTarifa.HeaderText = "Referencia"
        Me.cReferenciaTarifa.Name = "cReferenciaTarifa"
        Me.cReferenciaTarifa.ReadOnly = True
        '
        'cNomTarifa
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNomTarifa.DefaultCellStyle = DataGridViewCellStyle7
        Me.cNomTarifa.Frozen = True
        Me.cNomTarifa.HeaderText = "Tarifa"
        Me.cNomTarifa.Name = "cNomTarifa"
        Me.cNomTarifa.ReadOnly = True
        Me.cNomTarifa.Width = 220
        '
        'cFijarPrecio
        '
        Me.cFijarPrecio.Frozen = True
        Me.cFijarPrecio.HeaderText = "Fijar Precio"
        Me.cFijarPrecio.Name = "cFijarPrecio"
        Me.cFijarPrecio.Width = 80
        '
        'cBeneficioDivisaTarifa
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.cBeneficioDivisaTarifa.DefaultCellStyle = DataGridViewCellStyle8
        Me.cBeneficioDivisaTarifa.HeaderText = "Beneficio"
        Me.cBeneficioDivisaTarifa.Name = "cBeneficioDivisaTarifa"
        Me.cBeneficioDivisaTarifa.Width = 80
        '
        'cBeneficioPorcTarifa
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        Me.cBeneficioPorcTarifa.DefaultCellStyle = DataGridViewCellStyle9
        Me.cBeneficioPorcTarifa.HeaderText = "Benef. %"
        Me.cBeneficioPorcTarifa.Name = "cBeneficioPorcTarifa"
        Me.cBeneficioPorcTarifa.Width = 80
        '
        'cPrecioTarifa
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioTarifa.DefaultCellStyle = DataGridViewCellStyle10
        Me.cPrecioTarifa.HeaderText = "Precio"
        Me.cPrecioTarifa.Name = "cPrecioTarifa"
        Me.cPrecioTarifa.Width = 80
        '
        'cPrecioConIVATarifa
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioConIVATarifa.DefaultCellStyle = DataGridViewCellStyle11
        Me.cPrecioConIVATarifa.HeaderText = "Precio Con IVA"
        Me.cPrecioConIVATarifa.Name = "cPrecioConIVATarifa"
        Me.cPrecioConIVATarifa.Width = 90
        '
        'cPrecioOfertaTarifa
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioOfertaTarifa.DefaultCellStyle = DataGridViewCellStyle12
        Me.cPrecioOfertaTarifa.HeaderText = "Precio Oferta"
        Me.cPrecioOfertaTarifa.MaxInputLength = 10
        Me.cPrecioOfertaTarifa.Name = "cPrecioOfertaTarifa"
        Me.cPrecioOfertaTarifa.Width = 80
        '
        'cOfertaActivaTarifa
        '
        Me.cOfertaActivaTarifa.HeaderText = "Oferta Activa"
        Me.cOfertaActivaTarifa.Name = "cOfertaActivaTarifa"
        Me.cOfertaActivaTarifa.Width = 80
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtPrecioCoste)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(920, 53)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Datos de la Combinación Seleccionada"
        '
        'txtPrecioCoste
        '
        Me.txtPrecioCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioCoste.Location = New System.Drawing.Point(154, 20)
        Me.txtPrecioCoste.MaxLength = 50
        Me.txtPrecioCoste.Name = "txtPrecioCoste"
        Me.txtPrecioCoste.Size = New System.Drawing.Size(86, 21)
        Me.txtPrecioCoste.TabIndex = 203
        Me.txtPrecioCoste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(54, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 15)
        Me.Label16.TabIndex = 204
        Me.Label16.Text = "Precio Coste :"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Tarifa"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tarifa"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn4.HeaderText = "Beneficio"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn5.HeaderText = "Benef. %"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn6.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn7.HeaderText = "Precio Con IVA"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn8.HeaderText = "Precio Oferta"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Oferta Activa"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'dlgPreciosCombinacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 351)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbStock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPreciosCombinacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Precios de la Combinación"
        Me.gbStock.ResumeLayout(False)
        Me.gbTarifas.ResumeLayout(False)
        CType(Me.dgTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbStock As System.Windows.Forms.GroupBox
    Friend WithEvents gbTarifas As System.Windows.Forms.GroupBox
    Friend WithEvents dgTarifas As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPrecioCoste As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFijarPrecio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cBeneficioDivisaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioPorcTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioConIVATarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
