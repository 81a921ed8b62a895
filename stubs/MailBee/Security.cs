// Stand-in for the MailBee mail library's security part (namespace MailBee.Security): TLS modes and protocols, the
// server's certificate (checked, saved, handed out) and the look-up of certificates in the machine's store (X509Store).
using System;
using System.IO;
using System.Net.Security;
using System.Security.Authentication;
using System.Security.Cryptography.X509Certificates;
using System.Text;

namespace MailBee.Security
{
    public enum SslStartupMode
    {
        Manual = 0,
        OnConnect = 1,
        UseStartTls = 2,
        UseStartTlsIfSupported = 3
    }

    /// <summary>The TLS versions allowed, with the values of SslProtocols; Auto leaves the choice to the system.</summary>
    [Flags]
    public enum SecurityProtocol
    {
        Auto = 0,
        Ssl3 = SslProtocols.Ssl3,
        Tls1 = SslProtocols.Tls,
        Tls11 = SslProtocols.Tls11,
        Tls12 = SslProtocols.Tls12
    }

    public enum CertFileType
    {
        Der,
        Pem,
        Pfx
    }

    /// <summary>What is wrong with a certificate's chain, with the values of X509ChainStatusFlags.</summary>
    [Flags]
    public enum CertificateValidationFlags
    {
        None = 0,
        IsNotTimeValid = X509ChainStatusFlags.NotTimeValid,
        IsNotTimeNested = X509ChainStatusFlags.NotTimeNested,
        IsRevoked = X509ChainStatusFlags.Revoked,
        IsNotSignatureValid = X509ChainStatusFlags.NotSignatureValid,
        IsNotValidForUsage = X509ChainStatusFlags.NotValidForUsage,
        IsUntrustedRoot = X509ChainStatusFlags.UntrustedRoot,
        RevocationStatusUnknown = X509ChainStatusFlags.RevocationStatusUnknown,
        IsCyclic = X509ChainStatusFlags.Cyclic,
        IsPartialChain = X509ChainStatusFlags.PartialChain,
        CtlIsNotTimeValid = X509ChainStatusFlags.CtlNotTimeValid,
        CtlIsNotSignatureValid = X509ChainStatusFlags.CtlNotSignatureValid,
        CtlIsNotValidForUsage = X509ChainStatusFlags.CtlNotValidForUsage,
        IsOfflineRevocation = X509ChainStatusFlags.OfflineRevocation,
        All = IsNotTimeValid | IsNotTimeNested | IsRevoked | IsNotSignatureValid | IsNotValidForUsage | IsUntrustedRoot
            | RevocationStatusUnknown | IsCyclic | IsPartialChain | CtlIsNotTimeValid | CtlIsNotSignatureValid
            | CtlIsNotValidForUsage | IsOfflineRevocation
    }

    /// <summary>The certificates of a connection. A server certificate with any of the AutoValidation faults is
    /// refused while connecting; with None (the default) every one is taken and can be checked by Server.Validate.</summary>
    public class SslCertificates
    {
        public CertificateValidationFlags AutoValidation { get; set; }

        public Certificate Server { get; private set; }

        internal bool Accept(object sender, X509Certificate certificate, X509Chain chain, SslPolicyErrors errors)
        {
            Server = new Certificate(new X509Certificate2(certificate));
            return AutoValidation == CertificateValidationFlags.None || (Server.Validate() & AutoValidation) == CertificateValidationFlags.None;
        }
    }

    public class Certificate
    {
        internal Certificate(X509Certificate2 certificate)
        {
            AsX509Certificate = certificate;
        }

        public X509Certificate2 AsX509Certificate { get; }

        public CertificateValidationFlags Validate()
        {
            using (var chain = new X509Chain())
            {
                chain.Build(AsX509Certificate);
                var faults = CertificateValidationFlags.None;
                foreach (var status in chain.ChainStatus)
                    faults |= (CertificateValidationFlags)status.Status;
                return faults & CertificateValidationFlags.All;
            }
        }

        public void SaveToFile(string filename, CertFileType type, string password)
        {
            byte[] data;
            if (type == CertFileType.Pfx)
                data = AsX509Certificate.Export(X509ContentType.Pfx, password);
            else if (type == CertFileType.Pem)
                data = Encoding.ASCII.GetBytes("-----BEGIN CERTIFICATE-----\r\n"
                    + Convert.ToBase64String(AsX509Certificate.RawData, Base64FormattingOptions.InsertLineBreaks)
                    + "\r\n-----END CERTIFICATE-----\r\n");
            else
                data = AsX509Certificate.RawData;
            File.WriteAllBytes(filename, data);
        }
    }

    /// <summary>Where a system store lies: the current user's when CurrentUser is set, else the machine's.</summary>
    [Flags]
    public enum CertStoreType
    {
        System = 2,
        LocalMachine = 4,
        CurrentUser = 8
    }

    [Flags]
    public enum CertificateFields
    {
        EmailAddress = 32
    }

    public class CertificateCollection : X509Certificate2Collection
    {
    }

    /// <summary>A system certificate store opened for reading (the password is for stores that hold one).</summary>
    public class CertificateStore : IDisposable
    {
        private readonly X509Store store;

        public CertificateStore(string name, CertStoreType type, string password)
        {
            store = new X509Store(name, (type & CertStoreType.CurrentUser) != 0 ? StoreLocation.CurrentUser : StoreLocation.LocalMachine);
            store.Open(OpenFlags.ReadOnly);
        }

        public CertificateCollection FindCertificates(string value, CertificateFields fields)
        {
            var found = new CertificateCollection();
            foreach (var certificate in store.Certificates)
            {
                if ((fields & CertificateFields.EmailAddress) != 0
                    && string.Equals(certificate.GetNameInfo(X509NameType.EmailName, false), value, StringComparison.OrdinalIgnoreCase))
                    found.Add(certificate);
            }
            return found;
        }

        public void Dispose()
        {
            store.Close();
        }
    }
}
