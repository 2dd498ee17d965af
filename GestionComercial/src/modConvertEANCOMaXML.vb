' Turns coded values into their counterparts by searching lookup files in the application folder,
' and reformats compact dates into hyphenated ISO-style text.
Option Strict Off
Option Explicit On
Module modConvertEANCOMaXML
    Public Function ConvertirCodigo(ByRef DataElement As String, ByVal Valor As String) As String
        Dim Codigo As String
        Dim ValorRetorno As String
        Dim DE As String
        Dim Carpeta As String = System.IO.Path.GetFullPath(My.Application.Info.DirectoryPath & "\repositorio\conversiones\")
        Dim Fichero As String = System.IO.Path.GetFullPath(Carpeta & DataElement & ".dat")
        ' GetFullPath resolves "..\" in DataElement, so a file outside the conversions folder is
        ' refused and Nothing is returned.
        If Not Fichero.StartsWith(Carpeta, StringComparison.OrdinalIgnoreCase) Then
            Return ValorRetorno
        End If
        FileOpen(20, Fichero, OpenMode.Input, OpenAccess.Default)
        ' Reads comma-separated code/result pairs until one matches Valor; Nothing stays when none
        ' does.
        Do While Not EOF(20) And ValorRetorno = ""
            Input(20, DE)
            Input(20, Codigo)
            If DE = Valor Then
                ValorRetorno = Codigo
            End If
        Loop
        FileClose(20)
        Return ValorRetorno
    End Function

    Public Function ConvertirFechas(ByRef Fecha As String) As String
        Dim Resultado As String
        Dim FechaAux As String = Replace(Fecha, "-", "")
        Resultado = Left(FechaAux, 4) & "-" & Mid(FechaAux, 5, 2) & "-" & Mid(FechaAux, 7, 2)
        If Len(FechaAux) > 8 Then
            ' Pads time digits to 14, so YYYYMMDDhhmm gets "00" and yields YYYY-MM-DDThh:mm:00.
            FechaAux = FechaAux & Left("000000000", 14 - Len(FechaAux))
            Resultado = Resultado & "T" & Mid(FechaAux, 9, 2) & ":" & Mid(FechaAux, 11, 2) & ":" & Mid(FechaAux, 13, 2)
        End If
        Return Resultado
    End Function

End Module
