<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgConfigMetaTags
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgConfigMetaTags))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbURLAmigable8 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo8 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords8 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion8 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable7 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable6 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable5 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable4 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable3 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable2 = New System.Windows.Forms.ComboBox
        Me.cbURLAmigable1 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo7 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo6 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo5 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo4 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo3 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo2 = New System.Windows.Forms.ComboBox
        Me.cbMetaTitulo1 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords7 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords6 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords5 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords4 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords3 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords2 = New System.Windows.Forms.ComboBox
        Me.cbMetaKeywords1 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion7 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion6 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion5 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion4 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion3 = New System.Windows.Forms.ComboBox
        Me.cbMetaDescripcion2 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cbMetaDescripcion1 = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable8)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo8)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords8)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion8)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable7)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable6)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable5)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable4)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable3)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable2)
        Me.GroupBox1.Controls.Add(Me.cbURLAmigable1)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo7)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo6)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo5)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo4)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo3)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo2)
        Me.GroupBox1.Controls.Add(Me.cbMetaTitulo1)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords7)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords6)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords5)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords4)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords3)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords2)
        Me.GroupBox1.Controls.Add(Me.cbMetaKeywords1)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion7)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion6)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion5)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion4)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion3)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion2)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.cbMetaDescripcion1)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label47)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(977, 151)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Generación Automática de Metatags en Artículos"
        '
        'cbURLAmigable8
        '
        Me.cbURLAmigable8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable8.FormattingEnabled = True
        Me.cbURLAmigable8.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable8.Location = New System.Drawing.Point(868, 118)
        Me.cbURLAmigable8.Name = "cbURLAmigable8"
        Me.cbURLAmigable8.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable8.TabIndex = 312
        '
        'cbMetaTitulo8
        '
        Me.cbMetaTitulo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo8.FormattingEnabled = True
        Me.cbMetaTitulo8.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo8.Location = New System.Drawing.Point(868, 87)
        Me.cbMetaTitulo8.Name = "cbMetaTitulo8"
        Me.cbMetaTitulo8.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo8.TabIndex = 311
        '
        'cbMetaKeywords8
        '
        Me.cbMetaKeywords8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords8.FormattingEnabled = True
        Me.cbMetaKeywords8.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords8.Location = New System.Drawing.Point(868, 55)
        Me.cbMetaKeywords8.Name = "cbMetaKeywords8"
        Me.cbMetaKeywords8.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords8.TabIndex = 310
        '
        'cbMetaDescripcion8
        '
        Me.cbMetaDescripcion8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion8.FormattingEnabled = True
        Me.cbMetaDescripcion8.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion8.Location = New System.Drawing.Point(868, 23)
        Me.cbMetaDescripcion8.Name = "cbMetaDescripcion8"
        Me.cbMetaDescripcion8.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion8.TabIndex = 309
        '
        'cbURLAmigable7
        '
        Me.cbURLAmigable7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable7.FormattingEnabled = True
        Me.cbURLAmigable7.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable7.Location = New System.Drawing.Point(761, 118)
        Me.cbURLAmigable7.Name = "cbURLAmigable7"
        Me.cbURLAmigable7.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable7.TabIndex = 308
        '
        'cbURLAmigable6
        '
        Me.cbURLAmigable6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable6.FormattingEnabled = True
        Me.cbURLAmigable6.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable6.Location = New System.Drawing.Point(654, 118)
        Me.cbURLAmigable6.Name = "cbURLAmigable6"
        Me.cbURLAmigable6.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable6.TabIndex = 307
        '
        'cbURLAmigable5
        '
        Me.cbURLAmigable5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable5.FormattingEnabled = True
        Me.cbURLAmigable5.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable5.Location = New System.Drawing.Point(547, 118)
        Me.cbURLAmigable5.Name = "cbURLAmigable5"
        Me.cbURLAmigable5.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable5.TabIndex = 306
        '
        'cbURLAmigable4
        '
        Me.cbURLAmigable4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable4.FormattingEnabled = True
        Me.cbURLAmigable4.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable4.Location = New System.Drawing.Point(440, 118)
        Me.cbURLAmigable4.Name = "cbURLAmigable4"
        Me.cbURLAmigable4.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable4.TabIndex = 305
        '
        'cbURLAmigable3
        '
        Me.cbURLAmigable3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable3.FormattingEnabled = True
        Me.cbURLAmigable3.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable3.Location = New System.Drawing.Point(333, 118)
        Me.cbURLAmigable3.Name = "cbURLAmigable3"
        Me.cbURLAmigable3.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable3.TabIndex = 304
        '
        'cbURLAmigable2
        '
        Me.cbURLAmigable2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable2.FormattingEnabled = True
        Me.cbURLAmigable2.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable2.Location = New System.Drawing.Point(226, 118)
        Me.cbURLAmigable2.Name = "cbURLAmigable2"
        Me.cbURLAmigable2.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable2.TabIndex = 303
        '
        'cbURLAmigable1
        '
        Me.cbURLAmigable1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbURLAmigable1.FormattingEnabled = True
        Me.cbURLAmigable1.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbURLAmigable1.Location = New System.Drawing.Point(119, 118)
        Me.cbURLAmigable1.Name = "cbURLAmigable1"
        Me.cbURLAmigable1.Size = New System.Drawing.Size(101, 21)
        Me.cbURLAmigable1.TabIndex = 302
        '
        'cbMetaTitulo7
        '
        Me.cbMetaTitulo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo7.FormattingEnabled = True
        Me.cbMetaTitulo7.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo7.Location = New System.Drawing.Point(761, 87)
        Me.cbMetaTitulo7.Name = "cbMetaTitulo7"
        Me.cbMetaTitulo7.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo7.TabIndex = 301
        '
        'cbMetaTitulo6
        '
        Me.cbMetaTitulo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo6.FormattingEnabled = True
        Me.cbMetaTitulo6.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo6.Location = New System.Drawing.Point(654, 87)
        Me.cbMetaTitulo6.Name = "cbMetaTitulo6"
        Me.cbMetaTitulo6.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo6.TabIndex = 300
        '
        'cbMetaTitulo5
        '
        Me.cbMetaTitulo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo5.FormattingEnabled = True
        Me.cbMetaTitulo5.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo5.Location = New System.Drawing.Point(547, 87)
        Me.cbMetaTitulo5.Name = "cbMetaTitulo5"
        Me.cbMetaTitulo5.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo5.TabIndex = 299
        '
        'cbMetaTitulo4
        '
        Me.cbMetaTitulo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo4.FormattingEnabled = True
        Me.cbMetaTitulo4.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo4.Location = New System.Drawing.Point(440, 87)
        Me.cbMetaTitulo4.Name = "cbMetaTitulo4"
        Me.cbMetaTitulo4.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo4.TabIndex = 298
        '
        'cbMetaTitulo3
        '
        Me.cbMetaTitulo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo3.FormattingEnabled = True
        Me.cbMetaTitulo3.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo3.Location = New System.Drawing.Point(333, 87)
        Me.cbMetaTitulo3.Name = "cbMetaTitulo3"
        Me.cbMetaTitulo3.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo3.TabIndex = 297
        '
        'cbMetaTitulo2
        '
        Me.cbMetaTitulo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo2.FormattingEnabled = True
        Me.cbMetaTitulo2.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo2.Location = New System.Drawing.Point(226, 87)
        Me.cbMetaTitulo2.Name = "cbMetaTitulo2"
        Me.cbMetaTitulo2.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo2.TabIndex = 296
        '
        'cbMetaTitulo1
        '
        Me.cbMetaTitulo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaTitulo1.FormattingEnabled = True
        Me.cbMetaTitulo1.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaTitulo1.Location = New System.Drawing.Point(119, 87)
        Me.cbMetaTitulo1.Name = "cbMetaTitulo1"
        Me.cbMetaTitulo1.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaTitulo1.TabIndex = 295
        '
        'cbMetaKeywords7
        '
        Me.cbMetaKeywords7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords7.FormattingEnabled = True
        Me.cbMetaKeywords7.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords7.Location = New System.Drawing.Point(761, 55)
        Me.cbMetaKeywords7.Name = "cbMetaKeywords7"
        Me.cbMetaKeywords7.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords7.TabIndex = 294
        '
        'cbMetaKeywords6
        '
        Me.cbMetaKeywords6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords6.FormattingEnabled = True
        Me.cbMetaKeywords6.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords6.Location = New System.Drawing.Point(654, 55)
        Me.cbMetaKeywords6.Name = "cbMetaKeywords6"
        Me.cbMetaKeywords6.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords6.TabIndex = 293
        '
        'cbMetaKeywords5
        '
        Me.cbMetaKeywords5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords5.FormattingEnabled = True
        Me.cbMetaKeywords5.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords5.Location = New System.Drawing.Point(547, 55)
        Me.cbMetaKeywords5.Name = "cbMetaKeywords5"
        Me.cbMetaKeywords5.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords5.TabIndex = 292
        '
        'cbMetaKeywords4
        '
        Me.cbMetaKeywords4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords4.FormattingEnabled = True
        Me.cbMetaKeywords4.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords4.Location = New System.Drawing.Point(440, 55)
        Me.cbMetaKeywords4.Name = "cbMetaKeywords4"
        Me.cbMetaKeywords4.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords4.TabIndex = 291
        '
        'cbMetaKeywords3
        '
        Me.cbMetaKeywords3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords3.FormattingEnabled = True
        Me.cbMetaKeywords3.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords3.Location = New System.Drawing.Point(333, 55)
        Me.cbMetaKeywords3.Name = "cbMetaKeywords3"
        Me.cbMetaKeywords3.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords3.TabIndex = 290
        '
        'cbMetaKeywords2
        '
        Me.cbMetaKeywords2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords2.FormattingEnabled = True
        Me.cbMetaKeywords2.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords2.Location = New System.Drawing.Point(226, 55)
        Me.cbMetaKeywords2.Name = "cbMetaKeywords2"
        Me.cbMetaKeywords2.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords2.TabIndex = 289
        '
        'cbMetaKeywords1
        '
        Me.cbMetaKeywords1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaKeywords1.FormattingEnabled = True
        Me.cbMetaKeywords1.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaKeywords1.Location = New System.Drawing.Point(119, 55)
        Me.cbMetaKeywords1.Name = "cbMetaKeywords1"
        Me.cbMetaKeywords1.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaKeywords1.TabIndex = 288
        '
        'cbMetaDescripcion7
        '
        Me.cbMetaDescripcion7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion7.FormattingEnabled = True
        Me.cbMetaDescripcion7.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion7.Location = New System.Drawing.Point(761, 23)
        Me.cbMetaDescripcion7.Name = "cbMetaDescripcion7"
        Me.cbMetaDescripcion7.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion7.TabIndex = 287
        '
        'cbMetaDescripcion6
        '
        Me.cbMetaDescripcion6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion6.FormattingEnabled = True
        Me.cbMetaDescripcion6.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion6.Location = New System.Drawing.Point(654, 23)
        Me.cbMetaDescripcion6.Name = "cbMetaDescripcion6"
        Me.cbMetaDescripcion6.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion6.TabIndex = 286
        '
        'cbMetaDescripcion5
        '
        Me.cbMetaDescripcion5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion5.FormattingEnabled = True
        Me.cbMetaDescripcion5.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion5.Location = New System.Drawing.Point(547, 23)
        Me.cbMetaDescripcion5.Name = "cbMetaDescripcion5"
        Me.cbMetaDescripcion5.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion5.TabIndex = 285
        '
        'cbMetaDescripcion4
        '
        Me.cbMetaDescripcion4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion4.FormattingEnabled = True
        Me.cbMetaDescripcion4.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion4.Location = New System.Drawing.Point(440, 23)
        Me.cbMetaDescripcion4.Name = "cbMetaDescripcion4"
        Me.cbMetaDescripcion4.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion4.TabIndex = 284
        '
        'cbMetaDescripcion3
        '
        Me.cbMetaDescripcion3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion3.FormattingEnabled = True
        Me.cbMetaDescripcion3.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion3.Location = New System.Drawing.Point(333, 23)
        Me.cbMetaDescripcion3.Name = "cbMetaDescripcion3"
        Me.cbMetaDescripcion3.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion3.TabIndex = 283
        '
        'cbMetaDescripcion2
        '
        Me.cbMetaDescripcion2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion2.FormattingEnabled = True
        Me.cbMetaDescripcion2.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion2.Location = New System.Drawing.Point(226, 23)
        Me.cbMetaDescripcion2.Name = "cbMetaDescripcion2"
        Me.cbMetaDescripcion2.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion2.TabIndex = 282
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(4, 27)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(113, 13)
        Me.Label44.TabIndex = 278
        Me.Label44.Text = "Meta Descripción :"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbMetaDescripcion1
        '
        Me.cbMetaDescripcion1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMetaDescripcion1.FormattingEnabled = True
        Me.cbMetaDescripcion1.Items.AddRange(New Object() {"<Ninguno>", "Referencia", "Nombre", "Nombre Original", "Nº Artículo", "Familia", "Subfamilia", "Marca", "Codigo Barras", "Precio"})
        Me.cbMetaDescripcion1.Location = New System.Drawing.Point(119, 23)
        Me.cbMetaDescripcion1.Name = "cbMetaDescripcion1"
        Me.cbMetaDescripcion1.Size = New System.Drawing.Size(101, 21)
        Me.cbMetaDescripcion1.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(14, 58)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(103, 13)
        Me.Label45.TabIndex = 279
        Me.Label45.Text = "Meta Keywords :"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(28, 121)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(89, 13)
        Me.Label47.TabIndex = 281
        Me.Label47.Text = "Url Amigable :"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(39, 90)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(78, 13)
        Me.Label46.TabIndex = 280
        Me.Label46.Text = "Meta Titulo :"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(408, 170)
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
        Me.btnCancelar.Location = New System.Drawing.Point(503, 170)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.TabIndex = 9
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgConfigMetaTags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 209)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgConfigMetaTags"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración de Metatags en Artículos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbMetaDescripcion1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cbMetaDescripcion6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion7 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords7 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo7 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable7 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable6 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable5 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable4 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable3 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable2 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbURLAmigable8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaTitulo8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaKeywords8 As System.Windows.Forms.ComboBox
    Friend WithEvents cbMetaDescripcion8 As System.Windows.Forms.ComboBox
End Class
