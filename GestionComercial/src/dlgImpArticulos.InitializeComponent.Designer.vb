<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImpArticulos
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.gbOpciones = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTipoArchivo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSeparador = New System.Windows.Forms.TextBox()
        Me.chEncabezados = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtRuta = New System.Windows.Forms.TextBox()
        Me.btnAbrir = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.lbProveedor = New System.Windows.Forms.Label()
        Me.lblTarifa = New System.Windows.Forms.Label()
        Me.cbTarifa = New System.Windows.Forms.ComboBox()
        Me.lblTipoImportacion = New System.Windows.Forms.Label()
        Me.cbTipoImportacion = New System.Windows.Forms.ComboBox()
        Me.btnGuardarParametros = New System.Windows.Forms.Button()
        Me.btnEliminarTipoImportacion = New System.Windows.Forms.Button()
        Me.chGenerarMetatags = New System.Windows.Forms.CheckBox()
        Me.chEliminarImagenesExistentes = New System.Windows.Forms.CheckBox()
        Me.gbAsignacionCampos = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtRefProv = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFamilia = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSubfamilia = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMarca = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNombreIngles = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPrecioV = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPrecioC = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCodBarras = New System.Windows.Forms.TextBox()
        Me.PanelTallaColor = New System.Windows.Forms.Panel()
        Me.lblGrupoTallas = New System.Windows.Forms.Label()
        Me.txtGrupoTallas = New System.Windows.Forms.TextBox()
        Me.lblTalla = New System.Windows.Forms.Label()
        Me.txtTalla = New System.Windows.Forms.TextBox()
        Me.lblGrupoColores = New System.Windows.Forms.Label()
        Me.txtGrupoColores = New System.Windows.Forms.TextBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.txtColor = New System.Windows.Forms.TextBox()
        Me.PanelAvanzado = New System.Windows.Forms.Panel()
        Me.lblCategoria = New System.Windows.Forms.Label()
        Me.txtCategoria = New System.Windows.Forms.TextBox()
        Me.lblTemporada = New System.Windows.Forms.Label()
        Me.txtTemporada = New System.Windows.Forms.TextBox()
        Me.lblObservaciones = New System.Windows.Forms.Label()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.lblPlantilla = New System.Windows.Forms.Label()
        Me.txtPlantilla = New System.Windows.Forms.TextBox()
        Me.lblTipoIVA = New System.Windows.Forms.Label()
        Me.txtTipoIVA = New System.Windows.Forms.TextBox()
        Me.lblStock = New System.Windows.Forms.Label()
        Me.txtStock = New System.Windows.Forms.TextBox()
        Me.lblDescripcionLargaWeb = New System.Windows.Forms.Label()
        Me.txtDescripcionLargaWeb = New System.Windows.Forms.TextBox()
        Me.pBotones = New System.Windows.Forms.Panel()
        Me.Barra = New System.Windows.Forms.ProgressBar()
        Me.btnVer = New System.Windows.Forms.Button()
        Me.btnImportar = New System.Windows.Forms.Button()
        Me.btnImportarImagenes = New System.Windows.Forms.Button()
        Me.dgArticulos = New System.Windows.Forms.DataGridView()
        Me.cMarcar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRefProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cGrupoTallas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cGrupoColores = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMarca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSubfamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTemporada = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNombreIngles = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUrlImagen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPrecioC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCodBarras = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoIVA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPlantilla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionLargaWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cObservaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbEspera = New System.Windows.Forms.Label()
        Me.cmFamilia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AsignarFamiliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarSubfamiliaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsginarMarcaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarTemporadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarCategoríaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarGrupoDeTallasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarGrupoDeColoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarTipoDeIVAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsignarPlantillaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miMarcarImportar = New System.Windows.Forms.ToolStripMenuItem()
        Me.miDesmarcarImportar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOpciones.SuspendLayout()
        Me.gbAsignacionCampos.SuspendLayout()
        Me.PanelTallaColor.SuspendLayout()
        Me.PanelAvanzado.SuspendLayout()
        Me.pBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(45, 22)
        Me.btnCerrar.Text = "Cerrar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'gbOpciones
        '
        Me.gbOpciones.Controls.Add(Me.Label1)
        Me.gbOpciones.Controls.Add(Me.cbTipoArchivo)
        Me.gbOpciones.Controls.Add(Me.Label2)
        Me.gbOpciones.Controls.Add(Me.txtSeparador)
        Me.gbOpciones.Controls.Add(Me.chEncabezados)
        Me.gbOpciones.Controls.Add(Me.Label3)
        Me.gbOpciones.Controls.Add(Me.txtRuta)
        Me.gbOpciones.Controls.Add(Me.btnAbrir)
        Me.gbOpciones.Controls.Add(Me.btnBuscar)
        Me.gbOpciones.Controls.Add(Me.lbProveedor)
        Me.gbOpciones.Controls.Add(Me.lblTarifa)
        Me.gbOpciones.Controls.Add(Me.cbTarifa)
        Me.gbOpciones.Controls.Add(Me.lblTipoImportacion)
        Me.gbOpciones.Controls.Add(Me.cbTipoImportacion)
        Me.gbOpciones.Controls.Add(Me.btnGuardarParametros)
        Me.gbOpciones.Controls.Add(Me.btnEliminarTipoImportacion)
        Me.gbOpciones.Controls.Add(Me.chGenerarMetatags)
        Me.gbOpciones.Controls.Add(Me.chEliminarImagenesExistentes)
        Me.gbOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbOpciones.Location = New System.Drawing.Point(0, 25)
        Me.gbOpciones.Name = "gbOpciones"
        Me.gbOpciones.Size = New System.Drawing.Size(1000, 110)
        Me.gbOpciones.TabStop = False
        Me.gbOpciones.Text = "Opciones de Importación"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 21)
        Me.Label1.Text = "Tipo de Archivo :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoArchivo
        '
        Me.cbTipoArchivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoArchivo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoArchivo.Items.AddRange(New Object() {"CSV", "EXCEL", "XML"})
        Me.cbTipoArchivo.Location = New System.Drawing.Point(122, 20)
        Me.cbTipoArchivo.Name = "cbTipoArchivo"
        Me.cbTipoArchivo.Size = New System.Drawing.Size(110, 21)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(240, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 21)
        Me.Label2.Text = "Separador :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeparador
        '
        Me.txtSeparador.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeparador.Location = New System.Drawing.Point(324, 20)
        Me.txtSeparador.Name = "txtSeparador"
        Me.txtSeparador.Size = New System.Drawing.Size(30, 21)
        Me.txtSeparador.Text = ";"
        '
        'chEncabezados
        '
        Me.chEncabezados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEncabezados.Location = New System.Drawing.Point(364, 20)
        Me.chEncabezados.Name = "chEncabezados"
        Me.chEncabezados.Size = New System.Drawing.Size(220, 21)
        Me.chEncabezados.Text = "La primera fila tiene encabezados"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 21)
        Me.Label3.Text = "Archivo :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRuta
        '
        Me.txtRuta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRuta.Location = New System.Drawing.Point(122, 48)
        Me.txtRuta.Name = "txtRuta"
        Me.txtRuta.Size = New System.Drawing.Size(460, 21)
        '
        'btnAbrir
        '
        Me.btnAbrir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrir.Location = New System.Drawing.Point(588, 46)
        Me.btnAbrir.Name = "btnAbrir"
        Me.btnAbrir.Size = New System.Drawing.Size(90, 25)
        Me.btnAbrir.Text = "Examinar"
        '
        'btnBuscar
        '
        Me.btnBuscar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Location = New System.Drawing.Point(8, 76)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(110, 25)
        Me.btnBuscar.Text = "Proveedor..."
        '
        'lbProveedor
        '
        Me.lbProveedor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProveedor.Location = New System.Drawing.Point(122, 78)
        Me.lbProveedor.Name = "lbProveedor"
        Me.lbProveedor.Size = New System.Drawing.Size(300, 21)
        Me.lbProveedor.Text = ""
        Me.lbProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbProveedor.BackColor = System.Drawing.SystemColors.Info
        '
        'lblTarifa
        '
        Me.lblTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTarifa.Location = New System.Drawing.Point(428, 78)
        Me.lblTarifa.Name = "lblTarifa"
        Me.lblTarifa.Size = New System.Drawing.Size(55, 21)
        Me.lblTarifa.Text = "Tarifa :"
        Me.lblTarifa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTarifa
        '
        Me.cbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarifa.Location = New System.Drawing.Point(488, 78)
        Me.cbTarifa.Name = "cbTarifa"
        Me.cbTarifa.Size = New System.Drawing.Size(190, 21)
        '
        'lblTipoImportacion
        '
        Me.lblTipoImportacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoImportacion.Location = New System.Drawing.Point(684, 20)
        Me.lblTipoImportacion.Name = "lblTipoImportacion"
        Me.lblTipoImportacion.Size = New System.Drawing.Size(45, 21)
        Me.lblTipoImportacion.Text = "Tipo :"
        Me.lblTipoImportacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTipoImportacion
        '
        Me.cbTipoImportacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoImportacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoImportacion.Location = New System.Drawing.Point(734, 20)
        Me.cbTipoImportacion.Name = "cbTipoImportacion"
        Me.cbTipoImportacion.Size = New System.Drawing.Size(180, 21)
        '
        'btnGuardarParametros
        '
        Me.btnGuardarParametros.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarParametros.Location = New System.Drawing.Point(918, 18)
        Me.btnGuardarParametros.Name = "btnGuardarParametros"
        Me.btnGuardarParametros.Size = New System.Drawing.Size(75, 25)
        Me.btnGuardarParametros.Text = "Guardar"
        '
        'btnEliminarTipoImportacion
        '
        Me.btnEliminarTipoImportacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarTipoImportacion.Location = New System.Drawing.Point(918, 46)
        Me.btnEliminarTipoImportacion.Name = "btnEliminarTipoImportacion"
        Me.btnEliminarTipoImportacion.Size = New System.Drawing.Size(75, 25)
        Me.btnEliminarTipoImportacion.Text = "Eliminar"
        '
        'chGenerarMetatags
        '
        Me.chGenerarMetatags.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chGenerarMetatags.Location = New System.Drawing.Point(734, 48)
        Me.chGenerarMetatags.Name = "chGenerarMetatags"
        Me.chGenerarMetatags.Size = New System.Drawing.Size(180, 21)
        Me.chGenerarMetatags.Text = "Generar Metatags"
        Me.chGenerarMetatags.Visible = False
        '
        'chEliminarImagenesExistentes
        '
        Me.chEliminarImagenesExistentes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chEliminarImagenesExistentes.Location = New System.Drawing.Point(734, 78)
        Me.chEliminarImagenesExistentes.Name = "chEliminarImagenesExistentes"
        Me.chEliminarImagenesExistentes.Size = New System.Drawing.Size(250, 21)
        Me.chEliminarImagenesExistentes.Text = "Eliminar imágenes existentes"
        '
        'gbAsignacionCampos
        '
        Me.gbAsignacionCampos.Controls.Add(Me.Label4)
        Me.gbAsignacionCampos.Controls.Add(Me.txtReferencia)
        Me.gbAsignacionCampos.Controls.Add(Me.Label5)
        Me.gbAsignacionCampos.Controls.Add(Me.txtRefProv)
        Me.gbAsignacionCampos.Controls.Add(Me.Label6)
        Me.gbAsignacionCampos.Controls.Add(Me.txtNombre)
        Me.gbAsignacionCampos.Controls.Add(Me.Label7)
        Me.gbAsignacionCampos.Controls.Add(Me.txtFamilia)
        Me.gbAsignacionCampos.Controls.Add(Me.Label8)
        Me.gbAsignacionCampos.Controls.Add(Me.txtSubfamilia)
        Me.gbAsignacionCampos.Controls.Add(Me.Label14)
        Me.gbAsignacionCampos.Controls.Add(Me.txtMarca)
        Me.gbAsignacionCampos.Controls.Add(Me.Label10)
        Me.gbAsignacionCampos.Controls.Add(Me.txtNombreIngles)
        Me.gbAsignacionCampos.Controls.Add(Me.Label11)
        Me.gbAsignacionCampos.Controls.Add(Me.txtUrl)
        Me.gbAsignacionCampos.Controls.Add(Me.Label12)
        Me.gbAsignacionCampos.Controls.Add(Me.txtPrecioV)
        Me.gbAsignacionCampos.Controls.Add(Me.Label13)
        Me.gbAsignacionCampos.Controls.Add(Me.txtPrecioC)
        Me.gbAsignacionCampos.Controls.Add(Me.Label15)
        Me.gbAsignacionCampos.Controls.Add(Me.txtCodBarras)
        Me.gbAsignacionCampos.Controls.Add(Me.PanelTallaColor)
        Me.gbAsignacionCampos.Controls.Add(Me.PanelAvanzado)
        Me.gbAsignacionCampos.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbAsignacionCampos.Location = New System.Drawing.Point(0, 135)
        Me.gbAsignacionCampos.Name = "gbAsignacionCampos"
        Me.gbAsignacionCampos.Size = New System.Drawing.Size(1000, 156)
        Me.gbAsignacionCampos.TabStop = False
        Me.gbAsignacionCampos.Text = "Columna del archivo de cada campo"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 21)
        Me.Label4.Text = "Referencia :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(122, 20)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(40, 21)
        Me.txtReferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(178, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 21)
        Me.Label5.Text = "Ref. Proveedor :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRefProv
        '
        Me.txtRefProv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProv.Location = New System.Drawing.Point(292, 20)
        Me.txtRefProv.Name = "txtRefProv"
        Me.txtRefProv.Size = New System.Drawing.Size(40, 21)
        Me.txtRefProv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(348, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 21)
        Me.Label6.Text = "Nombre :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Location = New System.Drawing.Point(462, 20)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(40, 21)
        Me.txtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(518, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 21)
        Me.Label7.Text = "Familia :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFamilia
        '
        Me.txtFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilia.Location = New System.Drawing.Point(632, 20)
        Me.txtFamilia.Name = "txtFamilia"
        Me.txtFamilia.Size = New System.Drawing.Size(40, 21)
        Me.txtFamilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 21)
        Me.Label8.Text = "Subfamilia :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubfamilia
        '
        Me.txtSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubfamilia.Location = New System.Drawing.Point(122, 46)
        Me.txtSubfamilia.Name = "txtSubfamilia"
        Me.txtSubfamilia.Size = New System.Drawing.Size(40, 21)
        Me.txtSubfamilia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(178, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 21)
        Me.Label14.Text = "Marca :"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMarca
        '
        Me.txtMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Location = New System.Drawing.Point(292, 46)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(40, 21)
        Me.txtMarca.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(348, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 21)
        Me.Label10.Text = "Nombre Inglés :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombreIngles
        '
        Me.txtNombreIngles.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreIngles.Location = New System.Drawing.Point(462, 46)
        Me.txtNombreIngles.Name = "txtNombreIngles"
        Me.txtNombreIngles.Size = New System.Drawing.Size(40, 21)
        Me.txtNombreIngles.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(518, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 21)
        Me.Label11.Text = "Url Imagen :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUrl
        '
        Me.txtUrl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrl.Location = New System.Drawing.Point(632, 46)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(40, 21)
        Me.txtUrl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 21)
        Me.Label12.Text = "Precio Venta :"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioV
        '
        Me.txtPrecioV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioV.Location = New System.Drawing.Point(122, 72)
        Me.txtPrecioV.Name = "txtPrecioV"
        Me.txtPrecioV.Size = New System.Drawing.Size(40, 21)
        Me.txtPrecioV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(178, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 21)
        Me.Label13.Text = "Precio Coste :"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrecioC
        '
        Me.txtPrecioC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioC.Location = New System.Drawing.Point(292, 72)
        Me.txtPrecioC.Name = "txtPrecioC"
        Me.txtPrecioC.Size = New System.Drawing.Size(40, 21)
        Me.txtPrecioC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(348, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 21)
        Me.Label15.Text = "Cód. Barras :"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCodBarras
        '
        Me.txtCodBarras.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodBarras.Location = New System.Drawing.Point(462, 72)
        Me.txtCodBarras.Name = "txtCodBarras"
        Me.txtCodBarras.Size = New System.Drawing.Size(40, 21)
        Me.txtCodBarras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelTallaColor
        '
        Me.PanelTallaColor.Controls.Add(Me.lblGrupoTallas)
        Me.PanelTallaColor.Controls.Add(Me.txtGrupoTallas)
        Me.PanelTallaColor.Controls.Add(Me.lblTalla)
        Me.PanelTallaColor.Controls.Add(Me.txtTalla)
        Me.PanelTallaColor.Controls.Add(Me.lblGrupoColores)
        Me.PanelTallaColor.Controls.Add(Me.txtGrupoColores)
        Me.PanelTallaColor.Controls.Add(Me.lblColor)
        Me.PanelTallaColor.Controls.Add(Me.txtColor)
        Me.PanelTallaColor.Location = New System.Drawing.Point(688, 14)
        Me.PanelTallaColor.Name = "PanelTallaColor"
        Me.PanelTallaColor.Size = New System.Drawing.Size(340, 52)
        '
        'lblGrupoTallas
        '
        Me.lblGrupoTallas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupoTallas.Location = New System.Drawing.Point(0, 0)
        Me.lblGrupoTallas.Name = "lblGrupoTallas"
        Me.lblGrupoTallas.Size = New System.Drawing.Size(110, 21)
        Me.lblGrupoTallas.Text = "Grupo Tallas :"
        Me.lblGrupoTallas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrupoTallas
        '
        Me.txtGrupoTallas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupoTallas.Location = New System.Drawing.Point(114, 0)
        Me.txtGrupoTallas.Name = "txtGrupoTallas"
        Me.txtGrupoTallas.Size = New System.Drawing.Size(40, 21)
        Me.txtGrupoTallas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTalla
        '
        Me.lblTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTalla.Location = New System.Drawing.Point(170, 0)
        Me.lblTalla.Name = "lblTalla"
        Me.lblTalla.Size = New System.Drawing.Size(110, 21)
        Me.lblTalla.Text = "Talla :"
        Me.lblTalla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTalla
        '
        Me.txtTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTalla.Location = New System.Drawing.Point(284, 0)
        Me.txtTalla.Name = "txtTalla"
        Me.txtTalla.Size = New System.Drawing.Size(40, 21)
        Me.txtTalla.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGrupoColores
        '
        Me.lblGrupoColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupoColores.Location = New System.Drawing.Point(0, 26)
        Me.lblGrupoColores.Name = "lblGrupoColores"
        Me.lblGrupoColores.Size = New System.Drawing.Size(110, 21)
        Me.lblGrupoColores.Text = "Grupo Colores :"
        Me.lblGrupoColores.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrupoColores
        '
        Me.txtGrupoColores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrupoColores.Location = New System.Drawing.Point(114, 26)
        Me.txtGrupoColores.Name = "txtGrupoColores"
        Me.txtGrupoColores.Size = New System.Drawing.Size(40, 21)
        Me.txtGrupoColores.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblColor
        '
        Me.lblColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.Location = New System.Drawing.Point(170, 26)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(110, 21)
        Me.lblColor.Text = "Color :"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtColor
        '
        Me.txtColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColor.Location = New System.Drawing.Point(284, 26)
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(40, 21)
        Me.txtColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelAvanzado
        '
        Me.PanelAvanzado.Controls.Add(Me.lblCategoria)
        Me.PanelAvanzado.Controls.Add(Me.txtCategoria)
        Me.PanelAvanzado.Controls.Add(Me.lblTemporada)
        Me.PanelAvanzado.Controls.Add(Me.txtTemporada)
        Me.PanelAvanzado.Controls.Add(Me.lblObservaciones)
        Me.PanelAvanzado.Controls.Add(Me.txtObservaciones)
        Me.PanelAvanzado.Controls.Add(Me.lblPlantilla)
        Me.PanelAvanzado.Controls.Add(Me.txtPlantilla)
        Me.PanelAvanzado.Controls.Add(Me.lblTipoIVA)
        Me.PanelAvanzado.Controls.Add(Me.txtTipoIVA)
        Me.PanelAvanzado.Controls.Add(Me.lblStock)
        Me.PanelAvanzado.Controls.Add(Me.txtStock)
        Me.PanelAvanzado.Controls.Add(Me.lblDescripcionLargaWeb)
        Me.PanelAvanzado.Controls.Add(Me.txtDescripcionLargaWeb)
        Me.PanelAvanzado.Location = New System.Drawing.Point(8, 98)
        Me.PanelAvanzado.Name = "PanelAvanzado"
        Me.PanelAvanzado.Size = New System.Drawing.Size(690, 52)
        '
        'lblCategoria
        '
        Me.lblCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Location = New System.Drawing.Point(0, 0)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(110, 21)
        Me.lblCategoria.Text = "Categoría :"
        Me.lblCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCategoria
        '
        Me.txtCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategoria.Location = New System.Drawing.Point(114, 0)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Size = New System.Drawing.Size(40, 21)
        Me.txtCategoria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTemporada
        '
        Me.lblTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemporada.Location = New System.Drawing.Point(170, 0)
        Me.lblTemporada.Name = "lblTemporada"
        Me.lblTemporada.Size = New System.Drawing.Size(110, 21)
        Me.lblTemporada.Text = "Temporada :"
        Me.lblTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTemporada
        '
        Me.txtTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemporada.Location = New System.Drawing.Point(284, 0)
        Me.txtTemporada.Name = "txtTemporada"
        Me.txtTemporada.Size = New System.Drawing.Size(40, 21)
        Me.txtTemporada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblObservaciones
        '
        Me.lblObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservaciones.Location = New System.Drawing.Point(340, 0)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(110, 21)
        Me.lblObservaciones.Text = "Observaciones :"
        Me.lblObservaciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservaciones
        '
        Me.txtObservaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(454, 0)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(40, 21)
        Me.txtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPlantilla
        '
        Me.lblPlantilla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlantilla.Location = New System.Drawing.Point(510, 0)
        Me.lblPlantilla.Name = "lblPlantilla"
        Me.lblPlantilla.Size = New System.Drawing.Size(110, 21)
        Me.lblPlantilla.Text = "Plantilla FT :"
        Me.lblPlantilla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPlantilla
        '
        Me.txtPlantilla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlantilla.Location = New System.Drawing.Point(624, 0)
        Me.txtPlantilla.Name = "txtPlantilla"
        Me.txtPlantilla.Size = New System.Drawing.Size(40, 21)
        Me.txtPlantilla.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTipoIVA
        '
        Me.lblTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoIVA.Location = New System.Drawing.Point(0, 26)
        Me.lblTipoIVA.Name = "lblTipoIVA"
        Me.lblTipoIVA.Size = New System.Drawing.Size(110, 21)
        Me.lblTipoIVA.Text = "Tipo IVA :"
        Me.lblTipoIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTipoIVA
        '
        Me.txtTipoIVA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoIVA.Location = New System.Drawing.Point(114, 26)
        Me.txtTipoIVA.Name = "txtTipoIVA"
        Me.txtTipoIVA.Size = New System.Drawing.Size(40, 21)
        Me.txtTipoIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStock
        '
        Me.lblStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStock.Location = New System.Drawing.Point(170, 26)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(110, 21)
        Me.lblStock.Text = "Stock :"
        Me.lblStock.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStock
        '
        Me.txtStock.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStock.Location = New System.Drawing.Point(284, 26)
        Me.txtStock.Name = "txtStock"
        Me.txtStock.Size = New System.Drawing.Size(40, 21)
        Me.txtStock.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDescripcionLargaWeb
        '
        Me.lblDescripcionLargaWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionLargaWeb.Location = New System.Drawing.Point(340, 26)
        Me.lblDescripcionLargaWeb.Name = "lblDescripcionLargaWeb"
        Me.lblDescripcionLargaWeb.Size = New System.Drawing.Size(110, 21)
        Me.lblDescripcionLargaWeb.Text = "Desc. Larga Web :"
        Me.lblDescripcionLargaWeb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescripcionLargaWeb
        '
        Me.txtDescripcionLargaWeb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionLargaWeb.Location = New System.Drawing.Point(454, 26)
        Me.txtDescripcionLargaWeb.Name = "txtDescripcionLargaWeb"
        Me.txtDescripcionLargaWeb.Size = New System.Drawing.Size(40, 21)
        Me.txtDescripcionLargaWeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pBotones
        '
        Me.pBotones.Controls.Add(Me.Barra)
        Me.pBotones.Controls.Add(Me.btnVer)
        Me.pBotones.Controls.Add(Me.btnImportar)
        Me.pBotones.Controls.Add(Me.btnImportarImagenes)
        Me.pBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pBotones.Location = New System.Drawing.Point(0, 660)
        Me.pBotones.Name = "pBotones"
        Me.pBotones.Size = New System.Drawing.Size(1000, 40)
        '
        'Barra
        '
        Me.Barra.Location = New System.Drawing.Point(8, 10)
        Me.Barra.Name = "Barra"
        Me.Barra.Size = New System.Drawing.Size(560, 20)
        '
        'btnVer
        '
        Me.btnVer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVer.Location = New System.Drawing.Point(620, 6)
        Me.btnVer.Name = "btnVer"
        Me.btnVer.Size = New System.Drawing.Size(110, 27)
        Me.btnVer.Text = "Ver Datos"
        '
        'btnImportar
        '
        Me.btnImportar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportar.Location = New System.Drawing.Point(736, 6)
        Me.btnImportar.Name = "btnImportar"
        Me.btnImportar.Size = New System.Drawing.Size(110, 27)
        Me.btnImportar.Text = "Importar"
        '
        'btnImportarImagenes
        '
        Me.btnImportarImagenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarImagenes.Location = New System.Drawing.Point(852, 6)
        Me.btnImportarImagenes.Name = "btnImportarImagenes"
        Me.btnImportarImagenes.Size = New System.Drawing.Size(140, 27)
        Me.btnImportarImagenes.Text = "Importar Imágenes"
        '
        'dgArticulos
        '
        Me.dgArticulos.AllowUserToAddRows = False
        Me.dgArticulos.AllowUserToDeleteRows = False
        Me.dgArticulos.BackgroundColor = System.Drawing.Color.White
        Me.dgArticulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgArticulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cMarcar, Me.cReferencia, Me.cRefProveedor, Me.cNombre, Me.cGrupoTallas, Me.cTalla, Me.cGrupoColores, Me.cColor, Me.cMarca, Me.cFamilia, Me.cSubfamilia, Me.cTemporada, Me.cCategoria, Me.cNombreIngles, Me.cUrlImagen, Me.cPrecioV, Me.cPrecioC, Me.cCodBarras, Me.cTipoIVA, Me.cStock, Me.cPlantilla, Me.cDescripcionLargaWeb, Me.cObservaciones})
        Me.dgArticulos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgArticulos.Location = New System.Drawing.Point(0, 291)
        Me.dgArticulos.MultiSelect = False
        Me.dgArticulos.Name = "dgArticulos"
        Me.dgArticulos.ReadOnly = True
        Me.dgArticulos.RowHeadersVisible = False
        Me.dgArticulos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgArticulos.Size = New System.Drawing.Size(1000, 369)
        Me.dgArticulos.ContextMenuStrip = Me.cmFamilia
        Me.dgArticulos.MultiSelect = True
        Me.dgArticulos.ReadOnly = False
        '
        'cMarcar
        '
        Me.cMarcar.HeaderText = ""
        Me.cMarcar.Name = "cMarcar"
        Me.cMarcar.ReadOnly = True
        Me.cMarcar.Width = 30
        Me.cMarcar.ReadOnly = False
        '
        'cReferencia
        '
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 90
        Me.cReferencia.ReadOnly = False
        '
        'cRefProveedor
        '
        Me.cRefProveedor.HeaderText = "Ref. Proveedor"
        Me.cRefProveedor.Name = "cRefProveedor"
        Me.cRefProveedor.ReadOnly = True
        Me.cRefProveedor.Width = 90
        Me.cRefProveedor.ReadOnly = False
        '
        'cNombre
        '
        Me.cNombre.HeaderText = "Nombre"
        Me.cNombre.Name = "cNombre"
        Me.cNombre.ReadOnly = True
        Me.cNombre.Width = 200
        Me.cNombre.ReadOnly = False
        '
        'cGrupoTallas
        '
        Me.cGrupoTallas.HeaderText = "Grupo Tallas"
        Me.cGrupoTallas.Name = "cGrupoTallas"
        Me.cGrupoTallas.ReadOnly = True
        Me.cGrupoTallas.Width = 90
        Me.cGrupoTallas.ReadOnly = False
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 90
        Me.cTalla.ReadOnly = False
        '
        'cGrupoColores
        '
        Me.cGrupoColores.HeaderText = "Grupo Colores"
        Me.cGrupoColores.Name = "cGrupoColores"
        Me.cGrupoColores.ReadOnly = True
        Me.cGrupoColores.Width = 90
        Me.cGrupoColores.ReadOnly = False
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 90
        Me.cColor.ReadOnly = False
        '
        'cMarca
        '
        Me.cMarca.HeaderText = "Marca"
        Me.cMarca.Name = "cMarca"
        Me.cMarca.ReadOnly = True
        Me.cMarca.Width = 90
        Me.cMarca.ReadOnly = False
        '
        'cFamilia
        '
        Me.cFamilia.HeaderText = "Familia"
        Me.cFamilia.Name = "cFamilia"
        Me.cFamilia.ReadOnly = True
        Me.cFamilia.Width = 90
        Me.cFamilia.ReadOnly = False
        '
        'cSubfamilia
        '
        Me.cSubfamilia.HeaderText = "Subfamilia"
        Me.cSubfamilia.Name = "cSubfamilia"
        Me.cSubfamilia.ReadOnly = True
        Me.cSubfamilia.Width = 90
        Me.cSubfamilia.ReadOnly = False
        '
        'cTemporada
        '
        Me.cTemporada.HeaderText = "Temporada"
        Me.cTemporada.Name = "cTemporada"
        Me.cTemporada.ReadOnly = True
        Me.cTemporada.Width = 90
        Me.cTemporada.ReadOnly = False
        '
        'cCategoria
        '
        Me.cCategoria.HeaderText = "Categoría"
        Me.cCategoria.Name = "cCategoria"
        Me.cCategoria.ReadOnly = True
        Me.cCategoria.Width = 90
        Me.cCategoria.ReadOnly = False
        '
        'cNombreIngles
        '
        Me.cNombreIngles.HeaderText = "Nombre Inglés"
        Me.cNombreIngles.Name = "cNombreIngles"
        Me.cNombreIngles.ReadOnly = True
        Me.cNombreIngles.Width = 90
        Me.cNombreIngles.ReadOnly = False
        '
        'cUrlImagen
        '
        Me.cUrlImagen.HeaderText = "Url Imagen"
        Me.cUrlImagen.Name = "cUrlImagen"
        Me.cUrlImagen.ReadOnly = True
        Me.cUrlImagen.Width = 90
        Me.cUrlImagen.ReadOnly = False
        '
        'cPrecioV
        '
        Me.cPrecioV.HeaderText = "Precio Venta"
        Me.cPrecioV.Name = "cPrecioV"
        Me.cPrecioV.ReadOnly = True
        Me.cPrecioV.Width = 90
        Me.cPrecioV.ReadOnly = False
        '
        'cPrecioC
        '
        Me.cPrecioC.HeaderText = "Precio Coste"
        Me.cPrecioC.Name = "cPrecioC"
        Me.cPrecioC.ReadOnly = True
        Me.cPrecioC.Width = 90
        Me.cPrecioC.ReadOnly = False
        '
        'cCodBarras
        '
        Me.cCodBarras.HeaderText = "Cód. Barras"
        Me.cCodBarras.Name = "cCodBarras"
        Me.cCodBarras.ReadOnly = True
        Me.cCodBarras.Width = 90
        Me.cCodBarras.ReadOnly = False
        '
        'cTipoIVA
        '
        Me.cTipoIVA.HeaderText = "Tipo IVA"
        Me.cTipoIVA.Name = "cTipoIVA"
        Me.cTipoIVA.ReadOnly = True
        Me.cTipoIVA.Width = 90
        Me.cTipoIVA.ReadOnly = False
        '
        'cStock
        '
        Me.cStock.HeaderText = "Stock"
        Me.cStock.Name = "cStock"
        Me.cStock.ReadOnly = True
        Me.cStock.Width = 90
        Me.cStock.ReadOnly = False
        '
        'cPlantilla
        '
        Me.cPlantilla.HeaderText = "Plantilla FT"
        Me.cPlantilla.Name = "cPlantilla"
        Me.cPlantilla.ReadOnly = True
        Me.cPlantilla.Width = 90
        Me.cPlantilla.ReadOnly = False
        '
        'cDescripcionLargaWeb
        '
        Me.cDescripcionLargaWeb.HeaderText = "Descripción Larga Web"
        Me.cDescripcionLargaWeb.Name = "cDescripcionLargaWeb"
        Me.cDescripcionLargaWeb.ReadOnly = True
        Me.cDescripcionLargaWeb.Width = 90
        Me.cDescripcionLargaWeb.ReadOnly = False
        '
        'cObservaciones
        '
        Me.cObservaciones.HeaderText = "Observaciones"
        Me.cObservaciones.Name = "cObservaciones"
        Me.cObservaciones.ReadOnly = True
        Me.cObservaciones.Width = 90
        Me.cObservaciones.ReadOnly = False
        '
        'lbEspera
        '
        Me.lbEspera.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEspera.Location = New System.Drawing.Point(300, 400)
        Me.lbEspera.Name = "lbEspera"
        Me.lbEspera.Size = New System.Drawing.Size(400, 40)
        Me.lbEspera.Text = ""
        Me.lbEspera.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbEspera.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEspera.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbEspera.Visible = False
        '
        'cmFamilia
        '
        Me.cmFamilia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsignarFamiliaToolStripMenuItem, Me.AsignarSubfamiliaToolStripMenuItem, Me.AsginarMarcaToolStripMenuItem, Me.AsignarTemporadaToolStripMenuItem, Me.AsignarCategoríaToolStripMenuItem, Me.AsignarGrupoDeTallasToolStripMenuItem, Me.AsignarGrupoDeColoresToolStripMenuItem, Me.AsignarTipoDeIVAToolStripMenuItem, Me.AsignarPlantillaToolStripMenuItem, Me.miMarcarImportar, Me.miDesmarcarImportar})
        Me.cmFamilia.Name = "cmFamilia"
        Me.cmFamilia.Size = New System.Drawing.Size(220, 246)
        '
        'AsignarFamiliaToolStripMenuItem
        '
        Me.AsignarFamiliaToolStripMenuItem.Name = "AsignarFamiliaToolStripMenuItem"
        Me.AsignarFamiliaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarFamiliaToolStripMenuItem.Text = "Asignar Familia"
        '
        'AsignarSubfamiliaToolStripMenuItem
        '
        Me.AsignarSubfamiliaToolStripMenuItem.Name = "AsignarSubfamiliaToolStripMenuItem"
        Me.AsignarSubfamiliaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarSubfamiliaToolStripMenuItem.Text = "Asignar Subfamilia"
        '
        'AsginarMarcaToolStripMenuItem
        '
        Me.AsginarMarcaToolStripMenuItem.Name = "AsginarMarcaToolStripMenuItem"
        Me.AsginarMarcaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsginarMarcaToolStripMenuItem.Text = "Asignar Marca"
        '
        'AsignarTemporadaToolStripMenuItem
        '
        Me.AsignarTemporadaToolStripMenuItem.Name = "AsignarTemporadaToolStripMenuItem"
        Me.AsignarTemporadaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarTemporadaToolStripMenuItem.Text = "Asignar Temporada"
        '
        'AsignarCategoríaToolStripMenuItem
        '
        Me.AsignarCategoríaToolStripMenuItem.Name = "AsignarCategoríaToolStripMenuItem"
        Me.AsignarCategoríaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarCategoríaToolStripMenuItem.Text = "Asignar Categoría"
        '
        'AsignarGrupoDeTallasToolStripMenuItem
        '
        Me.AsignarGrupoDeTallasToolStripMenuItem.Name = "AsignarGrupoDeTallasToolStripMenuItem"
        Me.AsignarGrupoDeTallasToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarGrupoDeTallasToolStripMenuItem.Text = "Asignar Grupo de Tallas"
        '
        'AsignarGrupoDeColoresToolStripMenuItem
        '
        Me.AsignarGrupoDeColoresToolStripMenuItem.Name = "AsignarGrupoDeColoresToolStripMenuItem"
        Me.AsignarGrupoDeColoresToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarGrupoDeColoresToolStripMenuItem.Text = "Asignar Grupo de Colores"
        '
        'AsignarTipoDeIVAToolStripMenuItem
        '
        Me.AsignarTipoDeIVAToolStripMenuItem.Name = "AsignarTipoDeIVAToolStripMenuItem"
        Me.AsignarTipoDeIVAToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarTipoDeIVAToolStripMenuItem.Text = "Asignar Tipo de IVA"
        '
        'AsignarPlantillaToolStripMenuItem
        '
        Me.AsignarPlantillaToolStripMenuItem.Name = "AsignarPlantillaToolStripMenuItem"
        Me.AsignarPlantillaToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.AsignarPlantillaToolStripMenuItem.Text = "Asignar Plantilla FT"
        '
        'miMarcarImportar
        '
        Me.miMarcarImportar.Name = "miMarcarImportar"
        Me.miMarcarImportar.Size = New System.Drawing.Size(219, 22)
        Me.miMarcarImportar.Text = "Marcar para Importar"
        '
        'miDesmarcarImportar
        '
        Me.miDesmarcarImportar.Name = "miDesmarcarImportar"
        Me.miDesmarcarImportar.Size = New System.Drawing.Size(219, 22)
        Me.miDesmarcarImportar.Text = "Desmarcar para Importar"
        '
        'Abrir
        '
        '
        'ToolTip1
        '
        '
        'dlgImpArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.lbEspera)
        Me.Controls.Add(Me.dgArticulos)
        Me.Controls.Add(Me.pBotones)
        Me.Controls.Add(Me.gbAsignacionCampos)
        Me.Controls.Add(Me.gbOpciones)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.KeyPreview = True
        Me.Name = "dlgImpArticulos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Importación de Artículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgArticulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOpciones.ResumeLayout(False)
        Me.gbAsignacionCampos.ResumeLayout(False)
        Me.PanelTallaColor.ResumeLayout(False)
        Me.PanelAvanzado.ResumeLayout(False)
        Me.pBotones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTarifa As System.Windows.Forms.Label
    Friend WithEvents lblTipoImportacion As System.Windows.Forms.Label
    Friend WithEvents btnGuardarParametros As System.Windows.Forms.Button
    Friend WithEvents btnEliminarTipoImportacion As System.Windows.Forms.Button
    Friend WithEvents lblGrupoTallas As System.Windows.Forms.Label
    Friend WithEvents lblTalla As System.Windows.Forms.Label
    Friend WithEvents lblGrupoColores As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblCategoria As System.Windows.Forms.Label
    Friend WithEvents lblTemporada As System.Windows.Forms.Label
    Friend WithEvents lblObservaciones As System.Windows.Forms.Label
    Friend WithEvents lblPlantilla As System.Windows.Forms.Label
    Friend WithEvents lblTipoIVA As System.Windows.Forms.Label
    Friend WithEvents lblStock As System.Windows.Forms.Label
    Friend WithEvents lblDescripcionLargaWeb As System.Windows.Forms.Label
    Friend WithEvents pBotones As System.Windows.Forms.Panel
    Friend WithEvents cRefProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AsignarTemporadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignarCategoríaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignarTipoDeIVAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignarPlantillaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miMarcarImportar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDesmarcarImportar As System.Windows.Forms.ToolStripMenuItem
End Class
