Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Public Class RSAEncryption
    ''' <summary>
    ''' PKCS#1 v1.5 padding limits the UTF-8 payload to the key size in bytes minus 11, e.g. 245
    ''' bytes for a 2048-bit key.
    ''' </summary>
    Public Shared Function EncryptRSA(payload As String, crtFilePath As String) As String
        ' Sertifikadan public key'i yükle
        Dim publicKey As RSA = LoadPublicKey(crtFilePath)

        ' Payload'u byte dizisine çevir
        Dim payloadBytes As Byte() = Encoding.UTF8.GetBytes(payload)

        ' Payload'u RSA ile şifrele
        Dim encryptedPayload As Byte() = publicKey.Encrypt(payloadBytes, RSAEncryptionPadding.Pkcs1)

        ' Şifreli payload'u base64 string olarak döndür
        Return Convert.ToBase64String(encryptedPayload)
    End Function

    ''' <summary>
    ''' Returns Nothing when the certificate holds no RSA key.
    ''' </summary>
    Private Shared Function LoadPublicKey(crtFilePath As String) As RSA
        ' Sertifika dosyasını oku
        Dim certificate As New X509Certificate2(crtFilePath)

        ' Public key'i çıkart
        Dim publicKey As RSA = certificate.GetRSAPublicKey()

        Return publicKey
    End Function
End Class
