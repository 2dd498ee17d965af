<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigCodificacionArticulos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigCodificacionArticulos))
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.gbTallas = New System.Windows.Forms.GroupBox()
        Me.chCategoriaComoNivel3 = New System.Windows.Forms.CheckBox()
        Me.gbCodificacionEAN = New System.Windows.Forms.GroupBox()
        Me.PanelCodigosEAN = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cbTipoEAN = New System.Windows.Forms.ComboBox()
        Me.chHuecosEAN = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbEjemploCodigoEAN = New System.Windows.Forms.Label()
        Me.txtCodigoInicialEAN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPrefijoEAN = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ckEanAuto = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelReferenciaArticulo = New System.Windows.Forms.Panel()
        Me.rbNumeracionRelativa = New System.Windows.Forms.RadioButton()
        Me.rbNumeracionAbsoluta = New System.Windows.Forms.RadioButton()
        Me.cbCodigoArticulo6 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLongitudNArticulo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbEjemploFormatoArticulo = New System.Windows.Forms.Label()
        Me.cbCodigoArticulo5 = New System.Windows.Forms.ComboBox()
        Me.cbCodigoArticulo4 = New System.Windows.Forms.ComboBox()
        Me.cbCodigoArticulo3 = New System.Windows.Forms.ComboBox()
        Me.cbCodigoArticulo2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbCodigoArticulo1 = New System.Windows.Forms.ComboBox()
        Me.ckSeparador = New System.Windows.Forms.CheckBox()
        Me.txtSeparador = New System.Windows.Forms.TextBox()
        Me.ckReferenciaAuto = New System.Windows.Forms.CheckBox()
        Me.gbTallas.SuspendLayout()
        Me.gbCodificacionEAN.SuspendLayout()
        Me.PanelCodigosEAN.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelReferenciaArticulo.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(270, 355)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.TabIndex = 8
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(365, 355)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 9
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbTallas
        '
        Me.gbTallas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbTallas.Controls.Add(Me.chCategoriaComoNivel3)
        Me.gbTallas.Controls.Add(Me.gbCodificacionEAN)
        Me.gbTallas.Controls.Add(Me.GroupBox1)
        Me.gbTallas.Location = New System.Drawing.Point(12, 12)
        Me.gbTallas.Name = "gbTallas"
        Me.gbTallas.Size = New System.Drawing.Size(701, 326)
        Me.gbTallas.TabIndex = 0
        Me.gbTallas.TabStop = False
        Me.gbTallas.Text = "Codificación de los Artículos"
        '
        'chCategoriaComoNivel3
        '
        Me.chCategoriaComoNivel3.AutoSize = True
        Me.chCategoriaComoNivel3.Location = New System.Drawing.Point(28, 287)
        Me.chCategoriaComoNivel3.Name = "chCategoriaComoNivel3"
        Me.chCategoriaComoNivel3.Size = New System.Drawing.Size(221, 17)
        Me.chCategoriaComoNivel3.TabIndex = 267
        Me.chCategoriaComoNivel3.Text = "Usar Categoria Como 3er Nivel de Familia"
        Me.chCategoriaComoNivel3.UseVisualStyleBackColor = True
        '
        'gbCodificacionEAN
        '
        Me.gbCodificacionEAN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbCodificacionEAN.Controls.Add(Me.PanelCodigosEAN)
        Me.gbCodificacionEAN.Controls.Add(Me.ckEanAuto)
        Me.gbCodificacionEAN.Location = New System.Drawing.Point(6, 176)
        Me.gbCodificacionEAN.Name = "gbCodificacionEAN"
        Me.gbCodificacionEAN.Size = New System.Drawing.Size(689, 105)
        Me.gbCodificacionEAN.TabIndex = 1
        Me.gbCodificacionEAN.TabStop = False
        Me.gbCodificacionEAN.Text = "Códificación EAN en Artículos"
        '
        'PanelCodigosEAN
        '
        Me.PanelCodigosEAN.Controls.Add(Me.Label8)
        Me.PanelCodigosEAN.Controls.Add(Me.cbTipoEAN)
        Me.PanelCodigosEAN.Controls.Add(Me.chHuecosEAN)
        Me.PanelCodigosEAN.Controls.Add(Me.Label5)
        Me.PanelCodigosEAN.Controls.Add(Me.lbEjemploCodigoEAN)
        Me.PanelCodigosEAN.Controls.Add(Me.txtCodigoInicialEAN)
        Me.PanelCodigosEAN.Controls.Add(Me.Label4)
        Me.PanelCodigosEAN.Controls.Add(Me.txtPrefijoEAN)
        Me.PanelCodigosEAN.Controls.Add(Me.Label7)
        Me.PanelCodigosEAN.Location = New System.Drawing.Point(3, 36)
        Me.PanelCodigosEAN.Name = "PanelCodigosEAN"
        Me.PanelCodigosEAN.Size = New System.Drawing.Size(678, 69)
        Me.PanelCodigosEAN.TabIndex = 271
        Me.PanelCodigosEAN.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 285
        Me.Label8.Text = "Long Cód. :"
        '
        'cbTipoEAN
        '
        Me.cbTipoEAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoEAN.FormattingEnabled = True
        Me.cbTipoEAN.Items.AddRange(New Object() {"EAN 13", "EAN 8"})
        Me.cbTipoEAN.Location = New System.Drawing.Point(65, 24)
        Me.cbTipoEAN.Name = "cbTipoEAN"
        Me.cbTipoEAN.Size = New System.Drawing.Size(75, 21)
        Me.cbTipoEAN.TabIndex = 284
        '
        'chHuecosEAN
        '
        Me.chHuecosEAN.AutoSize = True
        Me.chHuecosEAN.Location = New System.Drawing.Point(146, 49)
        Me.chHuecosEAN.Name = "chHuecosEAN"
        Me.chHuecosEAN.Size = New System.Drawing.Size(169, 17)
        Me.chHuecosEAN.TabIndex = 283
        Me.chHuecosEAN.Text = "Aprovechar huecos existentes"
        Me.chHuecosEAN.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(341, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 282
        Me.Label5.Text = "Ejemplo del Código:"
        '
        'lbEjemploCodigoEAN
        '
        Me.lbEjemploCodigoEAN.BackColor = System.Drawing.SystemColors.Info
        Me.lbEjemploCodigoEAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEjemploCodigoEAN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEjemploCodigoEAN.Location = New System.Drawing.Point(447, 24)
        Me.lbEjemploCodigoEAN.Name = "lbEjemploCodigoEAN"
        Me.lbEjemploCodigoEAN.Size = New System.Drawing.Size(225, 21)
        Me.lbEjemploCodigoEAN.TabIndex = 281
        Me.lbEjemploCodigoEAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCodigoInicialEAN
        '
        Me.txtCodigoInicialEAN.Location = New System.Drawing.Point(237, 25)
        Me.txtCodigoInicialEAN.MaxLength = 12
        Me.txtCodigoInicialEAN.Name = "txtCodigoInicialEAN"
        Me.txtCodigoInicialEAN.Size = New System.Drawing.Size(95, 20)
        Me.txtCodigoInicialEAN.TabIndex = 280
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(234, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 279
        Me.Label4.Text = "Codigo Inicial EAN:"
        '
        'txtPrefijoEAN
        '
        Me.txtPrefijoEAN.Location = New System.Drawing.Point(146, 25)
        Me.txtPrefijoEAN.MaxLength = 12
        Me.txtPrefijoEAN.Name = "txtPrefijoEAN"
        Me.txtPrefijoEAN.Size = New System.Drawing.Size(85, 20)
        Me.txtPrefijoEAN.TabIndex = 278
        Me.txtPrefijoEAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(143, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 270
        Me.Label7.Text = "Prefijo Ean:"
        '
        'ckEanAuto
        '
        Me.ckEanAuto.AutoSize = True
        Me.ckEanAuto.Location = New System.Drawing.Point(22, 19)
        Me.ckEanAuto.Name = "ckEanAuto"
        Me.ckEanAuto.Size = New System.Drawing.Size(286, 17)
        Me.ckEanAuto.TabIndex = 266
        Me.ckEanAuto.Text = "Generar Códigos EAN de los Artículo Automáticamente"
        Me.ckEanAuto.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PanelReferenciaArticulo)
        Me.GroupBox1.Controls.Add(Me.ckReferenciaAuto)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(689, 151)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Referencia del Artículo"
        '
        'PanelReferenciaArticulo
        '
        Me.PanelReferenciaArticulo.Controls.Add(Me.rbNumeracionRelativa)
        Me.PanelReferenciaArticulo.Controls.Add(Me.rbNumeracionAbsoluta)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo6)
        Me.PanelReferenciaArticulo.Controls.Add(Me.Label6)
        Me.PanelReferenciaArticulo.Controls.Add(Me.txtLongitudNArticulo)
        Me.PanelReferenciaArticulo.Controls.Add(Me.Label3)
        Me.PanelReferenciaArticulo.Controls.Add(Me.Label2)
        Me.PanelReferenciaArticulo.Controls.Add(Me.lbEjemploFormatoArticulo)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo5)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo4)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo3)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo2)
        Me.PanelReferenciaArticulo.Controls.Add(Me.Label1)
        Me.PanelReferenciaArticulo.Controls.Add(Me.cbCodigoArticulo1)
        Me.PanelReferenciaArticulo.Controls.Add(Me.ckSeparador)
        Me.PanelReferenciaArticulo.Controls.Add(Me.txtSeparador)
        Me.PanelReferenciaArticulo.Location = New System.Drawing.Point(3, 36)
        Me.PanelReferenciaArticulo.Name = "PanelReferenciaArticulo"
        Me.PanelReferenciaArticulo.Size = New System.Drawing.Size(678, 110)
        Me.PanelReferenciaArticulo.TabIndex = 0
        Me.PanelReferenciaArticulo.Visible = False
        '
        'rbNumeracionRelativa
        '
        Me.rbNumeracionRelativa.AutoSize = True
        Me.rbNumeracionRelativa.Location = New System.Drawing.Point(236, 57)
        Me.rbNumeracionRelativa.Name = "rbNumeracionRelativa"
        Me.rbNumeracionRelativa.Size = New System.Drawing.Size(173, 17)
        Me.rbNumeracionRelativa.TabIndex = 8
        Me.rbNumeracionRelativa.Text = "Numeración Relativa al formato"
        Me.rbNumeracionRelativa.UseVisualStyleBackColor = True
        '
        'rbNumeracionAbsoluta
        '
        Me.rbNumeracionAbsoluta.AutoSize = True
        Me.rbNumeracionAbsoluta.Checked = True
        Me.rbNumeracionAbsoluta.Location = New System.Drawing.Point(236, 34)
        Me.rbNumeracionAbsoluta.Name = "rbNumeracionAbsoluta"
        Me.rbNumeracionAbsoluta.Size = New System.Drawing.Size(126, 17)
        Me.rbNumeracionAbsoluta.TabIndex = 7
        Me.rbNumeracionAbsoluta.TabStop = True
        Me.rbNumeracionAbsoluta.Text = "Numeración Absoluta"
        Me.rbNumeracionAbsoluta.UseVisualStyleBackColor = True
        '
        'cbCodigoArticulo6
        '
        Me.cbCodigoArticulo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo6.FormattingEnabled = True
        Me.cbCodigoArticulo6.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo6.Location = New System.Drawing.Point(581, 6)
        Me.cbCodigoArticulo6.Name = "cbCodigoArticulo6"
        Me.cbCodigoArticulo6.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo6.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(165, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 279
        Me.Label6.Text = "Dígitos"
        '
        'txtLongitudNArticulo
        '
        Me.txtLongitudNArticulo.Location = New System.Drawing.Point(146, 33)
        Me.txtLongitudNArticulo.MaxLength = 1
        Me.txtLongitudNArticulo.Name = "txtLongitudNArticulo"
        Me.txtLongitudNArticulo.Size = New System.Drawing.Size(16, 20)
        Me.txtLongitudNArticulo.TabIndex = 6
        Me.txtLongitudNArticulo.Text = "6"
        Me.txtLongitudNArticulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 13)
        Me.Label3.TabIndex = 277
        Me.Label3.Text = "Longitud Nº Artículo:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "Ejemplo del Formato:"
        '
        'lbEjemploFormatoArticulo
        '
        Me.lbEjemploFormatoArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbEjemploFormatoArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEjemploFormatoArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEjemploFormatoArticulo.Location = New System.Drawing.Point(146, 85)
        Me.lbEjemploFormatoArticulo.Name = "lbEjemploFormatoArticulo"
        Me.lbEjemploFormatoArticulo.Size = New System.Drawing.Size(520, 21)
        Me.lbEjemploFormatoArticulo.TabIndex = 275
        Me.lbEjemploFormatoArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbCodigoArticulo5
        '
        Me.cbCodigoArticulo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo5.FormattingEnabled = True
        Me.cbCodigoArticulo5.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo5.Location = New System.Drawing.Point(494, 6)
        Me.cbCodigoArticulo5.Name = "cbCodigoArticulo5"
        Me.cbCodigoArticulo5.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo5.TabIndex = 4
        '
        'cbCodigoArticulo4
        '
        Me.cbCodigoArticulo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo4.FormattingEnabled = True
        Me.cbCodigoArticulo4.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo4.Location = New System.Drawing.Point(407, 6)
        Me.cbCodigoArticulo4.Name = "cbCodigoArticulo4"
        Me.cbCodigoArticulo4.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo4.TabIndex = 3
        '
        'cbCodigoArticulo3
        '
        Me.cbCodigoArticulo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo3.FormattingEnabled = True
        Me.cbCodigoArticulo3.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo3.Location = New System.Drawing.Point(320, 6)
        Me.cbCodigoArticulo3.Name = "cbCodigoArticulo3"
        Me.cbCodigoArticulo3.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo3.TabIndex = 2
        '
        'cbCodigoArticulo2
        '
        Me.cbCodigoArticulo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo2.FormattingEnabled = True
        Me.cbCodigoArticulo2.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo2.Location = New System.Drawing.Point(233, 6)
        Me.cbCodigoArticulo2.Name = "cbCodigoArticulo2"
        Me.cbCodigoArticulo2.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(56, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 270
        Me.Label1.Text = "Formato Código:"
        '
        'cbCodigoArticulo1
        '
        Me.cbCodigoArticulo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCodigoArticulo1.FormattingEnabled = True
        Me.cbCodigoArticulo1.Items.AddRange(New Object() {"<Ninguno>", "Nº Artículo", "Categoría", "Familia", "Marca", "Temporada", "Calidad", "Subfamilia"})
        Me.cbCodigoArticulo1.Location = New System.Drawing.Point(146, 6)
        Me.cbCodigoArticulo1.Name = "cbCodigoArticulo1"
        Me.cbCodigoArticulo1.Size = New System.Drawing.Size(85, 21)
        Me.cbCodigoArticulo1.TabIndex = 0
        '
        'ckSeparador
        '
        Me.ckSeparador.AutoSize = True
        Me.ckSeparador.Location = New System.Drawing.Point(65, 61)
        Me.ckSeparador.Name = "ckSeparador"
        Me.ckSeparador.Size = New System.Drawing.Size(75, 17)
        Me.ckSeparador.TabIndex = 268
        Me.ckSeparador.Text = "Separador"
        Me.ckSeparador.UseVisualStyleBackColor = True
        '
        'txtSeparador
        '
        Me.txtSeparador.Location = New System.Drawing.Point(146, 59)
        Me.txtSeparador.MaxLength = 3
        Me.txtSeparador.Name = "txtSeparador"
        Me.txtSeparador.Size = New System.Drawing.Size(16, 20)
        Me.txtSeparador.TabIndex = 9
        Me.txtSeparador.Text = "."
        Me.txtSeparador.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSeparador.Visible = False
        '
        'ckReferenciaAuto
        '
        Me.ckReferenciaAuto.AutoSize = True
        Me.ckReferenciaAuto.Location = New System.Drawing.Point(22, 19)
        Me.ckReferenciaAuto.Name = "ckReferenciaAuto"
        Me.ckReferenciaAuto.Size = New System.Drawing.Size(261, 17)
        Me.ckReferenciaAuto.TabIndex = 0
        Me.ckReferenciaAuto.Text = "Generar Referencia del Artículo Automaticamente"
        Me.ckReferenciaAuto.UseVisualStyleBackColor = True
        '
        'dlgConfigCodificacionArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 394)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbTallas)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfigCodificacionArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de la Codificación de los Artículos"
        Me.gbTallas.ResumeLayout(False)
        Me.gbTallas.PerformLayout()
        Me.gbCodificacionEAN.ResumeLayout(False)
        Me.gbCodificacionEAN.PerformLayout()
        Me.PanelCodigosEAN.ResumeLayout(False)
        Me.PanelCodigosEAN.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelReferenciaArticulo.ResumeLayout(False)
        Me.PanelReferenciaArticulo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents gbTallas As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckReferenciaAuto As System.Windows.Forms.CheckBox
    Friend WithEvents txtSeparador As System.Windows.Forms.TextBox
    Friend WithEvents ckSeparador As System.Windows.Forms.CheckBox
    Friend WithEvents cbCodigoArticulo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelReferenciaArticulo As System.Windows.Forms.Panel
    Friend WithEvents cbCodigoArticulo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbCodigoArticulo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbCodigoArticulo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbCodigoArticulo5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbEjemploFormatoArticulo As System.Windows.Forms.Label
    Friend WithEvents txtLongitudNArticulo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbCodificacionEAN As System.Windows.Forms.GroupBox
    Friend WithEvents PanelCodigosEAN As System.Windows.Forms.Panel
    Friend WithEvents txtPrefijoEAN As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ckEanAuto As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodigoInicialEAN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbEjemploCodigoEAN As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbNumeracionRelativa As System.Windows.Forms.RadioButton
    Friend WithEvents rbNumeracionAbsoluta As System.Windows.Forms.RadioButton
    Friend WithEvents cbCodigoArticulo6 As System.Windows.Forms.ComboBox
    Friend WithEvents chHuecosEAN As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbTipoEAN As System.Windows.Forms.ComboBox
    Friend WithEvents chCategoriaComoNivel3 As System.Windows.Forms.CheckBox
End Class
