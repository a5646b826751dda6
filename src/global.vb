Imports System.Security.Cryptography
Imports System.Data
Imports System.Linq

Module registratie
    Public lic_naam As String
    Public lic_einddatum As Date
    Public lic_aantalusers As String
    Public lic_optie1 As String
    Public lic_optie2 As String
    Public Function registreer()
        Dim is_licentie As Boolean = False
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ActivaManagerPlus.lic") Then
            Try
                Dim datumstring As String
                Dim licentiearray() As String
                Dim sr As IO.StreamReader
                sr = New IO.StreamReader(Application.StartupPath & "\ActivaManagerPlus.lic")
                Dim decryptedlicentie As String
                Dim licentie As String
                licentie = sr.ReadLine()
                decryptedlicentie = RijndaelCryptoLib.Decrypt(licentie, "ActivaManagerPlus")
                licentiearray = Split(decryptedlicentie, "~", -1, CompareMethod.Text)
                lic_naam = licentiearray(0)
                datumstring = licentiearray(1)
                lic_aantalusers = licentiearray(2)
                lic_optie1 = licentiearray(3)
                lic_optie2 = licentiearray(4)
                sr.Close()
                sr = Nothing
                lic_einddatum = Convert.ToDateTime(datumstring)
                If lic_einddatum >= Date.Today Then is_licentie = True : Exit Try
                F_syrinex_dialog.Text = "Waarschuwing licentie"
                F_syrinex_dialog.label1.Text = "Licentie is ongeldig, einddatum is " & lic_einddatum
                F_syrinex_dialog.TS_annuleren.Visible = False
                F_syrinex_dialog.TS_ok.Visible = True
                F_syrinex_dialog.ShowDialog()
            Catch
            End Try
        End If
        Return is_licentie
    End Function

End Module

Public Class RijndaelCryptoLib

#Region "Private Class Members"
    ' Members for default values of Encrypt()/Decrypt() wrapper functions.
    Private Shared _saltValue As String = ""
    Private Shared _hashAlgorithm As String = "SHA1"
    Private Shared _passwordIterations As Integer = 2
    Private Shared _initVector As Object = "$22@1dK#20h*dmKl"
    Private Shared _keySize As Object = 256
#End Region

#Region "Public Members"
    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, _
                                   ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Return (DoEncrypt(plainText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
    End Function

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String) As String
        Return (DoEncrypt(plainText, passPhrase, _saltValue, _hashAlgorithm, _passwordIterations, _initVector, _keySize))
    End Function

    Public Shared Function Decrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, _
                                   ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Return (DoDecrypt(plainText, passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize))
    End Function

    Public Shared Function Decrypt(ByVal plainText As String, ByVal passPhrase As String) As String
        Return (DoDecrypt(plainText, passPhrase, _saltValue, _hashAlgorithm, _passwordIterations, _initVector, _keySize))
    End Function
#End Region

#Region "Private Methods"
    Private Shared Function DoEncrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, _
                                      ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        ' Convert strings defining encryption key characteristics into byte arrays.
        Dim initVectorBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)
        ' Convert our plaintext into a byte array.
        Dim plainTextBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(plainText)

        ' First, we must create a password, from which the key will be derived.
        ' This password will be generated from the specified passphrase and 
        ' salt value. The password will be created using the specified hash 
        ' algorithm. Password creation can be done in several iterations.
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = password.GetBytes(keySize / 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate encryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim encryptor As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As New IO.MemoryStream()

        ' Define cryptographic stream (always use Write mode for encryption).
        Dim cryptoStream As New CryptoStream(memoryStream, _
                                             encryptor, _
                                             CryptoStreamMode.Write)

        ' Start encrypting.
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)

        ' Finish encrypting.
        cryptoStream.FlushFinalBlock()

        ' Convert our encrypted data from a memory stream into a byte array.
        Dim cipherTextBytes As Byte() = memoryStream.ToArray()

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        ' Convert encrypted data into a base64-encoded string.
        Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)

        ' Return encrypted string.
        Return (cipherText)
    End Function

    Private Shared Function DoDecrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, _
                                      ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        ' Convert strings defining encryption key characteristics into byte arrays.
        Dim initVectorBytes As Byte() = Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = Text.Encoding.ASCII.GetBytes(saltValue)
        ' Convert our ciphertext into a byte array.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be 
        ' derived. This password will be generated from the specified 
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = password.GetBytes(keySize / 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As System.IO.MemoryStream = New System.IO.MemoryStream(cipherTextBytes)

        ' Define cryptographic stream (always use Read mode for decryption).
        Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, _
                                                            decryptor, _
                                                            CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length) {}

        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        Dim plainText As String = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

        ' Return decrypted string.
        Return (plainText)
    End Function
#End Region
End Class

Public Class SendEmail
    '#######################################################################
    '# Procedure : SendEmailMessage
    '# Purpose   : Sends Email message using current Email configuration 
    '#######################################################################
    Public Sub SendEmailMessage(ByVal strFrom As String, ByVal strTo As String(), ByVal strSubject As String, ByVal strMessage As String, ByVal fileList As String())
        Try
            Dim email As String
            For Each email In strTo
                'Create Mail message
                Using MAIL As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(strFrom.Trim()), New System.Net.Mail.MailAddress(email))
                    MAIL.BodyEncoding = System.Text.Encoding.Default
                    MAIL.Subject = strSubject.Trim()
                    MAIL.Body = strMessage.Trim() & ControlChars.CrLf
                    MAIL.Priority = System.Net.Mail.MailPriority.High
                    MAIL.IsBodyHtml = True
                    'Create Mail attachement
                    Dim file As String
                    For Each file In fileList
                        Dim Attachment As System.Net.Mail.Attachment
                        If file <> "" Then
                            Attachment = New System.Net.Mail.Attachment(file)
                            MAIL.Attachments.Add(Attachment)
                        End If
                    Next
                    'Send SMTP mail
                    Dim SMTP As New System.Net.Mail.SmtpClient
                    SMTP.Host = My.Settings.mailserver.ToString
                    SMTP.Send(MAIL)
                End Using
            Next
        Catch Ex As Exception
            Throw
        End Try
    End Sub
    Public Sub SendEmailMessage(ByVal strFrom As String, ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String, ByVal file As String)
        Try
            'Create Mail message
            Using MAIL As New System.Net.Mail.MailMessage(New System.Net.Mail.MailAddress(strFrom.Trim()), New System.Net.Mail.MailAddress(strTo))
                MAIL.BodyEncoding = System.Text.Encoding.Default
                MAIL.Subject = strSubject.Trim()
                MAIL.Body = strMessage.Trim() & ControlChars.CrLf
                MAIL.Priority = System.Net.Mail.MailPriority.Normal
                MAIL.IsBodyHtml = True

                'Create Mail attachement
                If file <> "" Then
                    Dim Attachment As New System.Net.Mail.Attachment(file)
                    MAIL.Attachments.Add(Attachment)
                End If

                'Send SMTP mail
                Using SMTP As New System.Net.Mail.SmtpClient
                    SMTP.Host = My.Settings.mailserver.ToString
                    SMTP.Send(MAIL)
                End Using
            End Using

        Catch Ex As Exception
            Throw
        End Try
    End Sub

End Class
