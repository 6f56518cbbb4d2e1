''' <summary>
''' The stored form of a password: the SHA-256 hash of its UTF-8 bytes as 64 lowercase hex digits.
''' One-way; nothing decodes it.
''' </summary>
Public Class Registro
    Public Shared Function Encripta(ByVal texto As String) As String
        Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(texto))).Replace("-", "").ToLowerInvariant()
        End Using
    End Function
End Class
