Partial Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtInicioFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtInicioDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtNFactura As System.Windows.Forms.TextBox
    Friend WithEvents chNFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chFecha As System.Windows.Forms.CheckBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chTipo As System.Windows.Forms.CheckBox
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chCobrados As System.Windows.Forms.CheckBox
    Friend WithEvents opCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents opNoCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
