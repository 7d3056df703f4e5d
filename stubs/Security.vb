' Stand-in for PCBank.FBWCommon.Security (the maker's common library): Encrypt and Decrypt, a working pair
' for the key string the caller passes (FM_IRS01 stores the 通信暗証 with it, cdz_IRM reads it back, and the
' administrator key). The cipher is the framework's AES (System.Security.Cryptography, CBC, PKCS7) with a
' 256-bit key made from the caller's key string by SHA-256 and a random IV. The text goes in as Shift_JIS
' bytes; the encrypted value is text of hex digits (IV, then cipher text), which EBICDIC stores as bytes.
Option Strict Off
Option Explicit On

Imports System.Security.Cryptography
Imports System.Text
Imports DB = FTRLibrary.PCBank.FBWCommon.DB

Namespace Global.PCBank.FBWCommon
    Public Class Security

        ''' <summary>Encrypts vrs_Data in place: the text becomes hex digits of IV and cipher text.</summary>
        Public Shared Sub Encrypt(ByRef vrs_Data As Object, ByVal vrs_Key As String)
            Using aes As Aes = pnfs_Aes(vrs_Key)
                aes.GenerateIV()
                Dim plain As Byte() = Encoding.GetEncoding("shift_jis").GetBytes(CStr(vrs_Data))
                Dim cipher As Byte() = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
                vrs_Data = DB.EBICDIC.pnfs_ToHex(aes.IV) & DB.EBICDIC.pnfs_ToHex(cipher)
            End Using
        End Sub

        ''' <summary>Decrypts vrs_Data (hex digits from Encrypt with the same key) in place back to the text.</summary>
        Public Shared Sub Decrypt(ByRef vrs_Data As Object, ByVal vrs_Key As String)
            Dim bytes As Byte() = DB.EBICDIC.pnfs_FromHex(CStr(vrs_Data))
            Using aes As Aes = pnfs_Aes(vrs_Key)
                aes.IV = bytes.Take(16).ToArray()
                Dim plain As Byte() = aes.CreateDecryptor().TransformFinalBlock(bytes, 16, bytes.Length - 16)
                vrs_Data = Encoding.GetEncoding("shift_jis").GetString(plain)
            End Using
        End Sub

        Private Shared Function pnfs_Aes(ByVal vrs_Key As String) As Aes
            Dim aes As Aes = Aes.Create()
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7
            Using sha As SHA256 = SHA256.Create()
                aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(vrs_Key))
            End Using
            Return aes
        End Function

    End Class
End Namespace
