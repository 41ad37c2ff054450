' Shared by the HTTPS/TLS stand-ins (linked into their projects): the certificate a stand-in serves for the
' real host name that /etc/hosts points at it.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Public Module SelfSignedCertificate
    ''' <summary>Loads <folder>/<stem>.pfx, making it at the first start: a self-signed certificate for hostName
    ''' that is its own issuer (CA), as "openssl req -x509" makes it, so that clients that build the chain
    ''' strictly (Mono's TLS) take it as a trusted root once <stem>.crt is trusted (cert-sync --user).</summary>
    Public Function LoadOrCreate(folder As String, stem As String, hostName As String) As X509Certificate2
        Dim pfxFile = Path.Combine(folder, stem & ".pfx")
        If Not File.Exists(pfxFile) Then
            Using rsa = System.Security.Cryptography.RSA.Create(2048)
                Dim request As New CertificateRequest("CN=" & hostName, rsa, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1)
                Dim names As New SubjectAlternativeNameBuilder()
                names.AddDnsName(hostName)
                names.AddDnsName("localhost")
                names.AddIpAddress(IPAddress.Loopback)
                request.CertificateExtensions.Add(names.Build())
                request.CertificateExtensions.Add(New X509BasicConstraintsExtension(True, False, 0, True))
                request.CertificateExtensions.Add(New X509KeyUsageExtension(X509KeyUsageFlags.KeyCertSign Or X509KeyUsageFlags.DigitalSignature Or X509KeyUsageFlags.KeyEncipherment, True))
                request.CertificateExtensions.Add(New X509EnhancedKeyUsageExtension(New OidCollection From {New Oid("1.3.6.1.5.5.7.3.1")}, False))
                Using created = request.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(5))
                    File.WriteAllBytes(pfxFile, created.Export(X509ContentType.Pfx, ""))
                    File.WriteAllText(Path.Combine(folder, stem & ".crt"), created.ExportCertificatePem() & vbLf)
                End Using
            End Using
        End If
        Return X509CertificateLoader.LoadPkcs12FromFile(pfxFile, "", X509KeyStorageFlags.Exportable)
    End Function
End Module
