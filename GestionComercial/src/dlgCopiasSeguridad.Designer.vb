<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCopiasSeguridad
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
    Friend WithEvents btnCrearCopia As System.Windows.Forms.Button
    Friend WithEvents btnRestaurar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUltima As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents txtRuta As System.Windows.Forms.TextBox
    Friend WithEvents Examinar As System.Windows.Forms.FolderBrowserDialog

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCopiasSeguridad))
        Me.btnCrearCopia = New System.Windows.Forms.Button
        Me.btnRestaurar = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRuta = New System.Windows.Forms.TextBox
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.btnExaminar = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblUltima = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Barra = New System.Windows.Forms.ProgressBar
        Me.Examinar = New System.Windows.Forms.FolderBrowserDialog
        Me.SuspendLayout()
        '
        'btnCrearCopia
        '
        Me.btnCrearCopia.Image = CType(resources.GetObject("btnCrearCopia.Image"), System.Drawing.Image)
        Me.btnCrearCopia.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCrearCopia.Location = New System.Drawing.Point(6, 6)
        Me.btnCrearCopia.Name = "btnCrearCopia"
        Me.btnCrearCopia.Size = New System.Drawing.Size(117, 72)
        Me.btnCrearCopia.TabIndex = 0
        Me.btnCrearCopia.Text = "&Crear Copia"
        Me.btnCrearCopia.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnRestaurar
        '
        Me.btnRestaurar.Image = CType(resources.GetObject("btnRestaurar.Image"), System.Drawing.Image)
        Me.btnRestaurar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRestaurar.Location = New System.Drawing.Point(129, 6)
        Me.btnRestaurar.Name = "btnRestaurar"
        Me.btnRestaurar.Size = New System.Drawing.Size(117, 72)
        Me.btnRestaurar.TabIndex = 1
        Me.btnRestaurar.Text = "&Restaurar Copia"
        Me.btnRestaurar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Ruta de los Archivos de la Copia:"
        '
        'txtRuta
        '
        Me.txtRuta.Location = New System.Drawing.Point(3, 99)
        Me.txtRuta.MaxLength = 250
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(318, 21)
        Me.txtRuta.TabIndex = 3
        '
        'btnCerrar
        '
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCerrar.Location = New System.Drawing.Point(342, 6)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(78, 72)
        Me.btnCerrar.TabIndex = 4
        Me.btnCerrar.Text = "Cerrar &Ventana"
        Me.btnCerrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnExaminar
        '
        Me.btnExaminar.Location = New System.Drawing.Point(327, 99)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(93, 24)
        Me.btnExaminar.TabIndex = 5
        Me.btnExaminar.Text = "&Examinar"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Resultado de la última Copia:"
        '
        'lblUltima
        '
        Me.lblUltima.BackColor = System.Drawing.SystemColors.Info
        Me.lblUltima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUltima.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltima.Location = New System.Drawing.Point(3, 141)
        Me.lblUltima.Name = "lblUltima"
        Me.lblUltima.Size = New System.Drawing.Size(417, 21)
        Me.lblUltima.TabIndex = 106
        Me.lblUltima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 18)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Progreso:"
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(3, 186)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(417, 27)
        Me.Barra.TabIndex = 108
        '
        'dlgCopiasSeguridad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCerrar
        Me.ClientSize = New System.Drawing.Size(424, 215)
        Me.ControlBox = False
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblUltima)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnExaminar)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.txtRuta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRestaurar)
        Me.Controls.Add(Me.btnCrearCopia)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "dlgCopiasSeguridad"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Copias de Seguridad"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
