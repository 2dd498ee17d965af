<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionarVersionGestion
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
        Me.gbModulos = New System.Windows.Forms.GroupBox()
        Me.ckControlLotes = New System.Windows.Forms.CheckBox()
        Me.ckIntrastat = New System.Windows.Forms.CheckBox()
        Me.ckModuloMultiempresa = New System.Windows.Forms.CheckBox()
        Me.ckModuloTallaColor = New System.Windows.Forms.CheckBox()
        Me.ckEnlaceWebVenta = New System.Windows.Forms.CheckBox()
        Me.ckEnlaceTPV = New System.Windows.Forms.CheckBox()
        Me.ckModuloGestionTransportes = New System.Windows.Forms.CheckBox()
        Me.ckModuloPDARepresentantes = New System.Windows.Forms.CheckBox()
        Me.ckModuloRepresentantes = New System.Windows.Forms.CheckBox()
        Me.ckModuloPDAAlmacen = New System.Windows.Forms.CheckBox()
        Me.ckModuloAlmacen = New System.Windows.Forms.CheckBox()
        Me.ckModuloProduccion = New System.Windows.Forms.CheckBox()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbArticulosWeb = New System.Windows.Forms.RadioButton()
        Me.rbVersionRepresentantes = New System.Windows.Forms.RadioButton()
        Me.rbVersionPymes = New System.Windows.Forms.RadioButton()
        Me.rbVersionAutonomos = New System.Windows.Forms.RadioButton()
        Me.rbGestionComercial = New System.Windows.Forms.RadioButton()
        Me.rbAlvario = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gbModulos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbModulos
        '
        Me.gbModulos.Controls.Add(Me.ckControlLotes)
        Me.gbModulos.Controls.Add(Me.ckIntrastat)
        Me.gbModulos.Controls.Add(Me.ckModuloMultiempresa)
        Me.gbModulos.Controls.Add(Me.ckModuloTallaColor)
        Me.gbModulos.Controls.Add(Me.ckEnlaceWebVenta)
        Me.gbModulos.Controls.Add(Me.ckEnlaceTPV)
        Me.gbModulos.Controls.Add(Me.ckModuloGestionTransportes)
        Me.gbModulos.Controls.Add(Me.ckModuloPDARepresentantes)
        Me.gbModulos.Controls.Add(Me.ckModuloRepresentantes)
        Me.gbModulos.Controls.Add(Me.ckModuloPDAAlmacen)
        Me.gbModulos.Controls.Add(Me.ckModuloAlmacen)
        Me.gbModulos.Controls.Add(Me.ckModuloProduccion)
        Me.gbModulos.Enabled = False
        Me.gbModulos.Location = New System.Drawing.Point(43, 117)
        Me.gbModulos.Name = "gbModulos"
        Me.gbModulos.Size = New System.Drawing.Size(275, 303)
        Me.gbModulos.TabIndex = 0
        Me.gbModulos.TabStop = False
        Me.gbModulos.Text = "Modulos Disponibles"
        '
        'ckControlLotes
        '
        Me.ckControlLotes.AutoSize = True
        Me.ckControlLotes.Location = New System.Drawing.Point(24, 272)
        Me.ckControlLotes.Name = "ckControlLotes"
        Me.ckControlLotes.Size = New System.Drawing.Size(146, 17)
        Me.ckControlLotes.TabIndex = 14
        Me.ckControlLotes.Text = "Modulo Control Lotes"
        Me.ckControlLotes.UseVisualStyleBackColor = True
        '
        'ckIntrastat
        '
        Me.ckIntrastat.AutoSize = True
        Me.ckIntrastat.Location = New System.Drawing.Point(24, 249)
        Me.ckIntrastat.Name = "ckIntrastat"
        Me.ckIntrastat.Size = New System.Drawing.Size(119, 17)
        Me.ckIntrastat.TabIndex = 13
        Me.ckIntrastat.Text = "Modulo Intrastat"
        Me.ckIntrastat.UseVisualStyleBackColor = True
        '
        'ckModuloMultiempresa
        '
        Me.ckModuloMultiempresa.AutoSize = True
        Me.ckModuloMultiempresa.Location = New System.Drawing.Point(24, 19)
        Me.ckModuloMultiempresa.Name = "ckModuloMultiempresa"
        Me.ckModuloMultiempresa.Size = New System.Drawing.Size(146, 17)
        Me.ckModuloMultiempresa.TabIndex = 0
        Me.ckModuloMultiempresa.Text = "Modulo Multiempresa"
        Me.ckModuloMultiempresa.UseVisualStyleBackColor = True
        '
        'ckModuloTallaColor
        '
        Me.ckModuloTallaColor.AutoSize = True
        Me.ckModuloTallaColor.Location = New System.Drawing.Point(24, 42)
        Me.ckModuloTallaColor.Name = "ckModuloTallaColor"
        Me.ckModuloTallaColor.Size = New System.Drawing.Size(162, 17)
        Me.ckModuloTallaColor.TabIndex = 1
        Me.ckModuloTallaColor.Text = "Modulo Tallas y Colores"
        Me.ckModuloTallaColor.UseVisualStyleBackColor = True
        '
        'ckEnlaceWebVenta
        '
        Me.ckEnlaceWebVenta.AutoSize = True
        Me.ckEnlaceWebVenta.Location = New System.Drawing.Point(24, 226)
        Me.ckEnlaceWebVenta.Name = "ckEnlaceWebVenta"
        Me.ckEnlaceWebVenta.Size = New System.Drawing.Size(171, 17)
        Me.ckEnlaceWebVenta.TabIndex = 10
        Me.ckEnlaceWebVenta.Text = "Enlace con Web de Venta"
        Me.ckEnlaceWebVenta.UseVisualStyleBackColor = True
        '
        'ckEnlaceTPV
        '
        Me.ckEnlaceTPV.AutoSize = True
        Me.ckEnlaceTPV.Location = New System.Drawing.Point(24, 203)
        Me.ckEnlaceTPV.Name = "ckEnlaceTPV"
        Me.ckEnlaceTPV.Size = New System.Drawing.Size(181, 17)
        Me.ckEnlaceTPV.TabIndex = 9
        Me.ckEnlaceTPV.Text = "Enlace con TPV-Commerce"
        Me.ckEnlaceTPV.UseVisualStyleBackColor = True
        '
        'ckModuloGestionTransportes
        '
        Me.ckModuloGestionTransportes.AutoSize = True
        Me.ckModuloGestionTransportes.Location = New System.Drawing.Point(24, 180)
        Me.ckModuloGestionTransportes.Name = "ckModuloGestionTransportes"
        Me.ckModuloGestionTransportes.Size = New System.Drawing.Size(203, 17)
        Me.ckModuloGestionTransportes.TabIndex = 8
        Me.ckModuloGestionTransportes.Text = "Modulo Gestión de Transportes"
        Me.ckModuloGestionTransportes.UseVisualStyleBackColor = True
        '
        'ckModuloPDARepresentantes
        '
        Me.ckModuloPDARepresentantes.AutoSize = True
        Me.ckModuloPDARepresentantes.Location = New System.Drawing.Point(52, 157)
        Me.ckModuloPDARepresentantes.Name = "ckModuloPDARepresentantes"
        Me.ckModuloPDARepresentantes.Size = New System.Drawing.Size(187, 17)
        Me.ckModuloPDARepresentantes.TabIndex = 7
        Me.ckModuloPDARepresentantes.Text = "Modulo PDA Representantes"
        Me.ckModuloPDARepresentantes.UseVisualStyleBackColor = True
        '
        'ckModuloRepresentantes
        '
        Me.ckModuloRepresentantes.AutoSize = True
        Me.ckModuloRepresentantes.Location = New System.Drawing.Point(24, 134)
        Me.ckModuloRepresentantes.Name = "ckModuloRepresentantes"
        Me.ckModuloRepresentantes.Size = New System.Drawing.Size(159, 17)
        Me.ckModuloRepresentantes.TabIndex = 6
        Me.ckModuloRepresentantes.Text = "Modulo Representantes"
        Me.ckModuloRepresentantes.UseVisualStyleBackColor = True
        '
        'ckModuloPDAAlmacen
        '
        Me.ckModuloPDAAlmacen.AutoSize = True
        Me.ckModuloPDAAlmacen.Location = New System.Drawing.Point(52, 111)
        Me.ckModuloPDAAlmacen.Name = "ckModuloPDAAlmacen"
        Me.ckModuloPDAAlmacen.Size = New System.Drawing.Size(147, 17)
        Me.ckModuloPDAAlmacen.TabIndex = 5
        Me.ckModuloPDAAlmacen.Text = "Modulo PDA Almacén"
        Me.ckModuloPDAAlmacen.UseVisualStyleBackColor = True
        '
        'ckModuloAlmacen
        '
        Me.ckModuloAlmacen.AutoSize = True
        Me.ckModuloAlmacen.Location = New System.Drawing.Point(24, 88)
        Me.ckModuloAlmacen.Name = "ckModuloAlmacen"
        Me.ckModuloAlmacen.Size = New System.Drawing.Size(119, 17)
        Me.ckModuloAlmacen.TabIndex = 4
        Me.ckModuloAlmacen.Text = "Modulo Almacén"
        Me.ckModuloAlmacen.UseVisualStyleBackColor = True
        '
        'ckModuloProduccion
        '
        Me.ckModuloProduccion.AutoSize = True
        Me.ckModuloProduccion.Location = New System.Drawing.Point(24, 65)
        Me.ckModuloProduccion.Name = "ckModuloProduccion"
        Me.ckModuloProduccion.Size = New System.Drawing.Size(132, 17)
        Me.ckModuloProduccion.TabIndex = 3
        Me.ckModuloProduccion.Text = "Modulo Producción"
        Me.ckModuloProduccion.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(176, 508)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(98, 30)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        '
        'btnAceptar
        '
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(71, 508)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(98, 30)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbArticulosWeb)
        Me.GroupBox2.Controls.Add(Me.rbVersionRepresentantes)
        Me.GroupBox2.Controls.Add(Me.rbVersionPymes)
        Me.GroupBox2.Controls.Add(Me.rbVersionAutonomos)
        Me.GroupBox2.Controls.Add(Me.gbModulos)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(333, 426)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Versiones Disponibles"
        '
        'rbArticulosWeb
        '
        Me.rbArticulosWeb.AutoSize = True
        Me.rbArticulosWeb.Location = New System.Drawing.Point(21, 46)
        Me.rbArticulosWeb.Name = "rbArticulosWeb"
        Me.rbArticulosWeb.Size = New System.Drawing.Size(150, 17)
        Me.rbArticulosWeb.TabIndex = 5
        Me.rbArticulosWeb.Text = "Versión Articulos Web"
        Me.rbArticulosWeb.UseVisualStyleBackColor = True
        '
        'rbVersionRepresentantes
        '
        Me.rbVersionRepresentantes.AutoSize = True
        Me.rbVersionRepresentantes.Location = New System.Drawing.Point(21, 71)
        Me.rbVersionRepresentantes.Name = "rbVersionRepresentantes"
        Me.rbVersionRepresentantes.Size = New System.Drawing.Size(161, 17)
        Me.rbVersionRepresentantes.TabIndex = 4
        Me.rbVersionRepresentantes.Text = "Versión Representantes"
        Me.rbVersionRepresentantes.UseVisualStyleBackColor = True
        '
        'rbVersionPymes
        '
        Me.rbVersionPymes.AutoSize = True
        Me.rbVersionPymes.Location = New System.Drawing.Point(21, 97)
        Me.rbVersionPymes.Name = "rbVersionPymes"
        Me.rbVersionPymes.Size = New System.Drawing.Size(110, 17)
        Me.rbVersionPymes.TabIndex = 2
        Me.rbVersionPymes.Text = "Versión Pymes"
        Me.rbVersionPymes.UseVisualStyleBackColor = True
        '
        'rbVersionAutonomos
        '
        Me.rbVersionAutonomos.AutoSize = True
        Me.rbVersionAutonomos.Checked = True
        Me.rbVersionAutonomos.Location = New System.Drawing.Point(21, 20)
        Me.rbVersionAutonomos.Name = "rbVersionAutonomos"
        Me.rbVersionAutonomos.Size = New System.Drawing.Size(136, 17)
        Me.rbVersionAutonomos.TabIndex = 1
        Me.rbVersionAutonomos.TabStop = True
        Me.rbVersionAutonomos.Text = "Versión Autonomos"
        Me.rbVersionAutonomos.UseVisualStyleBackColor = True
        '
        'rbGestionComercial
        '
        Me.rbGestionComercial.AutoSize = True
        Me.rbGestionComercial.Checked = True
        Me.rbGestionComercial.Location = New System.Drawing.Point(21, 26)
        Me.rbGestionComercial.Name = "rbGestionComercial"
        Me.rbGestionComercial.Size = New System.Drawing.Size(130, 17)
        Me.rbGestionComercial.TabIndex = 4
        Me.rbGestionComercial.TabStop = True
        Me.rbGestionComercial.Text = "Gestión Comercial"
        Me.rbGestionComercial.UseVisualStyleBackColor = True
        '
        'rbAlvario
        '
        Me.rbAlvario.AutoSize = True
        Me.rbAlvario.Location = New System.Drawing.Point(186, 26)
        Me.rbAlvario.Name = "rbAlvario"
        Me.rbAlvario.Size = New System.Drawing.Size(76, 17)
        Me.rbAlvario.TabIndex = 5
        Me.rbAlvario.Text = "Alvario"
        Me.rbAlvario.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbGestionComercial)
        Me.GroupBox1.Controls.Add(Me.rbAlvario)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(333, 57)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Versión "
        '
        'dlgSeleccionarVersionGestion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(357, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSeleccionarVersionGestion"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccionar la Version y los Módulos de la Aplicación"
        Me.gbModulos.ResumeLayout(False)
        Me.gbModulos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbModulos As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents ckModuloPDAAlmacen As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloAlmacen As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloProduccion As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloPDARepresentantes As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloRepresentantes As System.Windows.Forms.CheckBox
    Friend WithEvents ckEnlaceTPV As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloGestionTransportes As System.Windows.Forms.CheckBox
    Friend WithEvents ckEnlaceWebVenta As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloTallaColor As System.Windows.Forms.CheckBox
    Friend WithEvents ckModuloMultiempresa As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbVersionAutonomos As System.Windows.Forms.RadioButton
    Friend WithEvents rbVersionPymes As System.Windows.Forms.RadioButton
    Friend WithEvents rbVersionRepresentantes As System.Windows.Forms.RadioButton
    Friend WithEvents ckControlLotes As System.Windows.Forms.CheckBox
    Friend WithEvents ckIntrastat As System.Windows.Forms.CheckBox
    Friend WithEvents rbGestionComercial As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlvario As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbArticulosWeb As System.Windows.Forms.RadioButton
End Class
