// Stand-in for the MailBee mail library's shared parts (namespaces MailBee and MailBee.Proxy): the authentication
// methods, the exceptions the program catches, the session log and the proxy settings. The work is handed on to MailKit.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Security.Authentication;
using System.Text;
using System.Threading;
using MailKit;
using MailKit.Net.Proxy;
using MailKit.Net.Smtp;
using MailKit.Security;
using MailBee.Proxy;
using MailBee.Security;

namespace MailBee
{
    /// <summary>The SASL methods a login may use; 4095 allows every one.</summary>
    [Flags]
    public enum AuthenticationMethods
    {
        None = 0,
        ScramSha1 = 1,
        ScramSha256 = 2,
        ScramSha512 = 4,
        Login = 8,
        XOAuth2 = 16,
        Plain = 32,
        CramMD5 = 64,
        Ntlm = 128,
        OAuthBearer = 256,
        DigestMD5 = 512,
        Anonymous = 2048,
        Auto = 4095
    }

    /// <summary>A failed mail operation. ErrorCode is the server's reply code when the server refused (a login too),
    /// the socket error number when the connection failed, else 0.</summary>
    public class MailBeeException : Exception
    {
        public MailBeeException(string message, int errorCode = 0, Exception inner = null) : base(message, inner)
        {
            ErrorCode = errorCode;
        }

        public int ErrorCode { get; }

        internal static MailBeeException From(Exception ex)
        {
            if (ex is MailBeeException known)
                return known;
            var code = ex is SmtpCommandException command ? (int)command.StatusCode
                : ex is SocketException socket ? socket.ErrorCode
                : ex is MailKit.Security.AuthenticationException && ex.Message.Length > 3 && int.TryParse(ex.Message.Substring(0, 3), out var reply) ? reply : 0;
            return new MailBeeException(ex.Message, code, ex);
        }
    }

    public class MailBeeIOException : MailBeeException
    {
        public MailBeeIOException(string message, Exception inner = null) : base(message, 0, inner) { }
    }

    public class MailBeeTnefException : MailBeeException
    {
        public MailBeeTnefException(string message, Exception inner = null) : base(message, 0, inner) { }
    }

    public class MailBeeTnefNotFoundException : MailBeeTnefException
    {
        public MailBeeTnefNotFoundException(string message) : base(message) { }
    }

    public class MailBeeTnefParsingException : MailBeeTnefException
    {
        public MailBeeTnefParsingException(string message, Exception inner) : base(message, inner) { }
    }

    /// <summary>The session log: when Enabled and MemoryLog are set, the dialogue with the server is kept in memory
    /// (passwords left out) and GetMemoryLog gives its text.</summary>
    public class Logger
    {
        private readonly MemoryStream memory = new MemoryStream();

        public bool Enabled { get; set; }

        public bool MemoryLog { get; set; }

        public void Clear()
        {
            memory.SetLength(0);
        }

        public string GetMemoryLog()
        {
            return Encoding.UTF8.GetString(memory.ToArray());
        }

        internal void WriteLine(string text)
        {
            if (!Enabled || !MemoryLog)
                return;
            var bytes = Encoding.UTF8.GetBytes(text + "\r\n");
            memory.Write(bytes, 0, bytes.Length);
        }

        internal IProtocolLogger ForClient()
        {
            return Enabled && MemoryLog ? new ProtocolLogger(memory, true) : (IProtocolLogger)new NullProtocolLogger();
        }
    }

    /// <summary>Opens a MailKit connection with the settings every MailBee client carries.</summary>
    internal static class Connection
    {
        internal static void Open(MailService client, string host, int port, SslStartupMode mode, SecurityProtocol protocol,
            ProxyServer proxy, SslCertificates certificates, IPEndPoint localEndPoint, CancellationToken token)
        {
            if (protocol != SecurityProtocol.Auto)
                client.SslProtocols = (SslProtocols)protocol;
            client.ProxyClient = proxy.ToClient();
            client.LocalEndPoint = localEndPoint;
            client.ServerCertificateValidationCallback = certificates.Accept;
            var options = mode == SslStartupMode.OnConnect ? SecureSocketOptions.SslOnConnect
                : mode == SslStartupMode.UseStartTls ? SecureSocketOptions.StartTls
                : mode == SslStartupMode.UseStartTlsIfSupported ? SecureSocketOptions.StartTlsWhenAvailable
                : SecureSocketOptions.None;
            client.Connect(host, port, options, token);
        }
    }
}

namespace MailBee.Proxy
{
    public enum ProxyProtocol
    {
        Socks5,
        Socks4,
        Http
    }

    /// <summary>The proxy a connection goes through; none while Name is empty.</summary>
    public class ProxyServer
    {
        public string Name { get; set; }

        public int Port { get; set; } = 1080;

        public string AccountName { get; set; }

        public string Password { get; set; }

        public ProxyProtocol Protocol { get; set; }

        internal IProxyClient ToClient()
        {
            if (string.IsNullOrEmpty(Name))
                return null;
            var credential = string.IsNullOrEmpty(AccountName) ? null : new NetworkCredential(AccountName, Password);
            switch (Protocol)
            {
                case ProxyProtocol.Socks4:
                    return credential == null ? new Socks4Client(Name, Port) : new Socks4Client(Name, Port, credential);
                case ProxyProtocol.Http:
                    return credential == null ? new HttpProxyClient(Name, Port) : new HttpProxyClient(Name, Port, credential);
                default:
                    return credential == null ? new Socks5Client(Name, Port) : new Socks5Client(Name, Port, credential);
            }
        }
    }
}
