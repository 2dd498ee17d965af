''' <summary>
''' Digests text by writing it to a temporary file with a time-and-random prefix. It then runs the
''' openssl executable next to the application with "dgst -Algoritmo" through
''' EjecutayEsperayObtieneResultado and parses the value after "= ".
''' </summary>
Module modHash

    Public Function Hash(ByRef Texto As String, ByRef Algoritmo As String) As String
        Dim Salida As String
        Dim FicheroTemporal As String
        Dim RespuestaAlgoritmo As String
        Dim PosicionIgual As Short

        ' A name containing anything but letters, digits or hyphen returns "" before any file or
        ' process is touched.
        If Algoritmo Like "*[!A-Za-z0-9-]*" Then
            Return ""
        End If

        'HAY QUE ESCRIBIR EL TEXTO EN UN FICHERO PARA PODER COGER LA SALIDA DEL COMANDO
        'FECHA HORA ALEATORIO FICHERO 
        FicheroTemporal = GeneraFechaHoraYValorAleatorio()
        Try
            FileOpen(1, My.Application.Info.DirectoryPath + "\" + FicheroTemporal + "datos.tmp", OpenMode.Output)
            Print(1, Texto)
            FileClose(1)
            RespuestaAlgoritmo = EjecutayEsperayObtieneResultado(Chr(34) & My.Application.Info.DirectoryPath & "\openssl" & Chr(34) & " dgst -" & Algoritmo & " " & Chr(34) & My.Application.Info.DirectoryPath & "\" & FicheroTemporal & "datos.tmp" & Chr(34))
            PosicionIgual = InStr(RespuestaAlgoritmo, "= ")
            ' Keeps the text after "=", uppercases it, drops its final character and trims spaces.
            Salida = UCase(Right(RespuestaAlgoritmo, Len(RespuestaAlgoritmo) - PosicionIgual))
            Salida = Trim(Left(Salida, Len(Salida) - 1))
            Return Salida
        Finally
            FileClose(1)
            ' Finally runs after the Return too, so file 1 is closed and the temporary file is
            ' deleted on every path.
            BorraFichero(My.Application.Info.DirectoryPath + "\" + FicheroTemporal + "datos.tmp")
        End Try

    End Function

End Module
