// Stand-in for the MailBee mail library's SMTP client (namespace MailBee.SmtpMail): servers tried by Priority, login,
// sending a MailMessage with delivery notifications, the session log. The work is handed on to MailKit's SmtpClient.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Threading;
using MailKit;
using MailKit.Net.Smtp;
using MailKit.Security;
using MailBee.Mime;
using MailBee.Proxy;
using MailBee.Security;
using MimeKit;

namespace MailBee.SmtpMail
{
    /// <summary>The DSN NOTIFY condition; Default asks for none.</summary>
    [Flags]
    public enum DsnNotifyCondition
    {
        Default = 0,
        Never = 1,
        Success = 2,
        Failure = 4,
        Delay = 8
    }

    /// <summary>The DSN RET portion, with the values of MailKit's DeliveryStatusNotificationType.</summary>
    public enum DsnReturnPortion
    {
        Default = 0,
        FullMessage = 1,
        Header = 2
    }

    public class DeliveryNotificationOptions
    {
        public DsnNotifyCondition NotifyCondition { get; set; }

        public DsnReturnPortion ReturnPortion { get; set; }
    }

    public class SmtpServer
    {
        public string Name { get; set; }

        public int Port { get; set; } = 25;

        public string AccountName { get; set; }

        public string Password { get; set; }

        public AuthenticationMethods AuthMethods { get; set; }

        public string HelloDomain { get; set; }

        public string AccountDomain { get; set; }

        public IPEndPoint LocalEndPoint { get; set; }

        public SslStartupMode SslMode { get; set; }

        public SecurityProtocol SslProtocol { get; set; }

        public ProxyServer Proxy { get; } = new ProxyServer();

        /// <summary>Servers are tried from the lowest Priority up; the next one is a backup for the one before.</summary>
        public int Priority { get; set; }

        public SslCertificates SslCertificates { get; } = new SslCertificates();
    }

    public class Smtp
    {
        // The SASL methods, strongest first, that a login may choose from.
        private static readonly KeyValuePair<AuthenticationMethods, string>[] Mechanisms =
        {
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.ScramSha512, "SCRAM-SHA-512"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.ScramSha256, "SCRAM-SHA-256"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.ScramSha1, "SCRAM-SHA-1"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.Ntlm, "NTLM"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.DigestMD5, "DIGEST-MD5"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.CramMD5, "CRAM-MD5"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.Plain, "PLAIN"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.Login, "LOGIN"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.XOAuth2, "XOAUTH2"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.OAuthBearer, "OAUTHBEARER"),
            new KeyValuePair<AuthenticationMethods, string>(AuthenticationMethods.Anonymous, "ANONYMOUS")
        };

        private SmtpConnection client;
        private SmtpServer current;
        private CancellationTokenSource cancel = new CancellationTokenSource();

        public List<SmtpServer> SmtpServers { get; } = new List<SmtpServer>();

        public MailMessage Message { get; set; }

        public Logger Log { get; } = new Logger();

        public DeliveryNotificationOptions DeliveryNotification { get; } = new DeliveryNotificationOptions();

        public bool IsConnected => client != null && client.IsConnected;

        /// <summary>Connects to the first server, by Priority, that answers (greeting, EHLO and TLS as SslMode says).</summary>
        public void Connect()
        {
            Exception failure = new MailBeeException("No SMTP server is set.");
            foreach (var server in SmtpServers.OrderBy(s => s.Priority))
            {
                var attempt = new SmtpConnection(Log, DeliveryNotification);
                if (!string.IsNullOrEmpty(server.HelloDomain))
                    attempt.LocalDomain = server.HelloDomain;
                try
                {
                    Connection.Open(attempt, server.Name, server.Port, server.SslMode, server.SslProtocol, server.Proxy,
                        server.SslCertificates, server.LocalEndPoint, cancel.Token);
                    client = attempt;
                    current = server;
                    return;
                }
                catch (Exception ex)
                {
                    attempt.Dispose();
                    Log.WriteLine("Server " + server.Name + ":" + server.Port + " failed: " + ex.Message);
                    failure = ex;
                }
            }
            throw MailBeeException.From(failure);
        }

        /// <summary>The EHLO greeting is made by Connect; this only asks for a live connection.</summary>
        public void Hello()
        {
            if (!IsConnected)
                throw new MailBeeException("Not connected to an SMTP server.");
        }

        /// <summary>Logs in with the strongest method that AuthMethods allows and the server offers.</summary>
        public void Login()
        {
            Hello();
            if (client.IsAuthenticated || current.AuthMethods == AuthenticationMethods.None || string.IsNullOrEmpty(current.AccountName))
                return;
            var name = Mechanisms.Where(m => (current.AuthMethods & m.Key) != 0 && client.AuthenticationMechanisms.Contains(m.Value))
                .Select(m => m.Value).FirstOrDefault();
            if (name == null)
                throw new MailBeeException("The server offers none of the allowed authentication methods.");
            var credential = new NetworkCredential(current.AccountName, current.Password, current.AccountDomain);
            try
            {
                client.Authenticate(SaslMechanism.Create(name, credential), cancel.Token);
            }
            catch (Exception ex)
            {
                throw MailBeeException.From(ex);
            }
        }

        /// <summary>Sends Message; without a connection it connects and logs in first and disconnects after.</summary>
        public bool Send()
        {
            var connectedHere = !IsConnected;
            try
            {
                if (connectedHere)
                    Connect();
                Login();
                client.DeliveryStatusNotificationType = (DeliveryStatusNotificationType)DeliveryNotification.ReturnPortion;
                client.Send(Message.ToMimeMessage(), cancel.Token);
                if (connectedHere)
                    Disconnect();
                return true;
            }
            catch (Exception ex)
            {
                if (connectedHere)
                    Drop();
                throw MailBeeException.From(ex);
            }
        }

        public void Disconnect()
        {
            if (client == null)
                return;
            try
            {
                if (client.IsConnected)
                    client.Disconnect(true, cancel.Token);
            }
            catch (Exception ex)
            {
                throw MailBeeException.From(ex);
            }
            finally
            {
                Drop();
            }
        }

        /// <summary>Stops what runs and drops the connection without QUIT.</summary>
        public void Abort()
        {
            cancel.Cancel();
            Drop();
            cancel = new CancellationTokenSource();
        }

        private void Drop()
        {
            client?.Dispose();
            client = null;
        }
    }

    /// <summary>MailKit's SmtpClient with the DSN settings and the raw commands the address check needs.</summary>
    internal class SmtpConnection : SmtpClient
    {
        private readonly DeliveryNotificationOptions notification;

        internal SmtpConnection(Logger log, DeliveryNotificationOptions notification = null) : base(log.ForClient())
        {
            this.notification = notification;
        }

        internal SmtpResponse Command(string command, CancellationToken token)
        {
            return SendCommand(command, token);
        }

        protected override DeliveryStatusNotification? GetDeliveryStatusNotifications(MimeMessage message, MailboxAddress mailbox)
        {
            var condition = notification?.NotifyCondition ?? DsnNotifyCondition.Default;
            if (condition == DsnNotifyCondition.Default)
                return null;
            return (condition & DsnNotifyCondition.Never) != 0 ? DeliveryStatusNotification.Never : (DeliveryStatusNotification)((int)condition >> 1);
        }
    }
}
