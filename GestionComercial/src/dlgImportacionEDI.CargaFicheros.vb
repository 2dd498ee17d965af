Imports System.IO

Partial Public Class dlgImportacionEDI

    ''' <summary>
    ''' Reads every file of the EDI folder (LeeFichero fills dtPedidos) and lists the pedidos read, one grid
    ''' row each; each column's Tag names the field it shows.
    ''' </summary>
    Private Sub CargaFicheros()
        TablaPedidos.Rows.Clear()
        For Each Fichero As String In Directory.GetFiles(directorio)
            ' temp.dat is the converter's scratch file, not an EDI message.
            If Path.GetFileName(Fichero).ToLower = "temp.dat" Then Continue For
            ' The EDI converter finds a file's folder at its last "\"; Mono lists files with "/".
            LeeFichero(Fichero.Replace("/", "\"))
        Next
        For Each Fila As DataRow In dtPedidos.Rows
            Dim i As Integer = TablaPedidos.Rows.Add()
            For Each Columna As DataGridViewColumn In TablaPedidos.Columns
                If Columna.Tag IsNot Nothing AndAlso dtPedidos.Columns.Contains(CStr(Columna.Tag)) Then
                    TablaPedidos.Rows(i).Cells(Columna.Index).Value = Fila(CStr(Columna.Tag))
                End If
            Next
        Next
    End Sub

End Class
