Partial Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCobrado As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRemesar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDevolucion As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbDevueltos As System.Windows.Forms.ComboBox
    Friend WithEvents ckDevueltos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelClase As System.Windows.Forms.Panel
    Friend WithEvents PanelPagareAlaOrden As System.Windows.Forms.Panel
    Friend WithEvents cbPagareAlaOrden As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents opTalonesPagares As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtCobroHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtCobroDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaCobro As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtFacturaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFacturaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaFactura As System.Windows.Forms.CheckBox
    Friend WithEvents cbBanco As System.Windows.Forms.ComboBox
    Friend WithEvents ckBanco As System.Windows.Forms.CheckBox
    Friend WithEvents ckIncluirTalonesPagaresRecibidos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCobradosPendientes As System.Windows.Forms.Panel
    Friend WithEvents ckOperarioCobro As System.Windows.Forms.CheckBox
    Friend WithEvents PanelOperarioCobro As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarOperarioCobro As System.Windows.Forms.Button
    Friend WithEvents txtNOperarioCobro As System.Windows.Forms.TextBox
    Friend WithEvents lbNombreOperarioCobro As System.Windows.Forms.Label
    Friend WithEvents btnContabilidad As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ContabilizarDescontabilizarRecepcionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContabilizadDescontabilizarNegociaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgVencimientos As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
