<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSeleccionarEntregaACuenta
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.listaEntregas = New System.Windows.Forms.ListView()
        Me.cIDEntrega = New System.Windows.Forms.ColumnHeader()
        Me.cCantidadEntrega = New System.Windows.Forms.ColumnHeader()
        Me.cFechaEntrega = New System.Windows.Forms.ColumnHeader()
        Me.cFacturaEntrega = New System.Windows.Forms.ColumnHeader()
        Me.cVencimientoEntrega = New System.Windows.Forms.ColumnHeader()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(300, 299)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Aceptar"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancelar"
        '
        'listaEntregas
        '
        Me.listaEntregas.BackColor = System.Drawing.Color.White
        Me.listaEntregas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listaEntregas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cIDEntrega, Me.cCantidadEntrega, Me.cFechaEntrega, Me.cFacturaEntrega, Me.cVencimientoEntrega})
        Me.listaEntregas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listaEntregas.FullRowSelect = True
        Me.listaEntregas.GridLines = True
        Me.listaEntregas.HideSelection = False
        Me.listaEntregas.Location = New System.Drawing.Point(8, 8)
        Me.listaEntregas.Name = "listaEntregas"
        Me.listaEntregas.Size = New System.Drawing.Size(435, 285)
        Me.listaEntregas.TabIndex = 5
        Me.listaEntregas.UseCompatibleStateImageBehavior = False
        Me.listaEntregas.View = System.Windows.Forms.View.Details
        '
        'cIDEntrega
        '
        Me.cIDEntrega.Text = ">"
        Me.cIDEntrega.Width = 32
        '
        'cCantidadEntrega
        '
        Me.cCantidadEntrega.Text = "Cantidad"
        Me.cCantidadEntrega.Width = 80
        '
        'cFechaEntrega
        '
        Me.cFechaEntrega.Text = "Fecha"
        Me.cFechaEntrega.Width = 140
        '
        'cFacturaEntrega
        '
        Me.cFacturaEntrega.Text = "Factura"
        Me.cFacturaEntrega.Width = 100
        '
        'cVencimientoEntrega
        '
        Me.cVencimientoEntrega.Text = "Venc."
        '
        'dlgSeleccionarEntregaACuenta
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(458, 340)
        Me.Controls.Add(Me.listaEntregas)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSeleccionarEntregaACuenta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Entregas a Cuenta"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents listaEntregas As System.Windows.Forms.ListView
    Friend WithEvents cIDEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFacturaEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cVencimientoEntrega As System.Windows.Forms.ColumnHeader
End Class
