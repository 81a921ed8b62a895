// Stand-in for the MailBee mail library's address check (namespaces MailBee.AddressCheck, MailBee.DnsMX): an address is
// checked level by level: its syntax (MimeKit), its domain's mail hosts (MX records through DnsClient, else the domain's
// own address), an SMTP session with one of them, and MAIL FROM / RCPT TO without DATA (MailKit).
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Threading;
using DnsClient;
using MailBee.SmtpMail;
using MailKit.Security;
using MimeKit;

namespace MailBee.DnsMX
{
    /// <summary>While Enabled, the mail hosts found for a domain are kept for the rest of the run.</summary>
    public static class DnsCache
    {
        internal static readonly ConcurrentDictionary<string, List<string>> Entries = new ConcurrentDictionary<string, List<string>>(StringComparer.OrdinalIgnoreCase);

        public static bool Enabled { get; set; } = true;
    }
}

namespace MailBee.AddressCheck
{
    using MailBee.DnsMX;

    public enum AddressValidationLevel
    {
        Syntax,
        DnsQuery,
        SmtpConnection,
        SendAttempt,
        OK
    }

    public class DnsServerCollection : Collection<IPEndPoint>
    {
        /// <summary>Takes the name servers this machine is set to use.</summary>
        public void Autodetect()
        {
            Clear();
            foreach (var server in NameServer.ResolveNameServers(true, false))
                Add(new IPEndPoint(IPAddress.Parse(server.Address), server.Port));
        }
    }

    public class EmailAddressValidator
    {
        private static readonly ParserOptions Strict = new ParserOptions
        {
            AddressParserComplianceMode = RfcComplianceMode.Strict,
            AllowAddressesWithoutDomain = false
        };

        private CancellationTokenSource cancel = new CancellationTokenSource();

        public Logger Log { get; } = new Logger();

        public DnsServerCollection DnsServers { get; } = new DnsServerCollection();

        public string HelloDomain { get; set; }

        public string MailFrom { get; set; } = string.Empty;

        /// <summary>Kept for the callers; one address is checked on the calling thread.</summary>
        public int MaxThreadCount { get; set; } = -1;

        /// <summary>How far Verify goes.</summary>
        public AddressValidationLevel ValidationLevel { get; set; }

        public void Abort()
        {
            cancel.Cancel();
        }

        /// <summary>Checks email up to ValidationLevel: OK when every level passed, else the level that failed.</summary>
        public AddressValidationLevel Verify(string email)
        {
            cancel = new CancellationTokenSource();
            email = (email ?? string.Empty).Trim();
            if (!MailboxAddress.TryParse(Strict, email, out var mailbox) || email.Contains("<") || string.IsNullOrEmpty(mailbox.Domain))
                return AddressValidationLevel.Syntax;
            if (ValidationLevel == AddressValidationLevel.Syntax)
                return AddressValidationLevel.OK;
            var hosts = MailHosts(mailbox.Domain);
            if (hosts.Count == 0)
                return AddressValidationLevel.DnsQuery;
            if (ValidationLevel == AddressValidationLevel.DnsQuery)
                return AddressValidationLevel.OK;
            using (var smtp = Open(hosts))
            {
                if (smtp == null)
                    return AddressValidationLevel.SmtpConnection;
                if (ValidationLevel == AddressValidationLevel.SmtpConnection)
                    return AddressValidationLevel.OK;
                try
                {
                    var accepted = Accepted(smtp.Command("MAIL FROM:<" + MailFrom + ">", cancel.Token))
                        && Accepted(smtp.Command("RCPT TO:<" + mailbox.Address + ">", cancel.Token));
                    smtp.Disconnect(true, cancel.Token);
                    return accepted ? AddressValidationLevel.OK : AddressValidationLevel.SendAttempt;
                }
                catch (Exception ex)
                {
                    Log.WriteLine(ex.Message);
                    return AddressValidationLevel.SendAttempt;
                }
            }
        }

        private static bool Accepted(MailKit.Net.Smtp.SmtpResponse response)
        {
            return (int)response.StatusCode / 100 == 2;
        }

        // The domain's MX hosts by preference; without any, the domain itself when it has an address (RFC 5321, 5.1).
        private List<string> MailHosts(string domain)
        {
            if (DnsCache.Enabled && DnsCache.Entries.TryGetValue(domain, out var cached))
                return cached;
            var hosts = new List<string>();
            if (DnsServers.Count == 0)
                DnsServers.Autodetect();
            try
            {
                if (DnsServers.Count > 0)
                {
                    var options = new LookupClientOptions(DnsServers.ToArray()) { UseCache = false, Timeout = TimeSpan.FromSeconds(3), Retries = 1 };
                    var answer = new LookupClient(options).Query(domain, QueryType.MX);
                    hosts.AddRange(answer.Answers.MxRecords().OrderBy(mx => mx.Preference).Select(mx => mx.Exchange.Value.TrimEnd('.')));
                }
            }
            catch (DnsResponseException ex)
            {
                Log.WriteLine("MX query for " + domain + " failed: " + ex.Message);
            }
            if (hosts.Count == 0)
            {
                try
                {
                    if (Dns.GetHostAddresses(domain).Length > 0)
                        hosts.Add(domain);
                }
                catch (SocketException ex)
                {
                    Log.WriteLine("No address for " + domain + ": " + ex.Message);
                }
            }
            Log.WriteLine("Mail hosts of " + domain + ": " + string.Join(", ", hosts));
            if (DnsCache.Enabled && hosts.Count > 0)
                DnsCache.Entries[domain] = hosts;
            return hosts;
        }

        // An SMTP session (greeting and EHLO) with the first mail host that answers on port 25.
        private SmtpConnection Open(List<string> hosts)
        {
            foreach (var host in hosts)
            {
                var smtp = new SmtpConnection(Log) { Timeout = 30000 };
                if (!string.IsNullOrEmpty(HelloDomain))
                    smtp.LocalDomain = HelloDomain;
                try
                {
                    smtp.Connect(host, 25, SecureSocketOptions.None, cancel.Token);
                    return smtp;
                }
                catch (Exception ex)
                {
                    smtp.Dispose();
                    Log.WriteLine("SMTP session with " + host + " failed: " + ex.Message);
                }
            }
            return null;
        }
    }
}
