<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgColumnasFTArticulos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbPlantilla = New System.Windows.Forms.ComboBox()
        Me.dgColumnas = New System.Windows.Forms.DataGridView()
        Me.cGrupo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCaracteristica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNumImpresion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPedirAlImprimir = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cbCaracteristica = New System.Windows.Forms.ComboBox()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnSubir = New System.Windows.Forms.Button()
        Me.btnBajar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        CType(Me.dgColumnas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 21)
        Me.Label1.Text = "Plantilla :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPlantilla
        '
        Me.cbPlantilla.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPlantilla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPlantilla.Location = New System.Drawing.Point(82, 10)
        Me.cbPlantilla.Name = "cbPlantilla"
        Me.cbPlantilla.Size = New System.Drawing.Size(300, 21)
        '
        'dgColumnas
        '
        Me.dgColumnas.AllowUserToAddRows = False
        Me.dgColumnas.AllowUserToDeleteRows = False
        Me.dgColumnas.BackgroundColor = System.Drawing.Color.White
        Me.dgColumnas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgColumnas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cGrupo, Me.cNCaracteristica, Me.cNombre, Me.cNumImpresion, Me.cPedirAlImprimir})
        Me.dgColumnas.Location = New System.Drawing.Point(8, 40)
        Me.dgColumnas.MultiSelect = False
        Me.dgColumnas.Name = "dgColumnas"
        Me.dgColumnas.ReadOnly = True
        Me.dgColumnas.RowHeadersVisible = False
        Me.dgColumnas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgColumnas.Size = New System.Drawing.Size(584, 358)
        Me.dgColumnas.ReadOnly = False
        '
        'cGrupo
        '
        Me.cGrupo.DataPropertyName = "Grupo"
        Me.cGrupo.HeaderText = "Grupo"
        Me.cGrupo.Name = "cGrupo"
        Me.cGrupo.ReadOnly = True
        Me.cGrupo.Width = 140
        Me.cGrupo.ReadOnly = False
        '
        'cNCaracteristica
        '
        Me.cNCaracteristica.DataPropertyName = "NCaracteristica"
        Me.cNCaracteristica.HeaderText = "Cód."
        Me.cNCaracteristica.Name = "cNCaracteristica"
        Me.cNCaracteristica.ReadOnly = True
        Me.cNCaracteristica.Width = 50
        '
        'cNombre
        '
        Me.cNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNombre.DataPropertyName = "Nombre"
        Me.cNombre.HeaderText = "Característica"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        '
        'cNumImpresion
        '
        Me.cNumImpresion.DataPropertyName = "NumImpresion"
        Me.cNumImpresion.HeaderText = "Nº Impr."
        Me.cNumImpresion.Name = "cNumImpresion"
        Me.cNumImpresion.ReadOnly = True
        Me.cNumImpresion.Width = 60
        Me.cNumImpresion.ReadOnly = False
        '
        'cPedirAlImprimir
        '
        Me.cPedirAlImprimir.DataPropertyName = "PedirAlImprimir"
        Me.cPedirAlImprimir.HeaderText = "Pedir"
        Me.cPedirAlImprimir.Name = "cPedirAlImprimir"
        Me.cPedirAlImprimir.ReadOnly = True
        Me.cPedirAlImprimir.Width = 50
        Me.cPedirAlImprimir.ReadOnly = False
        '
        'cbCaracteristica
        '
        Me.cbCaracteristica.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCaracteristica.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCaracteristica.Location = New System.Drawing.Point(8, 408)
        Me.cbCaracteristica.Name = "cbCaracteristica"
        Me.cbCaracteristica.Size = New System.Drawing.Size(300, 21)
        '
        'btnAñadir
        '
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.Location = New System.Drawing.Point(598, 40)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(30, 27)
        Me.btnAñadir.Text = "+"
        '
        'btnQuitar
        '
        Me.btnQuitar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitar.Location = New System.Drawing.Point(598, 73)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(30, 27)
        Me.btnQuitar.Text = "-"
        '
        'btnSubir
        '
        Me.btnSubir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubir.Location = New System.Drawing.Point(598, 120)
        Me.btnSubir.Name = "btnSubir"
        Me.btnSubir.Size = New System.Drawing.Size(30, 27)
        Me.btnSubir.Text = "▲"
        '
        'btnBajar
        '
        Me.btnBajar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBajar.Location = New System.Drawing.Point(598, 153)
        Me.btnBajar.Name = "btnBajar"
        Me.btnBajar.Size = New System.Drawing.Size(30, 27)
        Me.btnBajar.Text = "▼"
        '
        'btnGuardar
        '
        Me.btnGuardar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Location = New System.Drawing.Point(450, 406)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(89, 27)
        Me.btnGuardar.Text = "Guardar"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(545, 406)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(89, 27)
        Me.btnCerrar.Text = "Cerrar"
        '
        'dlgColumnasFTArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnBajar)
        Me.Controls.Add(Me.btnSubir)
        Me.Controls.Add(Me.btnQuitar)
        Me.Controls.Add(Me.btnAñadir)
        Me.Controls.Add(Me.cbCaracteristica)
        Me.Controls.Add(Me.dgColumnas)
        Me.Controls.Add(Me.cbPlantilla)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgColumnasFTArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Columnas de las Fichas Técnicas"
        CType(Me.dgColumnas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbPlantilla As System.Windows.Forms.ComboBox
    Friend WithEvents dgColumnas As System.Windows.Forms.DataGridView
    Friend WithEvents cGrupo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCaracteristica As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNumImpresion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPedirAlImprimir As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cbCaracteristica As System.Windows.Forms.ComboBox
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents btnSubir As System.Windows.Forms.Button
    Friend WithEvents btnBajar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
End Class
