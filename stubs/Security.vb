' Stand-in for RenleTro.Utility.Security: the SHA-256 hash of a text, as a hex string.
Namespace RenleTro.Utility
    Public Class Security
        Public Shared Function EncryptStringSHA256(text As String) As String
            Using sha = Global.System.Security.Cryptography.SHA256.Create()
                Return BitConverter.ToString(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))).Replace("-", "")
            End Using
        End Function
    End Class
End Namespace
