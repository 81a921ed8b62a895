// Stand-in for the MailBee mail library's POP3 and IMAP clients (namespaces MailBee.Pop3Mail, MailBee.ImapMail): only the
// connection, TLS and server certificate that the server test uses. The work is handed on to MailKit's clients.
using System;
using System.Threading;
using MailBee.Proxy;
using MailBee.Security;

namespace MailBee
{
    /// <summary>What the POP3 and IMAP clients share.</summary>
    public abstract class MailboxClient
    {
        private readonly MailKit.MailService client;

        private protected MailboxClient(MailKit.MailService client)
        {
            this.client = client;
        }

        public SslStartupMode SslMode { get; set; }

        public SecurityProtocol SslProtocol { get; set; }

        public SslCertificates SslCertificates { get; } = new SslCertificates();

        public ProxyServer Proxy { get; } = new ProxyServer();

        public bool IsConnected => client.IsConnected;

        public void Connect(string serverName, int port)
        {
            try
            {
                Connection.Open(client, serverName, port, SslMode, SslProtocol, Proxy, SslCertificates, null, CancellationToken.None);
            }
            catch (Exception ex)
            {
                throw MailBeeException.From(ex);
            }
        }

        public void Disconnect()
        {
            try
            {
                client.Disconnect(true);
            }
            catch (Exception ex)
            {
                throw MailBeeException.From(ex);
            }
        }
    }
}

namespace MailBee.Pop3Mail
{
    public class Pop3 : MailboxClient
    {
        public Pop3() : base(new MailKit.Net.Pop3.Pop3Client())
        {
        }
    }
}

namespace MailBee.ImapMail
{
    public class Imap : MailboxClient
    {
        public Imap() : base(new MailKit.Net.Imap.ImapClient())
        {
        }
    }
}
