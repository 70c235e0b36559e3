''' <summary>
''' Encrypts the passwords kept in the settings file and the system settings, and decrypts them
''' again. The key belongs to the signed-in Windows user (data protection, current-user scope), so
''' no key is kept in the program; the encrypted text is Base64.
''' </summary>
Public Class ClsEncryptDecrypt

    Public Shared Function Encrypt(ByVal PlainText As String) As String
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(PlainText), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Text that is not Base64, or that was encrypted by another user, throws.
    ''' </summary>
    Public Shared Function Decrypt(ByVal EncryptedText As String) As String
        Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(EncryptedText), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

End Class
