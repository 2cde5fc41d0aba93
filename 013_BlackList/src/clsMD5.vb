''' <summary>
''' MD5 of a text, as lower-case hex: the launch token that Splash passes and Verify compares.
''' </summary>
Public Class clsMD5

    Public Function CalculateMD5(ByVal text As String) As String
        Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Dim hash As Byte() = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))
            Dim sb As New System.Text.StringBuilder(hash.Length * 2)
            For Each b As Byte In hash
                sb.Append(b.ToString("x2"))
            Next
            Return sb.ToString()
        End Using
    End Function

End Class
