Imports System.IO

Partial Public Class dlgImportacionFacturasEntradaEDI

    ''' <summary>
    ''' Reads every file of the EDI folder (LeeFichero fills dtFacturas) and lists the facturas read, one grid
    ''' row each; each column's Tag names the field it shows.
    ''' </summary>
    Private Sub CargaFicheros()
        TablaFacturas.Rows.Clear()
        For Each Fichero As String In Directory.GetFiles(directorio)
            ' temp.dat is the converter's scratch file, not an EDI message.
            If Path.GetFileName(Fichero).ToLower = "temp.dat" Then Continue For
            ' The EDI converter finds a file's folder at its last "\"; Mono lists files with "/".
            LeeFichero(Fichero.Replace("/", "\"))
        Next
        For Each Fila As DataRow In dtFacturas.Rows
            Dim i As Integer = TablaFacturas.Rows.Add()
            For Each Columna As DataGridViewColumn In TablaFacturas.Columns
                If Columna.Tag IsNot Nothing AndAlso dtFacturas.Columns.Contains(CStr(Columna.Tag)) Then
                    TablaFacturas.Rows(i).Cells(Columna.Index).Value = Fila(CStr(Columna.Tag))
                End If
            Next
        Next
    End Sub

End Class
