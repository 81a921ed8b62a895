' Answers questions about X509 certificates by attempting the operation and treating a
' CryptographicException as "no". A Nothing argument returns False before any attempt. The second
' Try catches no other exception type, so other errors reach the caller. Both CanExportPfx
' overloads use this pattern, one for a single certificate and one for a collection.
Imports System.Security.Cryptography

Module CertificateChecks
    Friend Function CertificateHasPrivateKey(ByVal certificate As X509Certificates.X509Certificate2) As Boolean
        Dim HasPrivateKey As Boolean = False

        Try
            If certificate Is Nothing Then
                HasPrivateKey = False
                Return HasPrivateKey
            End If
        Catch ex As Exception

        End Try

        ' A CryptographicException raised while reading the property is reported as having no
        ' private key.
        Try
            HasPrivateKey = certificate.HasPrivateKey
        Catch ex As System.Security.Cryptography.CryptographicException
            HasPrivateKey = False
        End Try

        Return HasPrivateKey

    End Function

    Friend Function CanExportPfx(ByVal certificate As X509Certificates.X509Certificate2) As Boolean
        Dim IsExportable As Boolean = False

        Try
            If certificate Is Nothing Then
                IsExportable = False
                Return IsExportable
            End If
        Catch ex As Exception

        End Try

        Try
            ' The PFX bytes are built and then thrown away. Only whether the export succeeds
            ' matters, so a key that cannot be exported shows up as the caught exception.
            certificate.Export(Security.Cryptography.X509Certificates.X509ContentType.Pfx)
            IsExportable = True
        Catch ex As System.Security.Cryptography.CryptographicException
            IsExportable = False
        End Try

        Return IsExportable

    End Function

    Friend Function CanExportPfx(ByVal certificates As X509Certificates.X509Certificate2Collection) As Boolean
        Dim IsExportable As Boolean = False

        Try
            If certificates Is Nothing Then
                IsExportable = False
                Return IsExportable
            End If
        Catch ex As Exception

        End Try

        Try
            ' The whole collection is exported in one call, so a failure on any member makes the
            ' result False.
            certificates.Export(Security.Cryptography.X509Certificates.X509ContentType.Pfx)
            IsExportable = True
        Catch ex As System.Security.Cryptography.CryptographicException
            IsExportable = False
        End Try

        Return IsExportable

    End Function

End Module
