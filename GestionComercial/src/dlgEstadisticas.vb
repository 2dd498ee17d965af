' Partial form class that declares a set of WithEvents controls (list column headers, panels,
' labels, combo boxes, date pickers, check boxes and buttons) and reacts to one check box by
' showing or hiding two columns of TablaArt. The only handler here works purely on column widths,
' so TablaArt must keep the two governed columns at indexes 4 and 5.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents lbImpTotalVenta As System.Windows.Forms.Label
    Friend WithEvents lbTotalImpCompra As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cbColoresBen As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cbTallasBen As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarBen As System.Windows.Forms.Button
    Friend WithEvents txtArticuloBen As System.Windows.Forms.TextBox
    Friend WithEvents chNombreB As System.Windows.Forms.CheckBox
    Friend WithEvents dtDesdeBen As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtHastaBen As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared alongside the other Ben controls, but the width toggle below handles
    ''' chTallasColores only, not this box.
    ''' </summary>
    Friend WithEvents chTallasColoresBen As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaBen As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader55 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbBenefTotal As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents pFechasBen As System.Windows.Forms.Panel

    ''' <summary>
    ''' Width is the hiding mechanism: a width of 0 collapses a column without removing it, so the
    ''' indexes of later columns stay the same.
    ''' </summary>
    Private Sub chTallasColores_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTallasColores.CheckedChanged
        If chTallasColores.Checked Then
            ' Re-checking always restores both columns to a fixed 80, discarding any width the
            ' user set earlier.
            TablaArt.Columns(4).Width = 80
            TablaArt.Columns(5).Width = 80
        Else
            TablaArt.Columns(4).Width = 0
            TablaArt.Columns(5).Width = 0
        End If

    End Sub

End Class
