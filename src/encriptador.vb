Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Cifra y descifra las cadenas que el programa guarda en sus ficheros de configuración (AES, en
''' Base64). DesEncriptarCadena devuelve lo que EncriptarCadena recibió.
''' </summary>
Public Class encriptador
    Private Shared ReadOnly Sal As Byte() = Encoding.ASCII.GetBytes("DraviDor.IAD")
    Private Const Clave As String = "CALRAZO-Ges"

    Private Function Algoritmo() As SymmetricAlgorithm
        Dim aes As Aes = Aes.Create()
        ' Key and IV both come from this fixed password and salt, so every call rebuilds the same
        ' pair, which is what lets DesEncriptarCadena undo values stored in earlier runs.
        Dim derivada As New Rfc2898DeriveBytes(Clave, Sal, 1000)
        aes.Key = derivada.GetBytes(32)
        ' The IV takes the 16 bytes after the key's 32; swapping the two GetBytes calls would
        ' break decryption of saved values.
        aes.IV = derivada.GetBytes(16)
        Return aes
    End Function

    Public Function EncriptarCadena(ByVal cadena As String) As String
        Using alg As SymmetricAlgorithm = Algoritmo(), cifrador As ICryptoTransform = alg.CreateEncryptor()
            Dim datos As Byte() = Encoding.UTF8.GetBytes(cadena)
            ' The default padding fills whole 16-byte blocks, so a 5-byte UTF-8 text gives 16
            ' bytes, which is 24 Base64 characters.
            Return Convert.ToBase64String(cifrador.TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    Public Function DesEncriptarCadena(ByVal cadena As String) As String
        Using alg As SymmetricAlgorithm = Algoritmo(), descifrador As ICryptoTransform = alg.CreateDecryptor()
            ' The input must be Base64 text from EncriptarCadena, or this line or
            ' TransformFinalBlock throws.
            Dim datos As Byte() = Convert.FromBase64String(cadena)
            Return Encoding.UTF8.GetString(descifrador.TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function
End Class
