<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreparacion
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
        Me.lbDevolucion = New System.Windows.Forms.Label
        Me.lbDescripcion = New System.Windows.Forms.Label
        Me.lbFecha = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbNPreparación = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbFunc = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Tabla = New System.Windows.Forms.ListView
        Me.cUbicacion = New System.Windows.Forms.ColumnHeader
        Me.cReferencia = New System.Windows.Forms.ColumnHeader
        Me.cColor = New System.Windows.Forms.ColumnHeader
        Me.cTalla = New System.Windows.Forms.ColumnHeader
        Me.cCantidadPreparar = New System.Windows.Forms.ColumnHeader
        Me.cCantidadPreparada = New System.Windows.Forms.ColumnHeader
        Me.cMedida = New System.Windows.Forms.ColumnHeader
        Me.cArticulo = New System.Windows.Forms.ColumnHeader
        Me.cNPedido = New System.Windows.Forms.ColumnHeader
        Me.cNArticulo = New System.Windows.Forms.ColumnHeader
        Me.cCodBarras = New System.Windows.Forms.ColumnHeader
        Me.cCodBarras2 = New System.Windows.Forms.ColumnHeader
        Me.cReferenciaCliente = New System.Windows.Forms.ColumnHeader
        Me.cCodBarrasCliente = New System.Windows.Forms.ColumnHeader
        Me.cReferenciaProveedor = New System.Windows.Forms.ColumnHeader
        Me.cCodBarrasProveedor = New System.Windows.Forms.ColumnHeader
        Me.cCantidadMedida = New System.Windows.Forms.ColumnHeader
        Me.cPrecio = New System.Windows.Forms.ColumnHeader
        Me.cDto = New System.Windows.Forms.ColumnHeader
        Me.cDto2 = New System.Windows.Forms.ColumnHeader
        Me.cImporte = New System.Windows.Forms.ColumnHeader
        Me.cTipoIva = New System.Windows.Forms.ColumnHeader
        Me.cPorcCom = New System.Windows.Forms.ColumnHeader
        Me.cValCom = New System.Windows.Forms.ColumnHeader
        Me.cNConcepto = New System.Windows.Forms.ColumnHeader
        Me.cNombreCliente = New System.Windows.Forms.ColumnHeader
        Me.cAlmacen = New System.Windows.Forms.ColumnHeader
        Me.cPasillo = New System.Windows.Forms.ColumnHeader
        Me.cHilera = New System.Windows.Forms.ColumnHeader
        Me.cAltura = New System.Windows.Forms.ColumnHeader
        Me.cBloqueo = New System.Windows.Forms.ColumnHeader
        Me.cCantidadConfirmada = New System.Windows.Forms.ColumnHeader
        Me.cNCliente = New System.Windows.Forms.ColumnHeader
        Me.cIndice = New System.Windows.Forms.ColumnHeader
        Me.tmrBorrado = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbDevolucion
        '
        Me.lbDevolucion.BackColor = System.Drawing.Color.LightCoral
        Me.lbDevolucion.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbDevolucion.Location = New System.Drawing.Point(61, 2)
        Me.lbDevolucion.Name = "lbDevolucion"
        Me.lbDevolucion.Size = New System.Drawing.Size(116, 16)
        Me.lbDevolucion.TabIndex = 4
        Me.lbDevolucion.Text = "DEVOLUCIÓN"
        Me.lbDevolucion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbDevolucion.Visible = False
        '
        'lbDescripcion
        '
        Me.lbDescripcion.BackColor = System.Drawing.SystemColors.Info
        Me.lbDescripcion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDescripcion.Location = New System.Drawing.Point(51, 38)
        Me.lbDescripcion.Name = "lbDescripcion"
        Me.lbDescripcion.Size = New System.Drawing.Size(174, 28)
        Me.lbDescripcion.TabIndex = 1
        '
        'lbFecha
        '
        Me.lbFecha.BackColor = System.Drawing.SystemColors.Info
        Me.lbFecha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFecha.Location = New System.Drawing.Point(161, 20)
        Me.lbFecha.Name = "lbFecha"
        Me.lbFecha.Size = New System.Drawing.Size(64, 16)
        Me.lbFecha.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 18)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Descr.:"
        '
        'lbNPreparación
        '
        Me.lbNPreparación.BackColor = System.Drawing.SystemColors.Info
        Me.lbNPreparación.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNPreparación.Location = New System.Drawing.Point(51, 20)
        Me.lbNPreparación.Name = "lbNPreparación"
        Me.lbNPreparación.Size = New System.Drawing.Size(69, 16)
        Me.lbNPreparación.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(124, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Fecha:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nº Prep.:"
        '
        'lbFunc
        '
        Me.lbFunc.BackColor = System.Drawing.Color.White
        Me.lbFunc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbFunc.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbFunc.Location = New System.Drawing.Point(0, 245)
        Me.lbFunc.Name = "lbFunc"
        Me.lbFunc.Size = New System.Drawing.Size(232, 21)
        Me.lbFunc.TabIndex = 19
        Me.lbFunc.Text = "[E] Continuar - [S] Salir"
        Me.lbFunc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.Controls.Add(Me.lbFecha)
        Me.Panel1.Controls.Add(Me.lbDescripcion)
        Me.Panel1.Controls.Add(Me.lbNPreparación)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbDevolucion)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 69)
        Me.Panel1.TabIndex = 18
        '
        'Tabla
        '
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cUbicacion, Me.cReferencia, Me.cColor, Me.cTalla, Me.cCantidadPreparar, Me.cCantidadPreparada, Me.cMedida, Me.cArticulo, Me.cNPedido, Me.cNArticulo, Me.cCodBarras, Me.cCodBarras2, Me.cReferenciaCliente, Me.cCodBarrasCliente, Me.cReferenciaProveedor, Me.cCodBarrasProveedor, Me.cCantidadMedida, Me.cPrecio, Me.cDto, Me.cDto2, Me.cImporte, Me.cTipoIva, Me.cPorcCom, Me.cValCom, Me.cNConcepto, Me.cNombreCliente, Me.cAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura, Me.cBloqueo, Me.cCantidadConfirmada, Me.cNCliente, Me.cIndice})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.FullRowSelect = True
        Me.Tabla.Location = New System.Drawing.Point(0, 69)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(232, 153)
        Me.Tabla.TabIndex = 17
        Me.Tabla.UseCompatibleStateImageBehavior = False
        Me.Tabla.View = System.Windows.Forms.View.Details
        '
        'cUbicacion
        '
        Me.cUbicacion.Text = "Ubi."
        Me.cUbicacion.Width = 50
        '
        'cReferencia
        '
        Me.cReferencia.Text = "Ref."
        Me.cReferencia.Width = 42
        '
        'cColor
        '
        Me.cColor.Text = "Color"
        Me.cColor.Width = 45
        '
        'cTalla
        '
        Me.cTalla.Text = "Talla"
        Me.cTalla.Width = 45
        '
        'cCantidadPreparar
        '
        Me.cCantidadPreparar.Text = "Pr."
        Me.cCantidadPreparar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidadPreparar.Width = 30
        '
        'cCantidadPreparada
        '
        Me.cCantidadPreparada.Text = "Prd."
        Me.cCantidadPreparada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cCantidadPreparada.Width = 30
        '
        'cMedida
        '
        Me.cMedida.Text = "Med."
        '
        'cArticulo
        '
        Me.cArticulo.Text = "Articulo"
        '
        'cNPedido
        '
        Me.cNPedido.Text = "NPedido"
        Me.cNPedido.Width = 0
        '
        'cNArticulo
        '
        Me.cNArticulo.Text = "Narticulo"
        Me.cNArticulo.Width = 0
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
        'cDto2
        '
        Me.cDto2.Text = "Dto2"
        Me.cDto2.Width = 0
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
        'cPorcCom
        '
        Me.cPorcCom.Text = "PorcCom"
        Me.cPorcCom.Width = 0
        '
        'cValCom
        '
        Me.cValCom.Text = "ValCom"
        Me.cValCom.Width = 0
        '
        'cNConcepto
        '
        Me.cNConcepto.Text = "NConcepto"
        Me.cNConcepto.Width = 0
        '
        'cNombreCliente
        '
        Me.cNombreCliente.Text = "NombreCliente"
        Me.cNombreCliente.Width = 0
        '
        'cAlmacen
        '
        Me.cAlmacen.Text = "Almacen"
        Me.cAlmacen.Width = 0
        '
        'cPasillo
        '
        Me.cPasillo.Text = "Pasillo"
        Me.cPasillo.Width = 0
        '
        'cHilera
        '
        Me.cHilera.Text = "Hilera"
        Me.cHilera.Width = 0
        '
        'cAltura
        '
        Me.cAltura.Text = "Altura"
        Me.cAltura.Width = 0
        '
        'cBloqueo
        '
        Me.cBloqueo.Text = "Bloqueo"
        Me.cBloqueo.Width = 0
        '
        'cCantidadConfirmada
        '
        Me.cCantidadConfirmada.Text = "CantidadConfirmada"
        Me.cCantidadConfirmada.Width = 0
        '
        'cNCliente
        '
        Me.cNCliente.Text = "NCliente"
        Me.cNCliente.Width = 0
        '
        'cIndice
        '
        Me.cIndice.Text = "Indice"
        Me.cIndice.Width = 0
        '
        'tmrBorrado
        '
        Me.tmrBorrado.Interval = 1500
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Location = New System.Drawing.Point(0, 222)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(232, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "[#] Añadir Ubicación"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmPreparacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(232, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbFunc)
        Me.KeyPreview = True
        Me.Name = "frmPreparacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preparación de Pedidos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbDevolucion As System.Windows.Forms.Label
    Friend WithEvents lbDescripcion As System.Windows.Forms.Label
    Friend WithEvents lbFecha As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbNPreparación As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbFunc As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents cUbicacion As System.Windows.Forms.ColumnHeader
    Friend WithEvents cReferencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents cColor As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTalla As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadPreparada As System.Windows.Forms.ColumnHeader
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
    Friend WithEvents cDto2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cImporte As System.Windows.Forms.ColumnHeader
    Friend WithEvents cTipoIva As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPorcCom As System.Windows.Forms.ColumnHeader
    Friend WithEvents cValCom As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNConcepto As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNombreCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cAlmacen As System.Windows.Forms.ColumnHeader
    Friend WithEvents cPasillo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cHilera As System.Windows.Forms.ColumnHeader
    Friend WithEvents cAltura As System.Windows.Forms.ColumnHeader
    Friend WithEvents cBloqueo As System.Windows.Forms.ColumnHeader
    Friend WithEvents cCantidadConfirmada As System.Windows.Forms.ColumnHeader
    Friend WithEvents cNCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents cIndice As System.Windows.Forms.ColumnHeader
    Friend WithEvents tmrBorrado As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
