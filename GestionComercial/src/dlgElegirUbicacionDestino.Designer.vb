<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgElegirUbicacionDestino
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgElegirUbicacionDestino))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        Me.PanelUbicacion = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbAlturas = New System.Windows.Forms.ComboBox()
        Me.cmbHileras = New System.Windows.Forms.ComboBox()
        Me.cmbPasillos = New System.Windows.Forms.ComboBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.PanelUbicacion.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnBuscar)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbAlmacenes)
        Me.GroupBox1.Controls.Add(Me.PanelUbicacion)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(673, 161)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione la nueva ubicación del stock"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Almacen:"
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenes.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAlmacenes.FormattingEnabled = True
        Me.cmbAlmacenes.Location = New System.Drawing.Point(125, 26)
        Me.cmbAlmacenes.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(486, 33)
        Me.cmbAlmacenes.TabIndex = 0
        '
        'PanelUbicacion
        '
        Me.PanelUbicacion.Controls.Add(Me.Label2)
        Me.PanelUbicacion.Controls.Add(Me.Label4)
        Me.PanelUbicacion.Controls.Add(Me.Label3)
        Me.PanelUbicacion.Controls.Add(Me.cmbAlturas)
        Me.PanelUbicacion.Controls.Add(Me.cmbHileras)
        Me.PanelUbicacion.Controls.Add(Me.cmbPasillos)
        Me.PanelUbicacion.Location = New System.Drawing.Point(28, 82)
        Me.PanelUbicacion.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.PanelUbicacion.Name = "PanelUbicacion"
        Me.PanelUbicacion.Size = New System.Drawing.Size(633, 67)
        Me.PanelUbicacion.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 18)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Pasillo:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(447, 13)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 18)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Altura:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(235, 13)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Hilera:"
        '
        'cmbAlturas
        '
        Me.cmbAlturas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlturas.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAlturas.FormattingEnabled = True
        Me.cmbAlturas.Location = New System.Drawing.Point(526, 4)
        Me.cmbAlturas.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbAlturas.Name = "cmbAlturas"
        Me.cmbAlturas.Size = New System.Drawing.Size(94, 33)
        Me.cmbAlturas.TabIndex = 3
        '
        'cmbHileras
        '
        Me.cmbHileras.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHileras.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHileras.FormattingEnabled = True
        Me.cmbHileras.Location = New System.Drawing.Point(312, 4)
        Me.cmbHileras.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbHileras.Name = "cmbHileras"
        Me.cmbHileras.Size = New System.Drawing.Size(94, 33)
        Me.cmbHileras.TabIndex = 2
        '
        'cmbPasillos
        '
        Me.cmbPasillos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPasillos.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPasillos.FormattingEnabled = True
        Me.cmbPasillos.Location = New System.Drawing.Point(97, 4)
        Me.cmbPasillos.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.cmbPasillos.Name = "cmbPasillos"
        Me.cmbPasillos.Size = New System.Drawing.Size(94, 33)
        Me.cmbPasillos.TabIndex = 1
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(186, 182)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(140, 70)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(390, 182)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(140, 70)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(620, 26)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(41, 33)
        Me.btnBuscar.TabIndex = 3
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'dlgElegirUbicacionDestino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 265)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.Name = "dlgElegirUbicacionDestino"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Agregar Ubicación"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelUbicacion.ResumeLayout(False)
        Me.PanelUbicacion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAlturas As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHileras As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPasillos As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAlmacenes As System.Windows.Forms.ComboBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents PanelUbicacion As System.Windows.Forms.Panel
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
End Class
