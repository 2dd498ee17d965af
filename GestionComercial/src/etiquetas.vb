''' <summary>
''' Handler signature for events that pass a sender and DataGridFormatCellEventArgs.
''' </summary>
Public Delegate Sub FormatCellEventHandler(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
