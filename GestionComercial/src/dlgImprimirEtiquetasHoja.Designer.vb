<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImprimirEtiquetasHoja
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImprimirEtiquetasHoja))
        Me.cCodigo = New System.Windows.Forms.ColumnHeader()
        Me.cCodCliente = New System.Windows.Forms.ColumnHeader()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.btnBorrarBuffer = New System.Windows.Forms.Button()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.cNombre = New System.Windows.Forms.ColumnHeader()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrevisualizar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chTodos = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEtiquetaInicio = New System.Windows.Forms.TextBox()
        Me.lbEtiqueta = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbNEtiqueta = New System.Windows.Forms.Label()
        Me.Tabla = New System.Windows.Forms.ListView()
        Me.AbrirArchivo = New System.Windows.Forms.OpenFileDialog()
        Me.Documento = New System.Drawing.Printing.PrintDocument()
        Me.pdImpresora = New System.Windows.Forms.PrintDialog()
        Me.ppdImpresion = New System.Windows.Forms.PrintPreviewDialog()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cCodigo
        '
        Me.cCodigo.Text = ">"
        Me.cCodigo.Width = 42
        '
        'cCodCliente
        '
        Me.cCodCliente.Text = "Cód. Cliente"
        Me.cCodCliente.Width = 123
        '
        'btnExaminar
        '
        Me.btnExaminar.Image = CType(resources.GetObject("btnExaminar.Image"), System.Drawing.Image)
        Me.btnExaminar.Location = New System.Drawing.Point(609, 444)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(27, 24)
        Me.btnExaminar.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.btnExaminar, "Cargar Formato de Etiqueta")
        '
        'btnBorrarBuffer
        '
        Me.btnBorrarBuffer.Image = CType(resources.GetObject("btnBorrarBuffer.Image"), System.Drawing.Image)
        Me.btnBorrarBuffer.Location = New System.Drawing.Point(639, 45)
        Me.btnBorrarBuffer.Name = "btnBorrarBuffer"
        Me.btnBorrarBuffer.Size = New System.Drawing.Size(27, 24)
        Me.btnBorrarBuffer.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnBorrarBuffer, "Borrar Todas las Etiquetas (F3)")
        '
        'btnQuitar
        '
        Me.btnQuitar.Image = CType(resources.GetObject("btnQuitar.Image"), System.Drawing.Image)
        Me.btnQuitar.Location = New System.Drawing.Point(639, 18)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(27, 24)
        Me.btnQuitar.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnQuitar, "Eliminar Etiqueta (F3)")
        '
        'cNombre
        '
        Me.cNombre.Text = "Nombre"
        Me.cNombre.Width = 426
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnPrevisualizar)
        Me.Panel1.Controls.Add(Me.btnCerrar)
        Me.Panel1.Controls.Add(Me.btnImprimir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 505)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(673, 45)
        Me.Panel1.TabIndex = 5
        '
        'btnPrevisualizar
        '
        Me.btnPrevisualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevisualizar.Location = New System.Drawing.Point(303, 12)
        Me.btnPrevisualizar.Name = "btnPrevisualizar"
        Me.btnPrevisualizar.Size = New System.Drawing.Size(105, 30)
        Me.btnPrevisualizar.TabIndex = 2
        Me.btnPrevisualizar.Text = "&Previsualizar"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(531, 12)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(105, 30)
        Me.btnCerrar.TabIndex = 1
        Me.btnCerrar.Text = "&Cerrar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(417, 12)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(105, 30)
        Me.btnImprimir.TabIndex = 0
        Me.btnImprimir.Text = "&Imprimir"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chTodos)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtEtiquetaInicio)
        Me.GroupBox1.Controls.Add(Me.lbEtiqueta)
        Me.GroupBox1.Controls.Add(Me.btnExaminar)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.lbNEtiqueta)
        Me.GroupBox1.Controls.Add(Me.btnBorrarBuffer)
        Me.GroupBox1.Controls.Add(Me.btnQuitar)
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(673, 505)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tabla de Impresión de Etiquetas"
        '
        'chTodos
        '
        Me.chTodos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTodos.Location = New System.Drawing.Point(27, 414)
        Me.chTodos.Name = "chTodos"
        Me.chTodos.Size = New System.Drawing.Size(162, 24)
        Me.chTodos.TabIndex = 93
        Me.chTodos.Text = "Seleccionar Todos"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 471)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 18)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "Nº Etiqueta de inicio:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEtiquetaInicio
        '
        Me.txtEtiquetaInicio.Location = New System.Drawing.Point(156, 471)
        Me.txtEtiquetaInicio.Name = "txtEtiquetaInicio"
        Me.txtEtiquetaInicio.Size = New System.Drawing.Size(33, 20)
        Me.txtEtiquetaInicio.TabIndex = 91
        Me.txtEtiquetaInicio.Text = "1"
        Me.txtEtiquetaInicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbEtiqueta
        '
        Me.lbEtiqueta.BackColor = System.Drawing.Color.White
        Me.lbEtiqueta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEtiqueta.Location = New System.Drawing.Point(210, 447)
        Me.lbEtiqueta.Name = "lbEtiqueta"
        Me.lbEtiqueta.Size = New System.Drawing.Size(393, 18)
        Me.lbEtiqueta.TabIndex = 90
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(12, 445)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(141, 18)
        Me.Label28.TabIndex = 88
        Me.Label28.Text = "Formato de Etiqueta:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNEtiqueta
        '
        Me.lbNEtiqueta.BackColor = System.Drawing.Color.White
        Me.lbNEtiqueta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNEtiqueta.Location = New System.Drawing.Point(156, 447)
        Me.lbNEtiqueta.Name = "lbNEtiqueta"
        Me.lbNEtiqueta.Size = New System.Drawing.Size(51, 18)
        Me.lbNEtiqueta.TabIndex = 87
        '
        'Tabla
        '
        Me.Tabla.CheckBoxes = True
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cCodigo, Me.cCodCliente, Me.cNombre})
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(6, 21)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(627, 384)
        Me.Tabla.TabIndex = 1
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'AbrirArchivo
        '
        Me.AbrirArchivo.Filter = "Archivos de Formato de Etiquetas (*.cmd)|*.cmd"
        '
        'ppdImpresion
        '
        Me.ppdImpresion.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.ppdImpresion.ClientSize = New System.Drawing.Size(400, 300)
        Me.ppdImpresion.Enabled = True
        Me.ppdImpresion.Icon = CType(resources.GetObject("ppdImpresion.Icon"), System.Drawing.Icon)
        Me.ppdImpresion.Name = "ppdImpresion"
        Me.ppdImpresion.Visible = False
        '
        'dlgImprimirEtiquetasHoja
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(673, 550)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgImprimirEtiquetasHoja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Etiquetas"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents btnBorrarBuffer As System.Windows.Forms.Button
    Friend WithEvents btnQuitar As System.Windows.Forms.Button
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents AbrirArchivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbNEtiqueta As System.Windows.Forms.Label
    Friend WithEvents lbEtiqueta As System.Windows.Forms.Label
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents pdImpresora As System.Windows.Forms.PrintDialog
    Friend WithEvents ppdImpresion As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents btnPrevisualizar As System.Windows.Forms.Button
    Friend WithEvents txtEtiquetaInicio As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cCodCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNombre As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTodos As System.Windows.Forms.CheckBox
End Class
