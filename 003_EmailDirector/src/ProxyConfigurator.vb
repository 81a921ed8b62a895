Imports System.Net
Imports MailBee.Proxy

''' <summary>
''' The proxy the program's mail connections go through: the system's web proxy (the Internet settings on Windows,
''' the http_proxy setting under Mono) as it stands for the program's own web address.
''' </summary>
Friend Module ProxyConfigurator

    ''' <summary>
    ''' True when a proxy is in force, so that the program's connections need it configured.
    ''' </summary>
    Friend Function IsConfigurationRequired() As Boolean
        Return GetSystemProxy() IsNot Nothing
    End Function

    ''' <summary>
    ''' Sets a connection's proxy to the system's; leaves it as it is (no proxy) when none is in force.
    ''' </summary>
    Friend Sub Configure(ByVal proxy As ProxyServer)
        Dim address As Uri = GetSystemProxy()
        If proxy Is Nothing OrElse address Is Nothing Then Return
        proxy.Name = address.Host
        proxy.Port = address.Port
        proxy.Protocol = If(address.Scheme.StartsWith("socks", StringComparison.OrdinalIgnoreCase), ProxyProtocol.Socks5, ProxyProtocol.Http)
    End Sub

    Private Function GetSystemProxy() As Uri
        Dim target As New Uri(My.Settings.Email_Director_net_interfax_ws_InterFax)
        Dim systemProxy As IWebProxy = WebRequest.GetSystemWebProxy()
        If systemProxy Is Nothing OrElse systemProxy.IsBypassed(target) Then Return Nothing
        Dim address As Uri = systemProxy.GetProxy(target)
        If address Is Nothing OrElse address = target Then Return Nothing
        Return address
    End Function

End Module
