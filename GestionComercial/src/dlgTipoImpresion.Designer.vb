<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class dlgTipoImpresion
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgTipoImpresion))
    Me.btnAceptar = New System.Windows.Forms.Button
    Me.btnCancelar = New System.Windows.Forms.Button
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.lbTexto = New System.Windows.Forms.Label
    Me.cbDiseño = New System.Windows.Forms.ComboBox
    Me.rbListadoCuadrante = New System.Windows.Forms.RadioButton
    Me.rbListadoLineas = New System.Windows.Forms.RadioButton
    Me.gbListadoCuadrante = New System.Windows.Forms.GroupBox
    Me.ckValorado = New System.Windows.Forms.CheckBox
    Me.ckResumen = New System.Windows.Forms.CheckBox
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.rbValorado = New System.Windows.Forms.RadioButton
    Me.rbNoValorado = New System.Windows.Forms.RadioButton
    Me.Panel1.SuspendLayout()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.gbListadoCuadrante.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'btnAceptar
    '
    Me.btnAceptar.BackColor = System.Drawing.Color.White
    Me.btnAceptar.Dock = System.Windows.Forms.DockStyle.Right
    Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
    Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnAceptar.Location = New System.Drawing.Point(164, 3)
    Me.btnAceptar.Name = "btnAceptar"
    Me.btnAceptar.Size = New System.Drawing.Size(85, 31)
    Me.btnAceptar.TabIndex = 190
    Me.btnAceptar.Text = "Aceptar"
    Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnAceptar.UseVisualStyleBackColor = False
    '
    'btnCancelar
    '
    Me.btnCancelar.BackColor = System.Drawing.Color.White
    Me.btnCancelar.Dock = System.Windows.Forms.DockStyle.Left
    Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
    Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnCancelar.Location = New System.Drawing.Point(255, 3)
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(85, 31)
    Me.btnCancelar.TabIndex = 191
    Me.btnCancelar.Text = "Cancelar"
    Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnCancelar.UseVisualStyleBackColor = False
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel1.Location = New System.Drawing.Point(0, 173)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(504, 37)
    Me.Panel1.TabIndex = 281
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.btnCancelar, 1, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.btnAceptar, 0, 0)
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(504, 37)
    Me.TableLayoutPanel1.TabIndex = 282
    '
    'lbTexto
    '
    Me.lbTexto.AutoSize = True
    Me.lbTexto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbTexto.Location = New System.Drawing.Point(12, 9)
    Me.lbTexto.Name = "lbTexto"
    Me.lbTexto.Size = New System.Drawing.Size(130, 13)
    Me.lbTexto.TabIndex = 289
    Me.lbTexto.Text = "Diseño Impresiones :"
    Me.lbTexto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'cbDiseño
    '
    Me.cbDiseño.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbDiseño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbDiseño.Location = New System.Drawing.Point(15, 25)
    Me.cbDiseño.Name = "cbDiseño"
    Me.cbDiseño.Size = New System.Drawing.Size(472, 21)
    Me.cbDiseño.TabIndex = 288
    '
    'rbListadoCuadrante
    '
    Me.rbListadoCuadrante.AutoSize = True
    Me.rbListadoCuadrante.Location = New System.Drawing.Point(22, 103)
    Me.rbListadoCuadrante.Name = "rbListadoCuadrante"
    Me.rbListadoCuadrante.Size = New System.Drawing.Size(129, 17)
    Me.rbListadoCuadrante.TabIndex = 286
    Me.rbListadoCuadrante.Text = "Listado Cuadrante"
    Me.rbListadoCuadrante.UseVisualStyleBackColor = True
    '
    'rbListadoLineas
    '
    Me.rbListadoLineas.AutoSize = True
    Me.rbListadoLineas.Checked = True
    Me.rbListadoLineas.Location = New System.Drawing.Point(22, 52)
    Me.rbListadoLineas.Name = "rbListadoLineas"
    Me.rbListadoLineas.Size = New System.Drawing.Size(105, 17)
    Me.rbListadoLineas.TabIndex = 285
    Me.rbListadoLineas.TabStop = True
    Me.rbListadoLineas.Text = "Listado Lineas"
    Me.rbListadoLineas.UseVisualStyleBackColor = True
    '
    'gbListadoCuadrante
    '
    Me.gbListadoCuadrante.Controls.Add(Me.ckValorado)
    Me.gbListadoCuadrante.Controls.Add(Me.ckResumen)
    Me.gbListadoCuadrante.Location = New System.Drawing.Point(15, 105)
    Me.gbListadoCuadrante.Name = "gbListadoCuadrante"
    Me.gbListadoCuadrante.Size = New System.Drawing.Size(339, 47)
    Me.gbListadoCuadrante.TabIndex = 287
    Me.gbListadoCuadrante.TabStop = False
    '
    'ckValorado
    '
    Me.ckValorado.AutoSize = True
    Me.ckValorado.Location = New System.Drawing.Point(175, 21)
    Me.ckValorado.Name = "ckValorado"
    Me.ckValorado.Size = New System.Drawing.Size(152, 17)
    Me.ckValorado.TabIndex = 3
    Me.ckValorado.Text = "Impresión Sin Valorar"
    Me.ckValorado.UseVisualStyleBackColor = True
    Me.ckValorado.Visible = False
    '
    'ckResumen
    '
    Me.ckResumen.AutoSize = True
    Me.ckResumen.Location = New System.Drawing.Point(25, 21)
    Me.ckResumen.Name = "ckResumen"
    Me.ckResumen.Size = New System.Drawing.Size(144, 17)
    Me.ckResumen.TabIndex = 2
    Me.ckResumen.Text = "Impresión Resumida"
    Me.ckResumen.UseVisualStyleBackColor = True
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.rbValorado)
    Me.GroupBox1.Controls.Add(Me.rbNoValorado)
    Me.GroupBox1.Location = New System.Drawing.Point(15, 52)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(339, 47)
    Me.GroupBox1.TabIndex = 288
    Me.GroupBox1.TabStop = False
    '
    'rbValorado
    '
    Me.rbValorado.AutoSize = True
    Me.rbValorado.Checked = True
    Me.rbValorado.Location = New System.Drawing.Point(24, 21)
    Me.rbValorado.Name = "rbValorado"
    Me.rbValorado.Size = New System.Drawing.Size(107, 17)
    Me.rbValorado.TabIndex = 287
    Me.rbValorado.TabStop = True
    Me.rbValorado.Text = "Imp. Valorado"
    Me.rbValorado.UseVisualStyleBackColor = True
    '
    'rbNoValorado
    '
    Me.rbNoValorado.AutoSize = True
    Me.rbNoValorado.Location = New System.Drawing.Point(137, 20)
    Me.rbNoValorado.Name = "rbNoValorado"
    Me.rbNoValorado.Size = New System.Drawing.Size(126, 17)
    Me.rbNoValorado.TabIndex = 286
    Me.rbNoValorado.Text = "Imp. No Valorado"
    Me.rbNoValorado.UseVisualStyleBackColor = True
    '
    'dlgTipoImpresion
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(504, 210)
    Me.ControlBox = False
    Me.Controls.Add(Me.rbListadoCuadrante)
    Me.Controls.Add(Me.rbListadoLineas)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.lbTexto)
    Me.Controls.Add(Me.cbDiseño)
    Me.Controls.Add(Me.gbListadoCuadrante)
    Me.Controls.Add(Me.Panel1)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.KeyPreview = True
    Me.Name = "dlgTipoImpresion"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Tipo de Impresion"
    Me.Panel1.ResumeLayout(False)
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.gbListadoCuadrante.ResumeLayout(False)
    Me.gbListadoCuadrante.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnAceptar As System.Windows.Forms.Button
  Friend WithEvents btnCancelar As System.Windows.Forms.Button
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents lbTexto As System.Windows.Forms.Label
  Friend WithEvents cbDiseño As System.Windows.Forms.ComboBox
  Friend WithEvents rbListadoCuadrante As System.Windows.Forms.RadioButton
  Friend WithEvents rbListadoLineas As System.Windows.Forms.RadioButton
  Friend WithEvents gbListadoCuadrante As System.Windows.Forms.GroupBox
  Friend WithEvents ckValorado As System.Windows.Forms.CheckBox
  Friend WithEvents ckResumen As System.Windows.Forms.CheckBox
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents rbValorado As System.Windows.Forms.RadioButton
  Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
End Class
