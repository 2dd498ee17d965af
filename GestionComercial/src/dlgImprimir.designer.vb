<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImprimir
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImprimir))
        Me.Impresora = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.Barra = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.EnviarPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnviarExcelSF = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnExportar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrimera = New System.Windows.Forms.ToolStripButton()
        Me.btnAnterior = New System.Windows.Forms.ToolStripButton()
        Me.btnSiguiente = New System.Windows.Forms.ToolStripButton()
        Me.btnUltima = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtIrA = New System.Windows.Forms.ToolStripTextBox()
        Me.btnIrA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.txtBuscarTexto = New System.Windows.Forms.ToolStripTextBox()
        Me.btnBuscarTexto = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersonalizarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Barra.SuspendLayout()
        Me.SuspendLayout()
        '
        'Impresora
        '
        Me.Impresora.ActiveViewIndex = -1
        Me.Impresora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Impresora.Cursor = System.Windows.Forms.Cursors.Default
        Me.Impresora.DisplayToolbar = False
        Me.Impresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Impresora.Location = New System.Drawing.Point(0, 33)
        Me.Impresora.Name = "Impresora"
        Me.Impresora.SelectionFormula = ""
        Me.Impresora.ShowCloseButton = False
        Me.Impresora.ShowRefreshButton = False
        Me.Impresora.Size = New System.Drawing.Size(850, 533)
        Me.Impresora.TabIndex = 2
        Me.Impresora.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Me.Impresora.ViewTimeSelectionFormula = ""
        '
        'Barra
        '
        Me.Barra.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir, Me.ToolStripSplitButton2, Me.btnExportar, Me.ToolStripSeparator2, Me.btnPrimera, Me.btnAnterior, Me.btnSiguiente, Me.btnUltima, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.txtIrA, Me.btnIrA, Me.ToolStripSeparator6, Me.ToolStripLabel2, Me.txtBuscarTexto, Me.btnBuscarTexto, Me.ToolStripSeparator4, Me.ToolStripSplitButton1})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.Padding = New System.Windows.Forms.Padding(8, 5, 5, 5)
        Me.Barra.Size = New System.Drawing.Size(850, 33)
        Me.Barra.TabIndex = 3
        Me.Barra.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 20)
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 20)
        Me.btnImprimir.Text = "ToolStripButton1"
        Me.btnImprimir.ToolTipText = "Imprimir Informe"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnviarPDF, Me.EnviarWord, Me.EnviarExcel, Me.EnviarExcelSF})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton2.Text = "ToolStripSplitButton1"
        Me.ToolStripSplitButton2.ToolTipText = "Enviar Documento como Adjunto"
        '
        'EnviarPDF
        '
        Me.EnviarPDF.Image = CType(resources.GetObject("EnviarPDF.Image"), System.Drawing.Image)
        Me.EnviarPDF.Name = "EnviarPDF"
        Me.EnviarPDF.Size = New System.Drawing.Size(252, 22)
        Me.EnviarPDF.Text = "Enviar PDF"
        Me.EnviarPDF.ToolTipText = "Enviar el documento por correo electronico como PDF adjunto"
        '
        'EnviarWord
        '
        Me.EnviarWord.Image = CType(resources.GetObject("EnviarWord.Image"), System.Drawing.Image)
        Me.EnviarWord.Name = "EnviarWord"
        Me.EnviarWord.Size = New System.Drawing.Size(252, 22)
        Me.EnviarWord.Text = "Enviar Fichero Word"
        Me.EnviarWord.ToolTipText = "Enviar el documento por correo electronico como DOC adjunto"
        '
        'EnviarExcel
        '
        Me.EnviarExcel.Image = CType(resources.GetObject("EnviarExcel.Image"), System.Drawing.Image)
        Me.EnviarExcel.Name = "EnviarExcel"
        Me.EnviarExcel.Size = New System.Drawing.Size(252, 22)
        Me.EnviarExcel.Text = "Enviar Fichero Excel"
        Me.EnviarExcel.ToolTipText = "Enviar el documento por correo electronico como XLS adjunto"
        '
        'EnviarExcelSF
        '
        Me.EnviarExcelSF.Image = CType(resources.GetObject("EnviarExcelSF.Image"), System.Drawing.Image)
        Me.EnviarExcelSF.Name = "EnviarExcelSF"
        Me.EnviarExcelSF.Size = New System.Drawing.Size(252, 22)
        Me.EnviarExcelSF.Text = "Enviar Fichero Excel (Sin Formato)"
        Me.EnviarExcelSF.ToolTipText = "Enviar el documento por correo electronico como XLS adjunto"
        '
        'btnExportar
        '
        Me.btnExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportar.Image = CType(resources.GetObject("btnExportar.Image"), System.Drawing.Image)
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(23, 20)
        Me.btnExportar.Text = "ToolStripButton1"
        Me.btnExportar.ToolTipText = "Exportar Informe"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'btnPrimera
        '
        Me.btnPrimera.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrimera.Image = CType(resources.GetObject("btnPrimera.Image"), System.Drawing.Image)
        Me.btnPrimera.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrimera.Name = "btnPrimera"
        Me.btnPrimera.Size = New System.Drawing.Size(23, 20)
        Me.btnPrimera.Text = "ToolStripButton2"
        Me.btnPrimera.ToolTipText = "Ir a la primera página"
        '
        'btnAnterior
        '
        Me.btnAnterior.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAnterior.Image = CType(resources.GetObject("btnAnterior.Image"), System.Drawing.Image)
        Me.btnAnterior.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(23, 20)
        Me.btnAnterior.Text = "ToolStripButton3"
        Me.btnAnterior.ToolTipText = "Ir a la página anterior"
        '
        'btnSiguiente
        '
        Me.btnSiguiente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSiguiente.Image = CType(resources.GetObject("btnSiguiente.Image"), System.Drawing.Image)
        Me.btnSiguiente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(23, 20)
        Me.btnSiguiente.Text = "ToolStripButton4"
        Me.btnSiguiente.ToolTipText = "Ir a la página siguiente"
        '
        'btnUltima
        '
        Me.btnUltima.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUltima.Image = CType(resources.GetObject("btnUltima.Image"), System.Drawing.Image)
        Me.btnUltima.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUltima.Name = "btnUltima"
        Me.btnUltima.Size = New System.Drawing.Size(23, 20)
        Me.btnUltima.Text = "ToolStripButton1"
        Me.btnUltima.ToolTipText = "Ir a la última página"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripLabel1.Text = "Ir a Página:"
        '
        'txtIrA
        '
        Me.txtIrA.AutoSize = False
        Me.txtIrA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIrA.Name = "txtIrA"
        Me.txtIrA.Size = New System.Drawing.Size(30, 23)
        Me.txtIrA.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnIrA
        '
        Me.btnIrA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnIrA.Image = CType(resources.GetObject("btnIrA.Image"), System.Drawing.Image)
        Me.btnIrA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnIrA.Name = "btnIrA"
        Me.btnIrA.Size = New System.Drawing.Size(23, 20)
        Me.btnIrA.Text = "ToolStripButton1"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(77, 20)
        Me.ToolStripLabel2.Text = "Buscar Texto:"
        '
        'txtBuscarTexto
        '
        Me.txtBuscarTexto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBuscarTexto.Name = "txtBuscarTexto"
        Me.txtBuscarTexto.Size = New System.Drawing.Size(110, 23)
        '
        'btnBuscarTexto
        '
        Me.btnBuscarTexto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscarTexto.Image = CType(resources.GetObject("btnBuscarTexto.Image"), System.Drawing.Image)
        Me.btnBuscarTexto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscarTexto.Name = "btnBuscarTexto"
        Me.btnBuscarTexto.Size = New System.Drawing.Size(23, 20)
        Me.btnBuscarTexto.Text = "ToolStripButton5"
        Me.btnBuscarTexto.ToolTipText = "Buscar Texto"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11, Me.PersonalizarToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(32, 20)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.ToolTipText = "Zoom"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem2.Text = "Ancho de página"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem3.Text = "Toda la página"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem4.Text = "400%"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem5.Text = "300%"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem6.Text = "200%"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem7.Text = "150%"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem8.Text = "100%"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem9.Text = "75%"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem10.Text = "50%"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem11.Text = "25%"
        '
        'PersonalizarToolStripMenuItem
        '
        Me.PersonalizarToolStripMenuItem.Name = "PersonalizarToolStripMenuItem"
        Me.PersonalizarToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PersonalizarToolStripMenuItem.Text = "Personalizar..."
        '
        'dlgImprimir
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(850, 566)
        Me.Controls.Add(Me.Impresora)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "dlgImprimir"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vista Previa"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnIrA As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUltima As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrimera As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAnterior As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSiguiente As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscarTexto As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersonalizarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtIrA As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtBuscarTexto As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents EnviarPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnviarWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnviarExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnviarExcelSF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Impresora As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
