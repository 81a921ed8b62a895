Imports MailBee.Security

''' <summary>
''' Keeps the client certificates the options found for the account's address for the program's use:
''' AppState.CertificateCollection holds them, AppState.SelectedCertificate the first.
''' </summary>
Friend Module CachedTextModule

    Friend Sub UseCertificates(ByVal certificates As CertificateCollection)
        AppState.CertificateCollection.Clear()
        AppState.CertificateCollection.AddRange(certificates)
        AppState.SelectedCertificate = If(certificates.Count > 0, certificates(0), Nothing)
    End Sub

End Module
