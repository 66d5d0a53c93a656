Option Strict Off
Option Explicit On

Module basEncryption

    'DESCRIPTION:
    '-----------------------------------------------------------------------------------------------------------
    'This Module is allocated for reading the encrypted connection strings kept in ZENVODORConnectionStrings.xml.

    ''' <summary>
    ''' The key text the connection strings are encrypted with. Its SHA-256 hash is the AES key.
    ''' </summary>
    Public Const EncryptionString As String = "RaldeVio-ConnectionStrings-2016"

    ''' <summary>
    ''' EncryptedText is Base64 of the 16-byte AES initialisation vector followed by the AES-256-CBC
    ''' cipher text (PKCS7 padding) of the UTF-8 plain text; Key is hashed with SHA-256 to give the
    ''' AES key. A wrong key or damaged text throws CryptographicException or FormatException.
    ''' </summary>
    Public Function DecryptString(ByVal EncryptedText As String, ByVal Key As String) As String

        Dim abData() As Byte = Convert.FromBase64String(EncryptedText)
        Dim abIV(15) As Byte
        Array.Copy(abData, abIV, 16)

        Using oSha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            Using oAes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
                oAes.Key = oSha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Key))
                oAes.IV = abIV
                Using oDecryptor As System.Security.Cryptography.ICryptoTransform = oAes.CreateDecryptor()
                    Return System.Text.Encoding.UTF8.GetString(oDecryptor.TransformFinalBlock(abData, 16, abData.Length - 16))
                End Using
            End Using
        End Using

    End Function

End Module
