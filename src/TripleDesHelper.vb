Imports System.Security.Cryptography
Imports System.Text

Public NotInheritable Class TripleDesHelper
    ''' <summary>
    ''' Taking the MD5 Hash of the Passphrase to use as key and creating new instance of TripleDESCryptoServiceProvider
    ''' </summary>
    ''' <param name="passphrase">The key</param>
    ''' <returns>TripleDES key</returns>
    Public Shared Function CreateTripleDes(ByVal passphrase As String) _
      As TripleDES
        Dim passphraseHash = New MD5CryptoServiceProvider(). _
                       ComputeHash(Encoding.Unicode.GetBytes(passphrase))
        Dim tripleDESKey = New TripleDESCryptoServiceProvider With _
        {
        .Key = passphraseHash,
        .IV = New Byte(CInt(.BlockSize / 8 - 1)) {}
        }
        Return tripleDESKey
    End Function

    ''' <summary>
    ''' Returns Encrypted Byte Array
    ''' </summary>
    ''' <param name="text2encrypt">string to be encrypt</param>
    ''' <param name="passphrase">Pass phrase for encrypting string</param>
    ''' <returns>Encrypted Byte Array</returns>
    Public Shared Function Encrypt(ByVal text2encrypt As String, ByVal passphrase As String) As Byte()
        Dim encryptor = CreateTripleDes(passphrase).CreateEncryptor()
        Dim clearData = Encoding.Unicode.GetBytes(text2encrypt)
        Return encryptor.TransformFinalBlock(clearData, 0, clearData.Length)
    End Function

    ''' <summary>
    ''' Returns decrypted string
    ''' </summary>
    ''' <param name="encryptText2decryp">Encrypted string</param>
    ''' <param name="passphrase">Pass phrase for decrypting string</param>
    ''' <returns>Decrypted string</returns>
    Public Shared Function Decrypt(ByVal encryptText2decryp As String, ByVal passphrase As String) As String
        Dim encryptData = Convert.FromBase64String(encryptText2decryp)
        Dim decryptedData = CreateTripleDes(passphrase).CreateDecryptor().TransformFinalBlock(encryptData, 0, encryptData.Length)

        Return Encoding.Unicode.GetString(decryptedData)
    End Function

End Class
