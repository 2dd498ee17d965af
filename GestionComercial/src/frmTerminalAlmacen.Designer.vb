<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTerminalAlmacen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTerminalAlmacen))
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRecepcionMercancias = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPreparacionPedidosClientes = New System.Windows.Forms.Button()
        Me.btnPreparacionDevolucionesClientes = New System.Windows.Forms.Button()
        Me.btnEnviosClientes = New System.Windows.Forms.Button()
        Me.btnMovimientosStock = New System.Windows.Forms.Button()
        Me.btnInventario = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnHistoricoMovimientos = New System.Windows.Forms.Button()
        Me.Barra.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Barra
        '
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Barra.Size = New System.Drawing.Size(1008, 39)
        Me.Barra.TabIndex = 137
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(54, 36)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'btnRecepcionMercancias
        '
        Me.btnRecepcionMercancias.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRecepcionMercancias.Image = CType(resources.GetObject("btnRecepcionMercancias.Image"), System.Drawing.Image)
        Me.btnRecepcionMercancias.Location = New System.Drawing.Point(177, 246)
        Me.btnRecepcionMercancias.Name = "btnRecepcionMercancias"
        Me.btnRecepcionMercancias.Size = New System.Drawing.Size(214, 114)
        Me.btnRecepcionMercancias.TabIndex = 138
        Me.btnRecepcionMercancias.Text = "Recepción de Mercancía"
        Me.btnRecepcionMercancias.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRecepcionMercancias.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRecepcionMercancias.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnRecepcionMercancias, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPreparacionPedidosClientes, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPreparacionDevolucionesClientes, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEnviosClientes, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMovimientosStock, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnInventario, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Button2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnHistoricoMovimientos, 3, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 39)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1008, 606)
        Me.TableLayoutPanel1.TabIndex = 139
        '
        'btnPreparacionPedidosClientes
        '
        Me.btnPreparacionPedidosClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreparacionPedidosClientes.Image = CType(resources.GetObject("btnPreparacionPedidosClientes.Image"), System.Drawing.Image)
        Me.btnPreparacionPedidosClientes.Location = New System.Drawing.Point(177, 126)
        Me.btnPreparacionPedidosClientes.Name = "btnPreparacionPedidosClientes"
        Me.btnPreparacionPedidosClientes.Size = New System.Drawing.Size(214, 114)
        Me.btnPreparacionPedidosClientes.TabIndex = 139
        Me.btnPreparacionPedidosClientes.Text = "Preparación de Pedidos de Clientes"
        Me.btnPreparacionPedidosClientes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPreparacionPedidosClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPreparacionPedidosClientes.UseVisualStyleBackColor = True
        '
        'btnPreparacionDevolucionesClientes
        '
        Me.btnPreparacionDevolucionesClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreparacionDevolucionesClientes.Image = CType(resources.GetObject("btnPreparacionDevolucionesClientes.Image"), System.Drawing.Image)
        Me.btnPreparacionDevolucionesClientes.Location = New System.Drawing.Point(397, 126)
        Me.btnPreparacionDevolucionesClientes.Name = "btnPreparacionDevolucionesClientes"
        Me.btnPreparacionDevolucionesClientes.Size = New System.Drawing.Size(214, 114)
        Me.btnPreparacionDevolucionesClientes.TabIndex = 142
        Me.btnPreparacionDevolucionesClientes.Text = "Preparación de Devoluciones de Clientes"
        Me.btnPreparacionDevolucionesClientes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPreparacionDevolucionesClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPreparacionDevolucionesClientes.UseVisualStyleBackColor = True
        '
        'btnEnviosClientes
        '
        Me.btnEnviosClientes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnviosClientes.Image = CType(resources.GetObject("btnEnviosClientes.Image"), System.Drawing.Image)
        Me.btnEnviosClientes.Location = New System.Drawing.Point(617, 126)
        Me.btnEnviosClientes.Name = "btnEnviosClientes"
        Me.btnEnviosClientes.Size = New System.Drawing.Size(214, 114)
        Me.btnEnviosClientes.TabIndex = 141
        Me.btnEnviosClientes.Text = "Gestión de Envíos a Clientes"
        Me.btnEnviosClientes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEnviosClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEnviosClientes.UseVisualStyleBackColor = True
        '
        'btnMovimientosStock
        '
        Me.btnMovimientosStock.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMovimientosStock.Image = CType(resources.GetObject("btnMovimientosStock.Image"), System.Drawing.Image)
        Me.btnMovimientosStock.Location = New System.Drawing.Point(617, 246)
        Me.btnMovimientosStock.Name = "btnMovimientosStock"
        Me.btnMovimientosStock.Size = New System.Drawing.Size(214, 114)
        Me.btnMovimientosStock.TabIndex = 140
        Me.btnMovimientosStock.Text = "Movimientos de Stock"
        Me.btnMovimientosStock.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnMovimientosStock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnMovimientosStock.UseVisualStyleBackColor = True
        '
        'btnInventario
        '
        Me.btnInventario.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInventario.Image = CType(resources.GetObject("btnInventario.Image"), System.Drawing.Image)
        Me.btnInventario.Location = New System.Drawing.Point(397, 246)
        Me.btnInventario.Name = "btnInventario"
        Me.btnInventario.Size = New System.Drawing.Size(214, 114)
        Me.btnInventario.TabIndex = 143
        Me.btnInventario.Text = "Inventario"
        Me.btnInventario.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnInventario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnInventario.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(177, 366)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(214, 114)
        Me.Button1.TabIndex = 144
        Me.Button1.Text = "Reetiquetado de Artículos"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(397, 366)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(214, 114)
        Me.Button2.TabIndex = 145
        Me.Button2.Text = "Preparación de Articulos Compuestos"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(409, 6)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(192, 27)
        Me.TextBox1.TabIndex = 0
        '
        'btnHistoricoMovimientos
        '
        Me.btnHistoricoMovimientos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHistoricoMovimientos.Image = CType(resources.GetObject("btnHistoricoMovimientos.Image"), System.Drawing.Image)
        Me.btnHistoricoMovimientos.Location = New System.Drawing.Point(617, 366)
        Me.btnHistoricoMovimientos.Name = "btnHistoricoMovimientos"
        Me.btnHistoricoMovimientos.Size = New System.Drawing.Size(214, 114)
        Me.btnHistoricoMovimientos.TabIndex = 146
        Me.btnHistoricoMovimientos.Text = "Historico de movimientos de stock"
        Me.btnHistoricoMovimientos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnHistoricoMovimientos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnHistoricoMovimientos.UseVisualStyleBackColor = True
        '
        'frmTerminalAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 645)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Barra)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmTerminalAlmacen"
        Me.ShowIcon = False
        Me.Text = "Gestión de Almacenes"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRecepcionMercancias As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPreparacionPedidosClientes As System.Windows.Forms.Button
    Friend WithEvents btnMovimientosStock As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnEnviosClientes As System.Windows.Forms.Button
    Friend WithEvents btnPreparacionDevolucionesClientes As System.Windows.Forms.Button
    Friend WithEvents btnInventario As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnHistoricoMovimientos As System.Windows.Forms.Button
End Class
