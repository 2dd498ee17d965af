<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAñadirVarias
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
        Me.Lista = New System.Windows.Forms.DataGridView()
        Me.cSeleccion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRuta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSeccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrincipal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cQuitarPrincipal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lista
        '
        Me.Lista.AllowUserToAddRows = False
        Me.Lista.AllowUserToDeleteRows = False
        Me.Lista.BackgroundColor = System.Drawing.Color.White
        Me.Lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion, Me.cImagen, Me.cNombre, Me.cRuta, Me.cSeccion, Me.cPie, Me.cPrincipal, Me.cQuitarPrincipal})
        Me.Lista.Location = New System.Drawing.Point(8, 8)
        Me.Lista.MultiSelect = False
        Me.Lista.Name = "Lista"
        Me.Lista.ReadOnly = True
        Me.Lista.RowHeadersVisible = False
        Me.Lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Lista.Size = New System.Drawing.Size(744, 390)
        Me.Lista.ReadOnly = False
        Me.Lista.RowTemplate.Height = 64
        '
        'cSeleccion
        '
        Me.cSeleccion.HeaderText = ""
        Me.cSeleccion.Name = "cSeleccion"
        Me.cSeleccion.ReadOnly = True
        Me.cSeleccion.Width = 30
        Me.cSeleccion.ReadOnly = False
        '
        'cImagen
        '
        Me.cImagen.HeaderText = "Imagen"
        Me.cImagen.Name = "cImagen"
        Me.cImagen.ReadOnly = True
        Me.cImagen.Width = 70
        Me.cImagen.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Archivo"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 160
        '
        'cRuta
        '
        Me.cRuta.HeaderText = "Ruta"
        Me.cRuta.Name = "cRuta"
        Me.cRuta.ReadOnly = True
        Me.cRuta.Visible = False
        '
        'cSeccion
        '
        Me.cSeccion.HeaderText = "Sección"
        Me.cSeccion.Name = "cSeccion"
        Me.cSeccion.ReadOnly = True
        Me.cSeccion.Width = 140
        Me.cSeccion.ReadOnly = False
        '
        'cPie
        '
        Me.cPie.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cPie.HeaderText = "Pie de Foto"
        Me.cPie.Name = "cPie"
        Me.cPie.ReadOnly = True
        Me.cPie.ReadOnly = False
        '
        'cPrincipal
        '
        Me.cPrincipal.HeaderText = "Principal"
        Me.cPrincipal.Name = "cPrincipal"
        Me.cPrincipal.ReadOnly = True
        Me.cPrincipal.Width = 60
        Me.cPrincipal.ReadOnly = False
        '
        'cQuitarPrincipal
        '
        Me.cQuitarPrincipal.HeaderText = "Quitar Principal"
        Me.cQuitarPrincipal.Name = "cQuitarPrincipal"
        Me.cQuitarPrincipal.ReadOnly = True
        Me.cQuitarPrincipal.Visible = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Location = New System.Drawing.Point(570, 406)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(89, 27)
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Location = New System.Drawing.Point(665, 406)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(89, 27)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'dlgAñadirVarias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.Lista)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAñadirVarias"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Añadir Varias Imágenes"
        CType(Me.Lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lista As System.Windows.Forms.DataGridView
    Friend WithEvents cSeleccion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRuta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSeccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrincipal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cQuitarPrincipal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
End Class
