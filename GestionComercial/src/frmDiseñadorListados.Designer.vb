<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiseñadorListados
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiseñadorListados))
        Me.barra = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnGenerarXML = New System.Windows.Forms.ToolStripButton()
        Me.gbDatos = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbCodigo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbNombreInforme = New System.Windows.Forms.Label()
        Me.btnCargarInforme = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpConsulta = New System.Windows.Forms.TabPage()
        Me.txtCodigoSQL = New System.Windows.Forms.TextBox()
        Me.tpFiltros = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAñadirFiltro = New System.Windows.Forms.Button()
        Me.btnModificarFiltro = New System.Windows.Forms.Button()
        Me.btnEliminarFiltro = New System.Windows.Forms.Button()
        Me.dgFiltros = New System.Windows.Forms.DataGridView()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoFiltro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cVariableSQL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodigoSQL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cValorFiltroInactivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpPermisos = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.clbGrupos = New System.Windows.Forms.CheckedListBox()
        Me.AbrirInforme = New System.Windows.Forms.OpenFileDialog()
        Me.GuardarXML = New System.Windows.Forms.SaveFileDialog()
        Me.barra.SuspendLayout()
        Me.gbDatos.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpConsulta.SuspendLayout()
        Me.tpFiltros.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpPermisos.SuspendLayout()
        CType(Me.dgFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barra
        '
        Me.barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnGuardar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnGenerarXML})
        Me.barra.Location = New System.Drawing.Point(0, 0)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(1000, 25)
        Me.barra.TabIndex = 0
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F5)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar el listado"
        '
        'btnGenerarXML
        '
        Me.btnGenerarXML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGenerarXML.Image = CType(resources.GetObject("btnGenerarXML.Image"), System.Drawing.Image)
        Me.btnGenerarXML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGenerarXML.Name = "btnGenerarXML"
        Me.btnGenerarXML.Size = New System.Drawing.Size(23, 22)
        Me.btnGenerarXML.ToolTipText = "Generar el archivo XML con los datos del listado para diseñar el informe"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.gbDatos.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.lbCodigo, Me.Label2, Me.txtReferencia, Me.Label3, Me.txtNombre, Me.Label4, Me.lbNombreInforme, Me.btnCargarInforme, Me.Label5, Me.txtObservaciones})
        '
        'gbDatos
        '
        Me.gbDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatos.Location = New System.Drawing.Point(0, 25)
        Me.gbDatos.Name = "gbDatos"
        Me.gbDatos.Size = New System.Drawing.Size(1000, 145)
        Me.gbDatos.TabIndex = 1
        Me.gbDatos.TabStop = False
        Me.gbDatos.Text = "Datos del Listado"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCodigo
        '
        Me.lbCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Location = New System.Drawing.Point(130, 22)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(80, 21)
        Me.lbCodigo.TabIndex = 1
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Referencia :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.MaxLength = 50
        Me.txtReferencia.Location = New System.Drawing.Point(130, 49)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(200, 21)
        Me.txtReferencia.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nombre :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Location = New System.Drawing.Point(130, 76)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(400, 21)
        Me.txtNombre.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 21)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Informe :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNombreInforme
        '
        Me.lbNombreInforme.BackColor = System.Drawing.SystemColors.Info
        Me.lbNombreInforme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombreInforme.Location = New System.Drawing.Point(130, 103)
        Me.lbNombreInforme.Name = "lbNombreInforme"
        Me.lbNombreInforme.Size = New System.Drawing.Size(400, 21)
        Me.lbNombreInforme.TabIndex = 7
        Me.lbNombreInforme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCargarInforme
        '
        Me.btnCargarInforme.BackColor = System.Drawing.Color.White
        Me.btnCargarInforme.Location = New System.Drawing.Point(534, 102)
        Me.btnCargarInforme.Name = "btnCargarInforme"
        Me.btnCargarInforme.Size = New System.Drawing.Size(27, 23)
        Me.btnCargarInforme.TabIndex = 8
        Me.btnCargarInforme.Text = "..."
        Me.btnCargarInforme.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(560, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 21)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Observaciones :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Multiline = True
        Me.txtObservaciones.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtObservaciones.Location = New System.Drawing.Point(560, 46)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(420, 90)
        Me.txtObservaciones.TabIndex = 10
        Me.TabControl1.Controls.Add(Me.tpConsulta)
        Me.TabControl1.Controls.Add(Me.tpFiltros)
        Me.TabControl1.Controls.Add(Me.tpPermisos)
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 170)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 440)
        Me.TabControl1.TabIndex = 2
        Me.tpConsulta.Controls.Add(Me.txtCodigoSQL)
        '
        'tpConsulta
        '
        Me.tpConsulta.Location = New System.Drawing.Point(4, 22)
        Me.tpConsulta.Name = "tpConsulta"
        Me.tpConsulta.Padding = New System.Windows.Forms.Padding(3)
        Me.tpConsulta.Size = New System.Drawing.Size(992, 414)
        Me.tpConsulta.TabIndex = 0
        Me.tpConsulta.Text = "Consulta SQL"
        Me.tpConsulta.UseVisualStyleBackColor = True
        '
        'txtCodigoSQL
        '
        Me.txtCodigoSQL.AcceptsReturn = True
        Me.txtCodigoSQL.AcceptsTab = True
        Me.txtCodigoSQL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodigoSQL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSQL.Location = New System.Drawing.Point(3, 3)
        Me.txtCodigoSQL.Multiline = True
        Me.txtCodigoSQL.Name = "txtCodigoSQL"
        Me.txtCodigoSQL.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCodigoSQL.Size = New System.Drawing.Size(986, 408)
        Me.txtCodigoSQL.TabIndex = 0
        Me.txtCodigoSQL.WordWrap = False
        Me.tpFiltros.Controls.Add(Me.dgFiltros)
        Me.tpFiltros.Controls.Add(Me.Panel1)
        '
        'tpFiltros
        '
        Me.tpFiltros.Location = New System.Drawing.Point(4, 22)
        Me.tpFiltros.Name = "tpFiltros"
        Me.tpFiltros.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFiltros.Size = New System.Drawing.Size(992, 414)
        Me.tpFiltros.TabIndex = 1
        Me.tpFiltros.Text = "Filtros"
        Me.tpFiltros.UseVisualStyleBackColor = True
        Me.Panel1.Controls.Add(Me.btnAñadirFiltro)
        Me.Panel1.Controls.Add(Me.btnModificarFiltro)
        Me.Panel1.Controls.Add(Me.btnEliminarFiltro)
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(986, 34)
        Me.Panel1.TabIndex = 0
        '
        'btnAñadirFiltro
        '
        Me.btnAñadirFiltro.BackColor = System.Drawing.Color.White
        Me.btnAñadirFiltro.Location = New System.Drawing.Point(3, 5)
        Me.btnAñadirFiltro.Name = "btnAñadirFiltro"
        Me.btnAñadirFiltro.Size = New System.Drawing.Size(130, 23)
        Me.btnAñadirFiltro.TabIndex = 0
        Me.btnAñadirFiltro.Text = "Añadir Filtro"
        Me.btnAñadirFiltro.UseVisualStyleBackColor = False
        '
        'btnModificarFiltro
        '
        Me.btnModificarFiltro.BackColor = System.Drawing.Color.White
        Me.btnModificarFiltro.Location = New System.Drawing.Point(137, 5)
        Me.btnModificarFiltro.Name = "btnModificarFiltro"
        Me.btnModificarFiltro.Size = New System.Drawing.Size(130, 23)
        Me.btnModificarFiltro.TabIndex = 1
        Me.btnModificarFiltro.Text = "Modificar Filtro"
        Me.btnModificarFiltro.UseVisualStyleBackColor = False
        '
        'btnEliminarFiltro
        '
        Me.btnEliminarFiltro.BackColor = System.Drawing.Color.White
        Me.btnEliminarFiltro.Location = New System.Drawing.Point(271, 5)
        Me.btnEliminarFiltro.Name = "btnEliminarFiltro"
        Me.btnEliminarFiltro.Size = New System.Drawing.Size(130, 23)
        Me.btnEliminarFiltro.TabIndex = 2
        Me.btnEliminarFiltro.Text = "Eliminar Filtro"
        Me.btnEliminarFiltro.UseVisualStyleBackColor = False
        Me.dgFiltros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNombre, Me.cTipoFiltro, Me.cVariableSQL, Me.cCodigoSQL, Me.cValorFiltroInactivo})
        '
        'dgFiltros
        '
        Me.dgFiltros.AllowUserToAddRows = False
        Me.dgFiltros.AllowUserToDeleteRows = False
        Me.dgFiltros.AllowUserToResizeRows = False
        Me.dgFiltros.BackgroundColor = System.Drawing.Color.White
        Me.dgFiltros.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFiltros.Location = New System.Drawing.Point(3, 37)
        Me.dgFiltros.MultiSelect = False
        Me.dgFiltros.Name = "dgFiltros"
        Me.dgFiltros.ReadOnly = True
        Me.dgFiltros.RowHeadersVisible = False
        Me.dgFiltros.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFiltros.Size = New System.Drawing.Size(986, 374)
        Me.dgFiltros.TabIndex = 1
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 200
        '
        'cTipoFiltro
        '
        Me.cTipoFiltro.HeaderText = "Tipo de Filtro"
        Me.cTipoFiltro.Name = "cTipoFiltro"
        Me.cTipoFiltro.ReadOnly = True
        Me.cTipoFiltro.Width = 160
        '
        'cVariableSQL
        '
        Me.cVariableSQL.HeaderText = "Variable SQL"
        Me.cVariableSQL.Name = "cVariableSQL"
        Me.cVariableSQL.ReadOnly = True
        Me.cVariableSQL.Width = 120
        '
        'cCodigoSQL
        '
        Me.cCodigoSQL.HeaderText = "Código SQL"
        Me.cCodigoSQL.Name = "cCodigoSQL"
        Me.cCodigoSQL.ReadOnly = True
        Me.cCodigoSQL.Width = 360
        '
        'cValorFiltroInactivo
        '
        Me.cValorFiltroInactivo.HeaderText = "Filtro Inactivo"
        Me.cValorFiltroInactivo.Name = "cValorFiltroInactivo"
        Me.cValorFiltroInactivo.ReadOnly = True
        Me.cValorFiltroInactivo.Width = 110
        Me.tpPermisos.Controls.Add(Me.clbGrupos)
        Me.tpPermisos.Controls.Add(Me.Label6)
        '
        'tpPermisos
        '
        Me.tpPermisos.Location = New System.Drawing.Point(4, 22)
        Me.tpPermisos.Name = "tpPermisos"
        Me.tpPermisos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPermisos.Size = New System.Drawing.Size(992, 414)
        Me.tpPermisos.TabIndex = 2
        Me.tpPermisos.Text = "Permisos"
        Me.tpPermisos.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(3, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(986, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Grupos de permisos que pueden ejecutar el listado:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'clbGrupos
        '
        Me.clbGrupos.CheckOnClick = True
        Me.clbGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clbGrupos.FormattingEnabled = True
        Me.clbGrupos.Location = New System.Drawing.Point(3, 27)
        Me.clbGrupos.Name = "clbGrupos"
        Me.clbGrupos.Size = New System.Drawing.Size(986, 384)
        Me.clbGrupos.TabIndex = 1
        '
        'AbrirInforme
        '
        Me.AbrirInforme.Title = "Informe del listado"
        '
        'GuardarXML
        '
        Me.GuardarXML.Title = "Datos del listado"
        '
        'frmDiseñadorListados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.gbDatos)
        Me.Controls.Add(Me.barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmDiseñadorListados"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Diseñador de Listados"
        Me.barra.ResumeLayout(False)
        Me.barra.PerformLayout()
        Me.gbDatos.ResumeLayout(False)
        Me.gbDatos.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpConsulta.ResumeLayout(False)
        Me.tpConsulta.PerformLayout()
        Me.tpFiltros.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPermisos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnGenerarXML As System.Windows.Forms.ToolStripButton
    Friend WithEvents gbDatos As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbNombreInforme As System.Windows.Forms.Label
    Friend WithEvents btnCargarInforme As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpConsulta As System.Windows.Forms.TabPage
    Friend WithEvents txtCodigoSQL As System.Windows.Forms.TextBox
    Friend WithEvents tpFiltros As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirFiltro As System.Windows.Forms.Button
    Friend WithEvents btnModificarFiltro As System.Windows.Forms.Button
    Friend WithEvents btnEliminarFiltro As System.Windows.Forms.Button
    Friend WithEvents dgFiltros As System.Windows.Forms.DataGridView
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoFiltro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVariableSQL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodigoSQL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValorFiltroInactivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpPermisos As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents clbGrupos As System.Windows.Forms.CheckedListBox
    Friend WithEvents AbrirInforme As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GuardarXML As System.Windows.Forms.SaveFileDialog
End Class
