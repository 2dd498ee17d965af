<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObjetivosVentasRepresentantes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmObjetivosVentasRepresentantes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AsignarObjetivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncrementarObjetivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AsignarObjetivoPorcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CargarObjetivosdesdeVentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbGeneral = New System.Windows.Forms.GroupBox()
        Me.tlpRepresentante = New System.Windows.Forms.TableLayoutPanel()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.cbRepresentante = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.udAño = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbAgrupacion = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCargarTablaObjetivos = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.btnSiguiente = New System.Windows.Forms.Button()
        Me.lbNombre = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbReferencia = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNElemento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEnero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEneroPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFebrero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFebreroPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMarzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMarzoPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAbril = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAbrilPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMayo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMayoPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cJunio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cJunioPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cJulio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cJulioPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAgosto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAgostoPorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSeptiembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSeptiembrePorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOctubre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cOctubrePorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNoviembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNoviembrePorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDiciembre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDiciembrePorc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.gbGeneral.SuspendLayout()
        Me.tlpRepresentante.SuspendLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator2, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator3, Me.btnBuscar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1473, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Modificar (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F6)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNElemento, Me.cReferencia, Me.cNombre, Me.cEnero, Me.cEneroPorc, Me.cFebrero, Me.cFebreroPorc, Me.cMarzo, Me.cMarzoPorc, Me.cAbril, Me.cAbrilPorc, Me.cMayo, Me.cMayoPorc, Me.cJunio, Me.cJunioPorc, Me.cJulio, Me.cJulioPorc, Me.cAgosto, Me.cAgostoPorc, Me.cSeptiembre, Me.cSeptiembrePorc, Me.cOctubre, Me.cOctubrePorc, Me.cNoviembre, Me.cNoviembrePorc, Me.cDiciembre, Me.cDiciembrePorc, Me.cTotal})
        Me.Tabla.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 48)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Tabla.Size = New System.Drawing.Size(1457, 265)
        Me.Tabla.TabIndex = 171
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsignarObjetivoToolStripMenuItem, Me.IncrementarObjetivoToolStripMenuItem, Me.ToolStripSeparator5, Me.AsignarObjetivoPorcToolStripMenuItem, Me.ToolStripSeparator4, Me.CargarObjetivosdesdeVentasToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(336, 104)
        '
        'AsignarObjetivoToolStripMenuItem
        '
        Me.AsignarObjetivoToolStripMenuItem.Image = CType(resources.GetObject("AsignarObjetivoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AsignarObjetivoToolStripMenuItem.Name = "AsignarObjetivoToolStripMenuItem"
        Me.AsignarObjetivoToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.AsignarObjetivoToolStripMenuItem.Text = "Asignar Objetivo (€) a las Celdas Seleccionadas"
        '
        'IncrementarObjetivoToolStripMenuItem
        '
        Me.IncrementarObjetivoToolStripMenuItem.Image = CType(resources.GetObject("IncrementarObjetivoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IncrementarObjetivoToolStripMenuItem.Name = "IncrementarObjetivoToolStripMenuItem"
        Me.IncrementarObjetivoToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.IncrementarObjetivoToolStripMenuItem.Text = "Incrementar Objetivo (€) a las Celdas Seleccionadas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(332, 6)
        '
        'AsignarObjetivoPorcToolStripMenuItem
        '
        Me.AsignarObjetivoPorcToolStripMenuItem.Image = CType(resources.GetObject("AsignarObjetivoPorcToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AsignarObjetivoPorcToolStripMenuItem.Name = "AsignarObjetivoPorcToolStripMenuItem"
        Me.AsignarObjetivoPorcToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.AsignarObjetivoPorcToolStripMenuItem.Text = "Asignar Objetivo (%) a las celdas seleccionadas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(332, 6)
        '
        'CargarObjetivosdesdeVentasToolStripMenuItem
        '
        Me.CargarObjetivosdesdeVentasToolStripMenuItem.Image = CType(resources.GetObject("CargarObjetivosdesdeVentasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CargarObjetivosdesdeVentasToolStripMenuItem.Name = "CargarObjetivosdesdeVentasToolStripMenuItem"
        Me.CargarObjetivosdesdeVentasToolStripMenuItem.Size = New System.Drawing.Size(335, 22)
        Me.CargarObjetivosdesdeVentasToolStripMenuItem.Text = "Cargar Objetivos desde.."
        '
        'gbGeneral
        '
        Me.gbGeneral.Controls.Add(Me.tlpRepresentante)
        Me.gbGeneral.Controls.Add(Me.txtCodigo)
        Me.gbGeneral.Controls.Add(Me.Label19)
        Me.gbGeneral.Controls.Add(Me.Label18)
        Me.gbGeneral.Controls.Add(Me.txtNombre)
        Me.gbGeneral.Controls.Add(Me.Label23)
        Me.gbGeneral.Controls.Add(Me.udAño)
        Me.gbGeneral.Controls.Add(Me.Label4)
        Me.gbGeneral.Controls.Add(Me.cbAgrupacion)
        Me.gbGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGeneral.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbGeneral.Location = New System.Drawing.Point(5, 5)
        Me.gbGeneral.Name = "gbGeneral"
        Me.gbGeneral.Size = New System.Drawing.Size(1463, 134)
        Me.gbGeneral.TabIndex = 169
        Me.gbGeneral.TabStop = False
        Me.gbGeneral.Text = "Datos Generales"
        '
        'tlpRepresentante
        '
        Me.tlpRepresentante.ColumnCount = 3
        Me.tlpRepresentante.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpRepresentante.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRepresentante.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tlpRepresentante.Controls.Add(Me.btnBuscarRepresentante, 2, 0)
        Me.tlpRepresentante.Controls.Add(Me.cbRepresentante, 1, 0)
        Me.tlpRepresentante.Controls.Add(Me.Label25, 0, 0)
        Me.tlpRepresentante.Location = New System.Drawing.Point(6, 96)
        Me.tlpRepresentante.Name = "tlpRepresentante"
        Me.tlpRepresentante.RowCount = 1
        Me.tlpRepresentante.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRepresentante.Size = New System.Drawing.Size(764, 27)
        Me.tlpRepresentante.TabIndex = 325
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(737, 3)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(24, 21)
        Me.btnBuscarRepresentante.TabIndex = 193
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        '
        'cbRepresentante
        '
        Me.cbRepresentante.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.Location = New System.Drawing.Point(113, 3)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(618, 21)
        Me.cbRepresentante.TabIndex = 176
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 27)
        Me.Label25.TabIndex = 177
        Me.Label25.Text = "Representante:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(119, 20)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(40, 21)
        Me.txtCodigo.TabIndex = 321
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(61, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 324
        Me.Label19.Text = "Código:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(56, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 323
        Me.Label18.Text = "Nombre:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(119, 47)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(651, 21)
        Me.txtNombre.TabIndex = 322
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(79, 76)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 320
        Me.Label23.Text = "Año:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udAño
        '
        Me.udAño.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.udAño.Location = New System.Drawing.Point(119, 74)
        Me.udAño.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.udAño.Name = "udAño"
        Me.udAño.Size = New System.Drawing.Size(57, 21)
        Me.udAño.TabIndex = 319
        Me.udAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(195, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 318
        Me.Label4.Text = "Vista Por:"
        '
        'cbAgrupacion
        '
        Me.cbAgrupacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAgrupacion.FormattingEnabled = True
        Me.cbAgrupacion.Items.AddRange(New Object() {"Familias", "Clientes", "Representantes", "Marcas", "Categorías"})
        Me.cbAgrupacion.Location = New System.Drawing.Point(259, 73)
        Me.cbAgrupacion.Name = "cbAgrupacion"
        Me.cbAgrupacion.Size = New System.Drawing.Size(200, 21)
        Me.cbAgrupacion.TabIndex = 317
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.gbGeneral)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1473, 460)
        Me.Panel1.TabIndex = 170
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(5, 139)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1463, 316)
        Me.GroupBox1.TabIndex = 170
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tabla de Objetivos"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnCargarTablaObjetivos)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 17)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1457, 31)
        Me.Panel3.TabIndex = 172
        '
        'btnCargarTablaObjetivos
        '
        Me.btnCargarTablaObjetivos.BackColor = System.Drawing.Color.White
        Me.btnCargarTablaObjetivos.Image = CType(resources.GetObject("btnCargarTablaObjetivos.Image"), System.Drawing.Image)
        Me.btnCargarTablaObjetivos.Location = New System.Drawing.Point(14, 0)
        Me.btnCargarTablaObjetivos.Name = "btnCargarTablaObjetivos"
        Me.btnCargarTablaObjetivos.Size = New System.Drawing.Size(232, 27)
        Me.btnCargarTablaObjetivos.TabIndex = 326
        Me.btnCargarTablaObjetivos.Text = "Cargar Tabla de Objetivos Desde.."
        Me.btnCargarTablaObjetivos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCargarTablaObjetivos.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAnterior)
        Me.Panel2.Controls.Add(Me.btnSiguiente)
        Me.Panel2.Controls.Add(Me.lbNombre)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lbReferencia)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1473, 47)
        Me.Panel2.TabIndex = 171
        '
        'btnAnterior
        '
        Me.btnAnterior.FlatAppearance.BorderSize = 0
        Me.btnAnterior.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.Location = New System.Drawing.Point(781, 5)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(35, 35)
        Me.btnAnterior.TabIndex = 160
        Me.btnAnterior.TabStop = False
        '
        'btnSiguiente
        '
        Me.btnSiguiente.FlatAppearance.BorderSize = 0
        Me.btnSiguiente.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.Location = New System.Drawing.Point(822, 5)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(35, 35)
        Me.btnSiguiente.TabIndex = 161
        Me.btnSiguiente.TabStop = False
        '
        'lbNombre
        '
        Me.lbNombre.BackColor = System.Drawing.Color.LightYellow
        Me.lbNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNombre.Location = New System.Drawing.Point(201, 11)
        Me.lbNombre.Name = "lbNombre"
        Me.lbNombre.Size = New System.Drawing.Size(574, 23)
        Me.lbNombre.TabIndex = 102
        Me.lbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "Objetivos:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Location = New System.Drawing.Point(80, 11)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(115, 23)
        Me.lbReferencia.TabIndex = 0
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NElemento"
        Me.DataGridViewTextBoxColumn1.HeaderText = "NElemento"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Referencia"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nombre"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Nombre"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Enero"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ene (€)"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "EneroPorc"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Ene (%)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Febrero"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.HeaderText = "Feb. (€)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "FebreroPorc"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn7.HeaderText = "Feb. (%)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Marzo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn8.HeaderText = "Mar. (€)"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "MarzoPorc"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn9.HeaderText = "Mar. (%)"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 70
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Abril"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn10.HeaderText = "Abr. (€)"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "AbrilPorc"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn11.HeaderText = "Abr. (%)"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Mayo"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn12.HeaderText = "May. (€)"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "MayoPorc"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn13.HeaderText = "May. (%)"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Junio"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn14.HeaderText = "Jun. (€)"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "JunioPorc"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn15.HeaderText = "Jun. (%)"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Width = 70
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "julio"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn16.HeaderText = "Jul. (€)"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "JulioPorc"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn17.HeaderText = "Jul. (%)"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 70
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Agosto"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn18.HeaderText = "Ago. (€)"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "AgostoPorc"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn19.HeaderText = "Ago. (%)"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 70
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "Septiembre"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn20.HeaderText = "Sep. (€)"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "SeptiembrePorc"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn21.HeaderText = "Sep. (%)"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 70
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Octubre"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn22.HeaderText = "Oct. (€)"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "OctubrePorc"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn23.HeaderText = "Oct. (%)"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 70
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Noviembre"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn24.HeaderText = "Nov. (€)"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "NoviembrePorc"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn25.HeaderText = "Nov. (%)"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 70
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "Diciembre"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn26.HeaderText = "Dic. (€)"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "DiciembrePorc"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn27.HeaderText = "Dic. (%)"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 70
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Total"
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "#,###,##0.00"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn28.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 90
        '
        'cNElemento
        '
        Me.cNElemento.DataPropertyName = "NElemento"
        Me.cNElemento.Frozen = True
        Me.cNElemento.HeaderText = "NElemento"
        Me.cNElemento.Name = "cNElemento"
        Me.cNElemento.ReadOnly = True
        Me.cNElemento.Visible = False
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.Frozen = True
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Visible = False
        '
        'cNombre
        '
        Me.cNombre.DataPropertyName = "Nombre"
        Me.cNombre.Frozen = True
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 300
        '
        'cEnero
        '
        Me.cEnero.DataPropertyName = "Enero"
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "#,###,##0.00"
        Me.cEnero.DefaultCellStyle = DataGridViewCellStyle26
        Me.cEnero.HeaderText = "Ene (€)"
        Me.cEnero.Name = "cEnero"
        Me.cEnero.ReadOnly = True
        Me.cEnero.Width = 80
        '
        'cEneroPorc
        '
        Me.cEneroPorc.DataPropertyName = "EneroPorc"
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cEneroPorc.DefaultCellStyle = DataGridViewCellStyle27
        Me.cEneroPorc.HeaderText = "Ene (%)"
        Me.cEneroPorc.Name = "cEneroPorc"
        Me.cEneroPorc.ReadOnly = True
        Me.cEneroPorc.Width = 70
        '
        'cFebrero
        '
        Me.cFebrero.DataPropertyName = "Febrero"
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "#,###,##0.00"
        Me.cFebrero.DefaultCellStyle = DataGridViewCellStyle28
        Me.cFebrero.HeaderText = "Feb. (€)"
        Me.cFebrero.Name = "cFebrero"
        Me.cFebrero.ReadOnly = True
        Me.cFebrero.Width = 80
        '
        'cFebreroPorc
        '
        Me.cFebreroPorc.DataPropertyName = "FebreroPorc"
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cFebreroPorc.DefaultCellStyle = DataGridViewCellStyle29
        Me.cFebreroPorc.HeaderText = "Feb. (%)"
        Me.cFebreroPorc.Name = "cFebreroPorc"
        Me.cFebreroPorc.ReadOnly = True
        Me.cFebreroPorc.Width = 70
        '
        'cMarzo
        '
        Me.cMarzo.DataPropertyName = "Marzo"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle30.Format = "#,###,##0.00"
        Me.cMarzo.DefaultCellStyle = DataGridViewCellStyle30
        Me.cMarzo.HeaderText = "Mar. (€)"
        Me.cMarzo.Name = "cMarzo"
        Me.cMarzo.ReadOnly = True
        Me.cMarzo.Width = 80
        '
        'cMarzoPorc
        '
        Me.cMarzoPorc.DataPropertyName = "MarzoPorc"
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMarzoPorc.DefaultCellStyle = DataGridViewCellStyle31
        Me.cMarzoPorc.HeaderText = "Mar. (%)"
        Me.cMarzoPorc.Name = "cMarzoPorc"
        Me.cMarzoPorc.ReadOnly = True
        Me.cMarzoPorc.Width = 70
        '
        'cAbril
        '
        Me.cAbril.DataPropertyName = "Abril"
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle32.Format = "#,###,##0.00"
        Me.cAbril.DefaultCellStyle = DataGridViewCellStyle32
        Me.cAbril.HeaderText = "Abr. (€)"
        Me.cAbril.Name = "cAbril"
        Me.cAbril.ReadOnly = True
        Me.cAbril.Width = 80
        '
        'cAbrilPorc
        '
        Me.cAbrilPorc.DataPropertyName = "AbrilPorc"
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAbrilPorc.DefaultCellStyle = DataGridViewCellStyle33
        Me.cAbrilPorc.HeaderText = "Abr. (%)"
        Me.cAbrilPorc.Name = "cAbrilPorc"
        Me.cAbrilPorc.ReadOnly = True
        Me.cAbrilPorc.Width = 70
        '
        'cMayo
        '
        Me.cMayo.DataPropertyName = "Mayo"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "#,###,##0.00"
        Me.cMayo.DefaultCellStyle = DataGridViewCellStyle34
        Me.cMayo.HeaderText = "May. (€)"
        Me.cMayo.Name = "cMayo"
        Me.cMayo.ReadOnly = True
        Me.cMayo.Width = 80
        '
        'cMayoPorc
        '
        Me.cMayoPorc.DataPropertyName = "MayoPorc"
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMayoPorc.DefaultCellStyle = DataGridViewCellStyle35
        Me.cMayoPorc.HeaderText = "May. (%)"
        Me.cMayoPorc.Name = "cMayoPorc"
        Me.cMayoPorc.ReadOnly = True
        Me.cMayoPorc.Width = 70
        '
        'cJunio
        '
        Me.cJunio.DataPropertyName = "Junio"
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle36.Format = "#,###,##0.00"
        Me.cJunio.DefaultCellStyle = DataGridViewCellStyle36
        Me.cJunio.HeaderText = "Jun. (€)"
        Me.cJunio.Name = "cJunio"
        Me.cJunio.ReadOnly = True
        Me.cJunio.Width = 80
        '
        'cJunioPorc
        '
        Me.cJunioPorc.DataPropertyName = "JunioPorc"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cJunioPorc.DefaultCellStyle = DataGridViewCellStyle37
        Me.cJunioPorc.HeaderText = "Jun. (%)"
        Me.cJunioPorc.Name = "cJunioPorc"
        Me.cJunioPorc.ReadOnly = True
        Me.cJunioPorc.Width = 70
        '
        'cJulio
        '
        Me.cJulio.DataPropertyName = "julio"
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle38.Format = "#,###,##0.00"
        Me.cJulio.DefaultCellStyle = DataGridViewCellStyle38
        Me.cJulio.HeaderText = "Jul. (€)"
        Me.cJulio.Name = "cJulio"
        Me.cJulio.ReadOnly = True
        Me.cJulio.Width = 80
        '
        'cJulioPorc
        '
        Me.cJulioPorc.DataPropertyName = "JulioPorc"
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cJulioPorc.DefaultCellStyle = DataGridViewCellStyle39
        Me.cJulioPorc.HeaderText = "Jul. (%)"
        Me.cJulioPorc.Name = "cJulioPorc"
        Me.cJulioPorc.ReadOnly = True
        Me.cJulioPorc.Width = 70
        '
        'cAgosto
        '
        Me.cAgosto.DataPropertyName = "Agosto"
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle40.Format = "#,###,##0.00"
        Me.cAgosto.DefaultCellStyle = DataGridViewCellStyle40
        Me.cAgosto.HeaderText = "Ago. (€)"
        Me.cAgosto.Name = "cAgosto"
        Me.cAgosto.ReadOnly = True
        Me.cAgosto.Width = 80
        '
        'cAgostoPorc
        '
        Me.cAgostoPorc.DataPropertyName = "AgostoPorc"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cAgostoPorc.DefaultCellStyle = DataGridViewCellStyle41
        Me.cAgostoPorc.HeaderText = "Ago. (%)"
        Me.cAgostoPorc.Name = "cAgostoPorc"
        Me.cAgostoPorc.ReadOnly = True
        Me.cAgostoPorc.Width = 70
        '
        'cSeptiembre
        '
        Me.cSeptiembre.DataPropertyName = "Septiembre"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle42.Format = "#,###,##0.00"
        Me.cSeptiembre.DefaultCellStyle = DataGridViewCellStyle42
        Me.cSeptiembre.HeaderText = "Sep. (€)"
        Me.cSeptiembre.Name = "cSeptiembre"
        Me.cSeptiembre.ReadOnly = True
        Me.cSeptiembre.Width = 80
        '
        'cSeptiembrePorc
        '
        Me.cSeptiembrePorc.DataPropertyName = "SeptiembrePorc"
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cSeptiembrePorc.DefaultCellStyle = DataGridViewCellStyle43
        Me.cSeptiembrePorc.HeaderText = "Sep. (%)"
        Me.cSeptiembrePorc.Name = "cSeptiembrePorc"
        Me.cSeptiembrePorc.ReadOnly = True
        Me.cSeptiembrePorc.Width = 70
        '
        'cOctubre
        '
        Me.cOctubre.DataPropertyName = "Octubre"
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle44.Format = "#,###,##0.00"
        Me.cOctubre.DefaultCellStyle = DataGridViewCellStyle44
        Me.cOctubre.HeaderText = "Oct. (€)"
        Me.cOctubre.Name = "cOctubre"
        Me.cOctubre.ReadOnly = True
        Me.cOctubre.Width = 80
        '
        'cOctubrePorc
        '
        Me.cOctubrePorc.DataPropertyName = "OctubrePorc"
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cOctubrePorc.DefaultCellStyle = DataGridViewCellStyle45
        Me.cOctubrePorc.HeaderText = "Oct. (%)"
        Me.cOctubrePorc.Name = "cOctubrePorc"
        Me.cOctubrePorc.ReadOnly = True
        Me.cOctubrePorc.Width = 70
        '
        'cNoviembre
        '
        Me.cNoviembre.DataPropertyName = "Noviembre"
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle46.Format = "#,###,##0.00"
        Me.cNoviembre.DefaultCellStyle = DataGridViewCellStyle46
        Me.cNoviembre.HeaderText = "Nov. (€)"
        Me.cNoviembre.Name = "cNoviembre"
        Me.cNoviembre.ReadOnly = True
        Me.cNoviembre.Width = 80
        '
        'cNoviembrePorc
        '
        Me.cNoviembrePorc.DataPropertyName = "NoviembrePorc"
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cNoviembrePorc.DefaultCellStyle = DataGridViewCellStyle47
        Me.cNoviembrePorc.HeaderText = "Nov. (%)"
        Me.cNoviembrePorc.Name = "cNoviembrePorc"
        Me.cNoviembrePorc.ReadOnly = True
        Me.cNoviembrePorc.Width = 70
        '
        'cDiciembre
        '
        Me.cDiciembre.DataPropertyName = "Diciembre"
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle48.Format = "#,###,##0.00"
        Me.cDiciembre.DefaultCellStyle = DataGridViewCellStyle48
        Me.cDiciembre.HeaderText = "Dic. (€)"
        Me.cDiciembre.Name = "cDiciembre"
        Me.cDiciembre.ReadOnly = True
        Me.cDiciembre.Width = 80
        '
        'cDiciembrePorc
        '
        Me.cDiciembrePorc.DataPropertyName = "DiciembrePorc"
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cDiciembrePorc.DefaultCellStyle = DataGridViewCellStyle49
        Me.cDiciembrePorc.HeaderText = "Dic. (%)"
        Me.cDiciembrePorc.Name = "cDiciembrePorc"
        Me.cDiciembrePorc.ReadOnly = True
        Me.cDiciembrePorc.Width = 70
        '
        'cTotal
        '
        Me.cTotal.DataPropertyName = "Totales"
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle50.Format = "#,###,##0.00"
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle50
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.Width = 90
        '
        'frmObjetivosVentasRepresentantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1473, 532)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmObjetivosVentasRepresentantes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Objetivos de Ventas Anual (Pedidos)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.gbGeneral.ResumeLayout(False)
        Me.gbGeneral.PerformLayout()
        Me.tlpRepresentante.ResumeLayout(False)
        Me.tlpRepresentante.PerformLayout()
        CType(Me.udAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents gbGeneral As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents udAño As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCodigo As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents txtNombre As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents btnAnterior As Button
    Friend WithEvents btnSiguiente As Button
    Friend WithEvents lbNombre As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lbReferencia As Label
    Friend WithEvents tlpRepresentante As TableLayoutPanel
    Friend WithEvents btnBuscarRepresentante As Button
    Friend WithEvents cbRepresentante As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents AsignarObjetivoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IncrementarObjetivoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CargarObjetivosdesdeVentasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnCargarTablaObjetivos As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents AsignarObjetivoPorcToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cNElemento As DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As DataGridViewTextBoxColumn
    Friend WithEvents cNombre As DataGridViewTextBoxColumn
    Friend WithEvents cEnero As DataGridViewTextBoxColumn
    Friend WithEvents cEneroPorc As DataGridViewTextBoxColumn
    Friend WithEvents cFebrero As DataGridViewTextBoxColumn
    Friend WithEvents cFebreroPorc As DataGridViewTextBoxColumn
    Friend WithEvents cMarzo As DataGridViewTextBoxColumn
    Friend WithEvents cMarzoPorc As DataGridViewTextBoxColumn
    Friend WithEvents cAbril As DataGridViewTextBoxColumn
    Friend WithEvents cAbrilPorc As DataGridViewTextBoxColumn
    Friend WithEvents cMayo As DataGridViewTextBoxColumn
    Friend WithEvents cMayoPorc As DataGridViewTextBoxColumn
    Friend WithEvents cJunio As DataGridViewTextBoxColumn
    Friend WithEvents cJunioPorc As DataGridViewTextBoxColumn
    Friend WithEvents cJulio As DataGridViewTextBoxColumn
    Friend WithEvents cJulioPorc As DataGridViewTextBoxColumn
    Friend WithEvents cAgosto As DataGridViewTextBoxColumn
    Friend WithEvents cAgostoPorc As DataGridViewTextBoxColumn
    Friend WithEvents cSeptiembre As DataGridViewTextBoxColumn
    Friend WithEvents cSeptiembrePorc As DataGridViewTextBoxColumn
    Friend WithEvents cOctubre As DataGridViewTextBoxColumn
    Friend WithEvents cOctubrePorc As DataGridViewTextBoxColumn
    Friend WithEvents cNoviembre As DataGridViewTextBoxColumn
    Friend WithEvents cNoviembrePorc As DataGridViewTextBoxColumn
    Friend WithEvents cDiciembre As DataGridViewTextBoxColumn
    Friend WithEvents cDiciembrePorc As DataGridViewTextBoxColumn
    Friend WithEvents cTotal As DataGridViewTextBoxColumn
End Class
