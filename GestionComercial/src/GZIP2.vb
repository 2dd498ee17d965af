Option Strict Off
Option Explicit On
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' GZip compression of the data files exchanged with the representatives' terminals by mail.
''' </summary>
Public Class GZIP2

    ''' <summary>The bytes compressed in GZip format.</summary>
    Public Function CompressByte(ByVal Datos As Byte()) As Byte()
        Using Salida As New MemoryStream
            Using Compresor As New GZipStream(Salida, CompressionMode.Compress, True)
                Compresor.Write(Datos, 0, Datos.Length)
            End Using
            Return Salida.ToArray
        End Using
    End Function

    ''' <summary>The original bytes of GZip-compressed data.</summary>
    Public Function DecompressByte(ByVal Datos As Byte()) As Byte()
        Using Entrada As New MemoryStream(Datos)
            Using Descompresor As New GZipStream(Entrada, CompressionMode.Decompress)
                Using Salida As New MemoryStream
                    Descompresor.CopyTo(Salida)
                    Return Salida.ToArray
                End Using
            End Using
        End Using
    End Function
End Class
