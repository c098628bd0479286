' Stand-in for the maker's SmartAccLibrary (not available here): SmartAccSecurity encrypts and
' decrypts text with TripleDES, giving Base64 text; SmartAccSecureKey holds a key and IV made for
' this replacement.
Imports System.Security.Cryptography
Imports System.Text

Namespace SmartAccLibrary
    Public NotInheritable Class SmartAccSecureKey
        Public Shared ReadOnly SmartTripleDesKey As Byte() = Encoding.ASCII.GetBytes("StandInKey-SmartAcc-2020")
        Public Shared ReadOnly SmartTripleDesIV As Byte() = Encoding.ASCII.GetBytes("StandInV")
    End Class
End Namespace

Namespace SmartAccLibrary.SmartAcc.Security
    Public Class SmartAccSecurity
        Private ReadOnly FKey As Byte()
        Private ReadOnly FIV As Byte()

        Public Sub New(ByVal key As Byte(), ByVal iv As Byte())
            FKey = key
            FIV = iv
        End Sub

        Public Function Encrypt(ByVal text As String) As String
            Using des As TripleDES = TripleDES.Create()
                Dim data As Byte() = Encoding.UTF8.GetBytes(If(text, String.Empty))
                Return Convert.ToBase64String(des.CreateEncryptor(FKey, FIV).TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        ''' <summary>Throws when the text is not Base64 or not made by Encrypt with this key.</summary>
        Public Function Decrypt(ByVal text As String) As String
            Using des As TripleDES = TripleDES.Create()
                Dim data As Byte() = Convert.FromBase64String(text)
                Return Encoding.UTF8.GetString(des.CreateDecryptor(FKey, FIV).TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function
    End Class
End Namespace
