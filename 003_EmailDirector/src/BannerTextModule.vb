Imports System.Net
Imports System.Net.Mail
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' The checks the forms run on what a user typed before it is saved or used:
''' mail addresses, host names and addresses, and names.
''' </summary>
Friend Module BannerTextModule

    ''' <summary>
    ''' True when the text is one mail address alone: a local part, "@" and a valid host name with a dot in it.
    ''' </summary>
    Friend Function IsValidEmail(ByVal address As String) As Boolean
        If String.IsNullOrWhiteSpace(address) Then Return False
        Try
            Dim parsed As New MailAddress(address.Trim())
            Return parsed.Address = address.Trim() AndAlso parsed.Host.Contains(".") AndAlso IsValidHost(parsed.Host)
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the text is an IPv4 address (four parts), an IPv6 address or a valid DNS host name.
    ''' </summary>
    Friend Function IsValidHost(ByVal host As String) As Boolean
        If String.IsNullOrWhiteSpace(host) Then Return False
        Dim address As IPAddress = Nothing
        If IPAddress.TryParse(host, address) Then
            Return address.AddressFamily = AddressFamily.InterNetworkV6 OrElse host.Split("."c).Length = 4
        End If
        Return host.Length <= 253 AndAlso Not Regex.IsMatch(host, "^[0-9.]+$") AndAlso
               Regex.IsMatch(host, "^[A-Za-z0-9]([A-Za-z0-9-]{0,61}[A-Za-z0-9])?(\.[A-Za-z0-9]([A-Za-z0-9-]{0,61}[A-Za-z0-9])?)*$")
    End Function

    ''' <summary>
    ''' True when a name holds only letters, digits, spaces and the marks found in names (. , ' &amp; - ( ) / + ! #),
    ''' and begins with a letter or digit.
    ''' </summary>
    Friend Function IsValidInput(ByVal name As String) As Boolean
        Return Not String.IsNullOrWhiteSpace(name) AndAlso Regex.IsMatch(name.Trim(), "^[\p{L}\p{N}][\p{L}\p{M}\p{N} .,'&()/+!#-]*$")
    End Function

End Module
