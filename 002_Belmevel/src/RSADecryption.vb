' Decrypts a Base64 string with the RSA private key from a password-protected PFX file, using
' PKCS#1 v1.5 padding, and reads the result as UTF-8, matching what EncryptRSA produces.
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Text

Public Class RSADecryption
    Public Shared Function DecryptRSA(encPayload As String, pfxFilePath As String, pfxPassword As String) As String
        ' Verileri çözme (decryption) işlemi
        Dim encryptedData As Byte() = Convert.FromBase64String(encPayload)

        ' PFX dosyasını (p12) yükle
        Using cert As New X509Certificate2(pfxFilePath, pfxPassword)
            ' Fails early when the PFX holds only a public key, since decryption needs the private
            ' one.
            If Not cert.HasPrivateKey Then
                Throw New InvalidOperationException("The certificate does not contain a private key.")
            End If

            ' Özel anahtarı al
            Using rsaProvider As RSA = cert.GetRSAPrivateKey()

                ' Verileri çöz
                Dim decryptedData As Byte() = rsaProvider.Decrypt(encryptedData, RSAEncryptionPadding.Pkcs1) ' OAEP kullanılmıyor

                ' Çözülmüş veriyi string'e dönüştür
                Return Encoding.UTF8.GetString(decryptedData)
            End Using
        End Using
    End Function
End Class
