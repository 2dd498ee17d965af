<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgNuevoArticulo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgNuevoArticulo))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gbDatosGeneralesMedidas = New System.Windows.Forms.GroupBox()
        Me.rbMedidasTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbMedidasUnicas = New System.Windows.Forms.RadioButton()
        Me.gbDatosGeneralesMateriasPrimas = New System.Windows.Forms.GroupBox()
        Me.rbMateriasPrimasTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbMateriasPrimasUnicas = New System.Windows.Forms.RadioButton()
        Me.gbDatosGeneralesPrecios = New System.Windows.Forms.GroupBox()
        Me.rbPrecioTallaColor = New System.Windows.Forms.RadioButton()
        Me.rbPrecioUnico = New System.Windows.Forms.RadioButton()
        Me.gbTallasColores = New System.Windows.Forms.GroupBox()
        Me.PanelTallasColores = New System.Windows.Forms.Panel()
        Me.chTallas = New System.Windows.Forms.CheckBox()
        Me.btnTallas = New System.Windows.Forms.Button()
        Me.btnColores = New System.Windows.Forms.Button()
        Me.lbGrupoTallas = New System.Windows.Forms.Label()
        Me.lbGrupoColores = New System.Windows.Forms.Label()
        Me.chColores = New System.Windows.Forms.CheckBox()
        Me.ckTallaColor = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chCompuesto = New System.Windows.Forms.CheckBox()
        Me.chCompraVenta = New System.Windows.Forms.CheckBox()
        Me.chImportacion = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.gbDatosGeneralesMedidas.SuspendLayout()
        Me.gbDatosGeneralesMateriasPrimas.SuspendLayout()
        Me.gbDatosGeneralesPrecios.SuspendLayout()
        Me.gbTallasColores.SuspendLayout()
        Me.PanelTallasColores.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(183, 431)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(104, 27)
        Me.btnAceptar.TabIndex = 3
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(294, 431)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(104, 27)
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.gbDatosGeneralesMedidas)
        Me.GroupBox1.Controls.Add(Me.gbDatosGeneralesMateriasPrimas)
        Me.GroupBox1.Controls.Add(Me.gbDatosGeneralesPrecios)
        Me.GroupBox1.Controls.Add(Me.gbTallasColores)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(552, 414)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Definición del Nuevo Artículo"
        '
        'gbDatosGeneralesMedidas
        '
        Me.gbDatosGeneralesMedidas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatosGeneralesMedidas.Controls.Add(Me.rbMedidasTallaColor)
        Me.gbDatosGeneralesMedidas.Controls.Add(Me.rbMedidasUnicas)
        Me.gbDatosGeneralesMedidas.Location = New System.Drawing.Point(7, 260)
        Me.gbDatosGeneralesMedidas.Name = "gbDatosGeneralesMedidas"
        Me.gbDatosGeneralesMedidas.Size = New System.Drawing.Size(538, 70)
        Me.gbDatosGeneralesMedidas.TabIndex = 255
        Me.gbDatosGeneralesMedidas.TabStop = False
        Me.gbDatosGeneralesMedidas.Text = "Datos Generales de Medidas y Cubicajes"
        '
        'rbMedidasTallaColor
        '
        Me.rbMedidasTallaColor.AutoSize = True
        Me.rbMedidasTallaColor.Enabled = False
        Me.rbMedidasTallaColor.Location = New System.Drawing.Point(22, 43)
        Me.rbMedidasTallaColor.Name = "rbMedidasTallaColor"
        Me.rbMedidasTallaColor.Size = New System.Drawing.Size(384, 17)
        Me.rbMedidasTallaColor.TabIndex = 1
        Me.rbMedidasTallaColor.Text = "Artículo Con Medidas y Cubicajes por Combinación Talla-Color"
        Me.rbMedidasTallaColor.UseVisualStyleBackColor = True
        '
        'rbMedidasUnicas
        '
        Me.rbMedidasUnicas.AutoSize = True
        Me.rbMedidasUnicas.Checked = True
        Me.rbMedidasUnicas.Location = New System.Drawing.Point(22, 20)
        Me.rbMedidasUnicas.Name = "rbMedidasUnicas"
        Me.rbMedidasUnicas.Size = New System.Drawing.Size(257, 17)
        Me.rbMedidasUnicas.TabIndex = 0
        Me.rbMedidasUnicas.TabStop = True
        Me.rbMedidasUnicas.Text = "Artículo Con Medidas y Cubicajes Únicos"
        Me.rbMedidasUnicas.UseVisualStyleBackColor = True
        '
        'gbDatosGeneralesMateriasPrimas
        '
        Me.gbDatosGeneralesMateriasPrimas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatosGeneralesMateriasPrimas.Controls.Add(Me.rbMateriasPrimasTallaColor)
        Me.gbDatosGeneralesMateriasPrimas.Controls.Add(Me.rbMateriasPrimasUnicas)
        Me.gbDatosGeneralesMateriasPrimas.Location = New System.Drawing.Point(7, 336)
        Me.gbDatosGeneralesMateriasPrimas.Name = "gbDatosGeneralesMateriasPrimas"
        Me.gbDatosGeneralesMateriasPrimas.Size = New System.Drawing.Size(538, 70)
        Me.gbDatosGeneralesMateriasPrimas.TabIndex = 254
        Me.gbDatosGeneralesMateriasPrimas.TabStop = False
        Me.gbDatosGeneralesMateriasPrimas.Text = "Datos Generales de Materias Primas"
        '
        'rbMateriasPrimasTallaColor
        '
        Me.rbMateriasPrimasTallaColor.AutoSize = True
        Me.rbMateriasPrimasTallaColor.Enabled = False
        Me.rbMateriasPrimasTallaColor.Location = New System.Drawing.Point(22, 43)
        Me.rbMateriasPrimasTallaColor.Name = "rbMateriasPrimasTallaColor"
        Me.rbMateriasPrimasTallaColor.Size = New System.Drawing.Size(379, 17)
        Me.rbMateriasPrimasTallaColor.TabIndex = 248
        Me.rbMateriasPrimasTallaColor.Text = "Composición de Materias Primas por Combinación Talla-Color"
        Me.rbMateriasPrimasTallaColor.UseVisualStyleBackColor = True
        '
        'rbMateriasPrimasUnicas
        '
        Me.rbMateriasPrimasUnicas.AutoSize = True
        Me.rbMateriasPrimasUnicas.Checked = True
        Me.rbMateriasPrimasUnicas.Location = New System.Drawing.Point(22, 20)
        Me.rbMateriasPrimasUnicas.Name = "rbMateriasPrimasUnicas"
        Me.rbMateriasPrimasUnicas.Size = New System.Drawing.Size(317, 17)
        Me.rbMateriasPrimasUnicas.TabIndex = 247
        Me.rbMateriasPrimasUnicas.TabStop = True
        Me.rbMateriasPrimasUnicas.Text = "Artículo con Composición de Materias Primas Única"
        Me.rbMateriasPrimasUnicas.UseVisualStyleBackColor = True
        '
        'gbDatosGeneralesPrecios
        '
        Me.gbDatosGeneralesPrecios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.rbPrecioTallaColor)
        Me.gbDatosGeneralesPrecios.Controls.Add(Me.rbPrecioUnico)
        Me.gbDatosGeneralesPrecios.Location = New System.Drawing.Point(7, 184)
        Me.gbDatosGeneralesPrecios.Name = "gbDatosGeneralesPrecios"
        Me.gbDatosGeneralesPrecios.Size = New System.Drawing.Size(538, 70)
        Me.gbDatosGeneralesPrecios.TabIndex = 253
        Me.gbDatosGeneralesPrecios.TabStop = False
        Me.gbDatosGeneralesPrecios.Text = "Datos Generales de Precios"
        '
        'rbPrecioTallaColor
        '
        Me.rbPrecioTallaColor.AutoSize = True
        Me.rbPrecioTallaColor.Enabled = False
        Me.rbPrecioTallaColor.Location = New System.Drawing.Point(22, 43)
        Me.rbPrecioTallaColor.Name = "rbPrecioTallaColor"
        Me.rbPrecioTallaColor.Size = New System.Drawing.Size(228, 17)
        Me.rbPrecioTallaColor.TabIndex = 248
        Me.rbPrecioTallaColor.Text = "Precio por Combinación Talla-Color"
        Me.rbPrecioTallaColor.UseVisualStyleBackColor = True
        '
        'rbPrecioUnico
        '
        Me.rbPrecioUnico.AutoSize = True
        Me.rbPrecioUnico.Checked = True
        Me.rbPrecioUnico.Location = New System.Drawing.Point(22, 20)
        Me.rbPrecioUnico.Name = "rbPrecioUnico"
        Me.rbPrecioUnico.Size = New System.Drawing.Size(166, 17)
        Me.rbPrecioUnico.TabIndex = 247
        Me.rbPrecioUnico.TabStop = True
        Me.rbPrecioUnico.Text = "Artículo con Precio Único"
        Me.rbPrecioUnico.UseVisualStyleBackColor = True
        '
        'gbTallasColores
        '
        Me.gbTallasColores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTallasColores.Controls.Add(Me.PanelTallasColores)
        Me.gbTallasColores.Controls.Add(Me.ckTallaColor)
        Me.gbTallasColores.Location = New System.Drawing.Point(7, 81)
        Me.gbTallasColores.Name = "gbTallasColores"
        Me.gbTallasColores.Size = New System.Drawing.Size(536, 97)
        Me.gbTallasColores.TabIndex = 252
        Me.gbTallasColores.TabStop = False
        Me.gbTallasColores.Text = "Tallas y Colores"
        '
        'PanelTallasColores
        '
        Me.PanelTallasColores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTallasColores.Controls.Add(Me.chTallas)
        Me.PanelTallasColores.Controls.Add(Me.btnTallas)
        Me.PanelTallasColores.Controls.Add(Me.btnColores)
        Me.PanelTallasColores.Controls.Add(Me.lbGrupoTallas)
        Me.PanelTallasColores.Controls.Add(Me.lbGrupoColores)
        Me.PanelTallasColores.Controls.Add(Me.chColores)
        Me.PanelTallasColores.Location = New System.Drawing.Point(34, 38)
        Me.PanelTallasColores.Name = "PanelTallasColores"
        Me.PanelTallasColores.Size = New System.Drawing.Size(494, 53)
        Me.PanelTallasColores.TabIndex = 249
        Me.PanelTallasColores.Visible = False
        '
        'chTallas
        '
        Me.chTallas.AutoSize = True
        Me.chTallas.Location = New System.Drawing.Point(5, 4)
        Me.chTallas.Name = "chTallas"
        Me.chTallas.Size = New System.Drawing.Size(59, 17)
        Me.chTallas.TabIndex = 8
        Me.chTallas.Text = "Tallas"
        Me.chTallas.UseVisualStyleBackColor = True
        '
        'btnTallas
        '
        Me.btnTallas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTallas.BackColor = System.Drawing.Color.White
        Me.btnTallas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTallas.Image = CType(resources.GetObject("btnTallas.Image"), System.Drawing.Image)
        Me.btnTallas.Location = New System.Drawing.Point(454, 1)
        Me.btnTallas.Name = "btnTallas"
        Me.btnTallas.Size = New System.Drawing.Size(31, 21)
        Me.btnTallas.TabIndex = 210
        Me.btnTallas.UseVisualStyleBackColor = False
        Me.btnTallas.Visible = False
        '
        'btnColores
        '
        Me.btnColores.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnColores.BackColor = System.Drawing.Color.White
        Me.btnColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColores.Image = CType(resources.GetObject("btnColores.Image"), System.Drawing.Image)
        Me.btnColores.Location = New System.Drawing.Point(454, 28)
        Me.btnColores.Name = "btnColores"
        Me.btnColores.Size = New System.Drawing.Size(31, 21)
        Me.btnColores.TabIndex = 213
        Me.btnColores.UseVisualStyleBackColor = False
        Me.btnColores.Visible = False
        '
        'lbGrupoTallas
        '
        Me.lbGrupoTallas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbGrupoTallas.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupoTallas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupoTallas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupoTallas.Location = New System.Drawing.Point(94, 1)
        Me.lbGrupoTallas.Name = "lbGrupoTallas"
        Me.lbGrupoTallas.Size = New System.Drawing.Size(352, 21)
        Me.lbGrupoTallas.TabIndex = 214
        Me.lbGrupoTallas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbGrupoTallas.Visible = False
        '
        'lbGrupoColores
        '
        Me.lbGrupoColores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbGrupoColores.BackColor = System.Drawing.SystemColors.Info
        Me.lbGrupoColores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbGrupoColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbGrupoColores.Location = New System.Drawing.Point(94, 28)
        Me.lbGrupoColores.Name = "lbGrupoColores"
        Me.lbGrupoColores.Size = New System.Drawing.Size(352, 21)
        Me.lbGrupoColores.TabIndex = 215
        Me.lbGrupoColores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbGrupoColores.Visible = False
        '
        'chColores
        '
        Me.chColores.AutoSize = True
        Me.chColores.Location = New System.Drawing.Point(5, 31)
        Me.chColores.Name = "chColores"
        Me.chColores.Size = New System.Drawing.Size(70, 17)
        Me.chColores.TabIndex = 9
        Me.chColores.Text = "Colores"
        Me.chColores.UseVisualStyleBackColor = True
        '
        'ckTallaColor
        '
        Me.ckTallaColor.AutoSize = True
        Me.ckTallaColor.Location = New System.Drawing.Point(7, 19)
        Me.ckTallaColor.Name = "ckTallaColor"
        Me.ckTallaColor.Size = New System.Drawing.Size(170, 17)
        Me.ckTallaColor.TabIndex = 248
        Me.ckTallaColor.Text = "Artículo con Talla y Color"
        Me.ckTallaColor.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.chCompuesto)
        Me.GroupBox4.Controls.Add(Me.chCompraVenta)
        Me.GroupBox4.Controls.Add(Me.chImportacion)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(536, 46)
        Me.GroupBox4.TabIndex = 250
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Definición del Artículo"
        '
        'chCompuesto
        '
        Me.chCompuesto.AutoSize = True
        Me.chCompuesto.Location = New System.Drawing.Point(7, 19)
        Me.chCompuesto.Name = "chCompuesto"
        Me.chCompuesto.Size = New System.Drawing.Size(138, 17)
        Me.chCompuesto.TabIndex = 224
        Me.chCompuesto.Text = "Articulo Compuesto"
        Me.chCompuesto.UseVisualStyleBackColor = True
        '
        'chCompraVenta
        '
        Me.chCompraVenta.AutoSize = True
        Me.chCompraVenta.Location = New System.Drawing.Point(358, 19)
        Me.chCompraVenta.Name = "chCompraVenta"
        Me.chCompraVenta.Size = New System.Drawing.Size(169, 17)
        Me.chCompraVenta.TabIndex = 4
        Me.chCompraVenta.Text = "Artículo de Compraventa"
        Me.chCompraVenta.UseVisualStyleBackColor = True
        '
        'chImportacion
        '
        Me.chImportacion.AutoSize = True
        Me.chImportacion.Location = New System.Drawing.Point(168, 19)
        Me.chImportacion.Name = "chImportacion"
        Me.chImportacion.Size = New System.Drawing.Size(160, 17)
        Me.chImportacion.TabIndex = 240
        Me.chImportacion.Text = "Articulo de Importación"
        Me.chImportacion.UseVisualStyleBackColor = True
        '
        'dlgNuevoArticulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 466)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNuevoArticulo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuevo Artículo"
        Me.GroupBox1.ResumeLayout(False)
        Me.gbDatosGeneralesMedidas.ResumeLayout(False)
        Me.gbDatosGeneralesMedidas.PerformLayout()
        Me.gbDatosGeneralesMateriasPrimas.ResumeLayout(False)
        Me.gbDatosGeneralesMateriasPrimas.PerformLayout()
        Me.gbDatosGeneralesPrecios.ResumeLayout(False)
        Me.gbDatosGeneralesPrecios.PerformLayout()
        Me.gbTallasColores.ResumeLayout(False)
        Me.gbTallasColores.PerformLayout()
        Me.PanelTallasColores.ResumeLayout(False)
        Me.PanelTallasColores.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chCompuesto As System.Windows.Forms.CheckBox
    Friend WithEvents chCompraVenta As System.Windows.Forms.CheckBox
    Friend WithEvents chImportacion As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTallasColores As System.Windows.Forms.Panel
    Friend WithEvents chTallas As System.Windows.Forms.CheckBox
    Friend WithEvents btnTallas As System.Windows.Forms.Button
    Friend WithEvents btnColores As System.Windows.Forms.Button
    Friend WithEvents lbGrupoTallas As System.Windows.Forms.Label
    Friend WithEvents lbGrupoColores As System.Windows.Forms.Label
    Friend WithEvents chColores As System.Windows.Forms.CheckBox
    Friend WithEvents ckTallaColor As System.Windows.Forms.CheckBox
    Friend WithEvents gbTallasColores As System.Windows.Forms.GroupBox
    Friend WithEvents gbDatosGeneralesPrecios As System.Windows.Forms.GroupBox
    Friend WithEvents rbPrecioTallaColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrecioUnico As System.Windows.Forms.RadioButton
    Friend WithEvents gbDatosGeneralesMateriasPrimas As System.Windows.Forms.GroupBox
    Friend WithEvents rbMateriasPrimasTallaColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbMateriasPrimasUnicas As System.Windows.Forms.RadioButton
    Friend WithEvents gbDatosGeneralesMedidas As System.Windows.Forms.GroupBox
    Friend WithEvents rbMedidasTallaColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedidasUnicas As System.Windows.Forms.RadioButton
End Class
