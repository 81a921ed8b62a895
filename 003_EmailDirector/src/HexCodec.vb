Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The encoding of the passwords the program stores: the hex text of the password's UTF-8 bytes as encrypted for the
''' current user (ProtectedData). A password stored as the hex text of its bytes alone still reads.
''' </summary>
Friend Module HexCodec

    Friend Function Encode(ByVal text As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Return BitConverter.ToString(ProtectedData.Protect(Encoding.UTF8.GetBytes(text), Nothing, DataProtectionScope.CurrentUser)).Replace("-", String.Empty)
    End Function

    Friend Function Decode(ByVal hex As String) As String
        If String.IsNullOrEmpty(hex) Then Return String.Empty
        If hex.Length Mod 2 <> 0 Then Throw New FormatException()
        Dim bytes(hex.Length \ 2 - 1) As Byte
        For i As Integer = 0 To bytes.Length - 1
            bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
        Next
        Try
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(bytes, Nothing, DataProtectionScope.CurrentUser))
        Catch ex As CryptographicException
            Return Encoding.UTF8.GetString(bytes)
        End Try
    End Function

End Module
