<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndicarArticulosRecibidos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cOrigen = New System.Windows.Forms.ColumnHeader
        Me.cNArticulo = New System.Windows.Forms.ColumnHeader
        Me.cReferencia = New System.Windows.Forms.ColumnHeader
        Me.cCodBarras = New System.Windows.Forms.ColumnHeader
        Me.cCodBarras2 = New System.Windows.Forms.ColumnHeader
        Me.cReferenciaCliente = New System.Windows.Forms.ColumnHeader
        Me.cCodBarrasCliente = New System.Windows.Forms.ColumnHeader
        Me.cReferenciaProveedor = New System.Windows.Forms.ColumnHeader
        Me.cCodBarrasProveedor = New System.Windows.Forms.ColumnHeader
        Me.cArticulo = New System.Windows.Forms.ColumnHeader
        Me.cColor = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cCantidadPendiente = New System.Windows.Forms.ColumnHeader
        Me.cRecibido = New System.Windows.Forms.ColumnHeader
        Me.cMedida = New System.Windows.Forms.ColumnHeader
        Me.cCantidadMedida = New System.Windows.Forms.ColumnHeader
        Me.cPrecio = New System.Windows.Forms.ColumnHeader
        Me.cDto = New System.Windows.Forms.ColumnHeader
        Me.cImporte = New System.Windows.Forms.ColumnHeader
        Me.cTipoIva = New System.Windows.Forms.ColumnHeader
        Me.cNPedido = New System.Windows.Forms.ColumnHeader
        Me.cUbicacionesStock = New System.Windows.Forms.ColumnHeader
        Me.cNombreProveedor = New System.Windows.Forms.ColumnHeader
        Me.cNProveedor = New System.Windows.Forms.ColumnHeader
        Me.lbFunc = New System.Windows.Forms.Label
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.lbInfo = New System.Windows.Forms.Label
        Me.btnRecibir = New System.Windows.Forms.Button
        Me.btnCantidad = New System.Windows.Forms.Button
        Me.cNLote = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cOrigen, Me.cNArticulo, Me.cReferencia, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cArticulo, Me.cColor, Me.cTalla, Me.cCantidadPendiente, Me.cRecibido, Me.cMedida, Me.cCantidadMedida, Me.cPrecio, Me.cDto, Me.cImporte, Me.cTipoIva, Me.cNPedido, Me.cUbicacionesStock, Me.cNombreProveedor, Me.cNProveedor, Me.cNLote})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(0, 0)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(232, 155)
        Me.Tabla.TabIndex = 19
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cOrigen
        '
        Me.cOrigen.Text = "Orig."
        Me.cOrigen.Width = 28
        '
        'cNArticulo
        '
        Me.cNArticulo.Text = "Narticulo"
        Me.cNArticulo.Width = 0
        '
        'cReferencia
        '
        Me.cReferencia.Text = "Ref."
        Me.cReferencia.Width = 40
        '
        'cCodBarras
        '
        Me.cCodBarras.Text = "CodBarras"
        Me.cCodBarras.Width = 0
        '
        'cCodBarras2
        '
        Me.cCodBarras2.Text = "CodBarras2"
        Me.cCodBarras2.Width = 0
        '
        'cReferenciaCliente
        '
        Me.cReferenciaCliente.Text = "ReferenciaCliente"
        Me.cReferenciaCliente.Width = 0
        '
        'cCodBarrasCliente
        '
        Me.cCodBarrasCliente.Text = "CodBarrasCliente"
        Me.cCodBarrasCliente.Width = 0
        '
        'cReferenciaProveedor
        '
        Me.cReferenciaProveedor.Text = "ReferenciaProveedor"
        Me.cReferenciaProveedor.Width = 0
        '
        'cCodBarrasProveedor
        '
        Me.cCodBarrasProveedor.Text = "CodBarrasProveedor"
        Me.cCodBarrasProveedor.Width = 0
        '
        'cArticulo
        '
        Me.cArticulo.Text = "Articulo"
        Me.cArticulo.Width = 58
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.Width = 45
        '
        'cTalla
        '
        Me.cTalla.Text = "Talla"
        Me.cTalla.Width = 40
        '
        'cCantidadPendiente
        '
        Me.cCantidadPendiente.Text = "Pd."
        Me.cCantidadPendiente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidadPendiente.Width = 30
        '
        'cRecibido
        '
        Me.cRecibido.Text = "Rc."
        Me.cRecibido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cRecibido.Width = 30
        '
        'cMedida
        '
        Me.cMedida.Text = "Med."
        '
        'cCantidadMedida
        '
        Me.cCantidadMedida.Text = "CantidadMedida"
        Me.cCantidadMedida.Width = 0
        '
        'cPrecio
        '
        Me.cPrecio.Text = "Precio"
        Me.cPrecio.Width = 0
        '
        'cDto
        '
        Me.cDto.Text = "Dto"
        Me.cDto.Width = 0
        '
        'cImporte
        '
        Me.cImporte.Text = "Importe"
        Me.cImporte.Width = 0
        '
        'cTipoIva
        '
        Me.cTipoIva.Text = "TipoIva"
        Me.cTipoIva.Width = 0
        '
        'cNPedido
        '
        Me.cNPedido.Text = "NPedido"
        Me.cNPedido.Width = 0
        '
        'cUbicacionesStock
        '
        Me.cUbicacionesStock.Text = "Ubi."
        Me.cUbicacionesStock.Width = 50
        '
        'cNombreProveedor
        '
        Me.cNombreProveedor.Text = "NombreProveedor"
        Me.cNombreProveedor.Width = 0
        '
        'cNProveedor
        '
        Me.cNProveedor.Text = "NProveedor"
        Me.cNProveedor.Width = 0
        '
        'lbFunc
        '
        Me.lbFunc.BackColor = System.Drawing.Color.White
        Me.lbFunc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbFunc.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbFunc.Location = New System.Drawing.Point(0, 237)
        Me.lbFunc.Name = "lbFunc"
        Me.lbFunc.Size = New System.Drawing.Size(232, 29)
        Me.lbFunc.TabIndex = 21
        Me.lbFunc.Text = "[E] Continuar - [S] Salir  -[Intro] Establecer cantidad Selec."
        Me.lbFunc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'lbInfo
        '
        Me.lbInfo.BackColor = System.Drawing.SystemColors.Info
        Me.lbInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbInfo.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbInfo.Location = New System.Drawing.Point(0, 201)
        Me.lbInfo.Name = "lbInfo"
        Me.lbInfo.Size = New System.Drawing.Size(232, 36)
        Me.lbInfo.TabIndex = 20
        Me.lbInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnRecibir
        '
        Me.btnRecibir.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnRecibir.Location = New System.Drawing.Point(0, 178)
        Me.btnRecibir.Name = "btnRecibir"
        Me.btnRecibir.Size = New System.Drawing.Size(232, 23)
        Me.btnRecibir.TabIndex = 22
        Me.btnRecibir.Text = "[#] Recibir Todo "
        Me.btnRecibir.UseVisualStyleBackColor = True
        '
        'btnCantidad
        '
        Me.btnCantidad.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCantidad.Location = New System.Drawing.Point(0, 155)
        Me.btnCantidad.Name = "btnCantidad"
        Me.btnCantidad.Size = New System.Drawing.Size(232, 23)
        Me.btnCantidad.TabIndex = 23
        Me.btnCantidad.Text = "Establecer Cantidad Selec."
        Me.btnCantidad.UseVisualStyleBackColor = True
        Me.btnCantidad.Visible = False
        '
        'cNLote
        '
        Me.cNLote.Width = 45
        '
        'frmIndicarArticulosRecibidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.btnCantidad)
        Me.Controls.Add(Me.btnRecibir)
        Me.Controls.Add(Me.lbInfo)
        Me.Controls.Add(Me.lbFunc)
        Me.KeyPreview = True
        Me.Name = "frmIndicarArticulosRecibidos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Indicar Articulos Recibidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cUbicacionesStock As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReferencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents cColor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTalla As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadPendiente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cRecibido As System.Windows.Forms.ColumnHeader
    Friend WithEvents cMedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents cArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNPedido As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNArticulo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodBarras As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodBarras2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadMedida As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPrecio As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDto As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTipoIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNombreProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNProveedor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cOrigen As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbFunc As System.Windows.Forms.Label
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents lbInfo As System.Windows.Forms.Label
    Friend WithEvents btnRecibir As System.Windows.Forms.Button
    Friend WithEvents btnCantidad As System.Windows.Forms.Button
    Friend WithEvents cNLote As System.Windows.Forms.ColumnHeader
End Class
