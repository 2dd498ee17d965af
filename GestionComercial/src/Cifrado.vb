Option Strict Off
Option Explicit On
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Symmetric encryption of short texts (the remembered password of the login window) with a key
''' taken from a passphrase. The result is Base64 text, so it can be kept in DatosLocales.xml.
''' </summary>
Public Class Cifrado
    Private ReadOnly Clave As Byte()
    Private ReadOnly Vector As Byte()

    Public Sub New(ByVal Frase As String)
        Using Sha As SHA256 = SHA256.Create()
            Dim Resumen As Byte() = Sha.ComputeHash(Encoding.UTF8.GetBytes(IIf(Frase Is Nothing, "", Frase)))
            Clave = Resumen
            Vector = New Byte(15) {}
            Array.Copy(Sha.ComputeHash(Resumen), Vector, 16)
        End Using
    End Sub

    ''' <summary>The text encrypted, as Base64.</summary>
    Public Function EncriptarDatos(ByVal Texto As String) As String
        If Texto Is Nothing Then Texto = ""
        Using Algoritmo As Aes = Aes.Create()
            Using Cifrador As ICryptoTransform = Algoritmo.CreateEncryptor(Clave, Vector)
                Dim Datos As Byte() = Encoding.UTF8.GetBytes(Texto)
                Return Convert.ToBase64String(Cifrador.TransformFinalBlock(Datos, 0, Datos.Length))
            End Using
        End Using
    End Function

    ''' <summary>The text decrypted; "" when it is empty or was not made by EncriptarDatos with this phrase.</summary>
    Public Function DesencriptarDatos(ByVal Texto As String) As String
        If Texto Is Nothing OrElse Texto = "" Then Return ""
        Try
            Using Algoritmo As Aes = Aes.Create()
                Using Descifrador As ICryptoTransform = Algoritmo.CreateDecryptor(Clave, Vector)
                    Dim Datos As Byte() = Convert.FromBase64String(Texto)
                    Return Encoding.UTF8.GetString(Descifrador.TransformFinalBlock(Datos, 0, Datos.Length))
                End Using
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
