Partial Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

    Friend WithEvents chMostrarIndicadoresStock As System.Windows.Forms.CheckBox
    Friend WithEvents chPermitirDescuentos As System.Windows.Forms.CheckBox
    Friend WithEvents chModificarPrecio As System.Windows.Forms.CheckBox
    Friend WithEvents chMostrarClientesAgente As System.Windows.Forms.CheckBox
    Friend WithEvents TablaSeleccion As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirSeleccion As System.Windows.Forms.Button
    Friend WithEvents btnEliminarOperacion As System.Windows.Forms.Button
    Friend WithEvents opExcluirArticulos As System.Windows.Forms.RadioButton
    Friend WithEvents opArticulosSeleccionados As System.Windows.Forms.RadioButton
    Friend WithEvents opTodosArticulos As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbClientes As System.Windows.Forms.GroupBox
    Friend WithEvents chImpedirArticuloSinStock As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgNoticiero As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cNoticia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionNoticia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaNoticiero As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents tsCrearFicheroImagenes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbWeb As System.Windows.Forms.RadioButton
    Friend WithEvents pRutasSincronizacion As System.Windows.Forms.Panel
    Friend WithEvents chImpedirUnidades As System.Windows.Forms.CheckBox
    Friend WithEvents txtCantidadImpedirUnidades As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpTariafs As System.Windows.Forms.TabPage
    Friend WithEvents TablaTarifas As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirSeleccionTarifa As System.Windows.Forms.Button
    Friend WithEvents btnEliminarOperacionTarifa As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opTodasTarifas As System.Windows.Forms.RadioButton
    Friend WithEvents opTarifasSeleccionadas As System.Windows.Forms.RadioButton
    Friend WithEvents opExcluirTarifas As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridDatePickerColumna1 As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbEstado As System.Windows.Forms.GroupBox
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tpObservacionesPredefinidas As System.Windows.Forms.TabPage
    Friend WithEvents tpObservaciones As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents cbRepresentante As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
