' Encrypts and decrypts text with Rijndael in CBC mode, keyed from a passphrase through PBKDF2
' (Rfc2898DeriveBytes). Encrypt turns UTF-8 text into Base64 ciphertext; Decrypt reverses it. Text
' only round-trips when both calls get the same passphrase, salt, iteration count, init vector and
' key size, since each call rebuilds the key and IV from them.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Module Module1
#Region "Encryption"
    Public Class RijndaelSimple

        Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

            Dim initVectorBytes As Byte()
            initVectorBytes = Encoding.ASCII.GetBytes(initVector)

            Dim saltValueBytes As Byte()
            saltValueBytes = Encoding.ASCII.GetBytes(saltValue)

            Dim plainTextBytes As Byte()
            plainTextBytes = Encoding.UTF8.GetBytes(plainText)

            Dim password As Rfc2898DeriveBytes
            ' The key comes from the passphrase, the ASCII salt and the iteration count, so
            ' changing any of them gives a different key.
            password = New Rfc2898DeriveBytes(passPhrase, saltValueBytes, passwordIterations)

            Dim keyBytes As Byte()
            ' keySize is in bits; for example, 256 gives 32 key bytes, and Rijndael accepts 16, 24
            ' or 32.
            keyBytes = password.GetBytes(keySize \ 8)

            Dim symmetricKey As RijndaelManaged
            symmetricKey = New RijndaelManaged()

            symmetricKey.Mode = CipherMode.CBC

            Dim encryptor As ICryptoTransform
            ' The ASCII init vector must be as long as the block, 16 bytes at the default 128-bit
            ' block size, or creating the transform fails.
            encryptor = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

            Dim memoryStream As MemoryStream
            memoryStream = New MemoryStream()

            Dim cryptoStream As CryptoStream
            cryptoStream = New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
            cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
            ' Flushing the final block writes the padding, so a 5-byte text comes out as one
            ' 16-byte block, which is 24 Base64 characters.
            cryptoStream.FlushFinalBlock()

            Dim cipherTextBytes As Byte()
            cipherTextBytes = memoryStream.ToArray()

            memoryStream.Close()
            cryptoStream.Close()

            Dim cipherText As String
            cipherText = Convert.ToBase64String(cipherTextBytes)

            Return cipherText

        End Function

        Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

            Dim initVectorBytes As Byte()
            initVectorBytes = Encoding.ASCII.GetBytes(initVector)

            Dim saltValueBytes As Byte()
            saltValueBytes = Encoding.ASCII.GetBytes(saltValue)

            Dim cipherTextBytes As Byte()
            ' Base64 decoding throws on malformed input before any key work is done.
            cipherTextBytes = Convert.FromBase64String(cipherText)

            Dim password As Rfc2898DeriveBytes
            password = New Rfc2898DeriveBytes(passPhrase, saltValueBytes, passwordIterations)

            Dim keyBytes As Byte()
            keyBytes = password.GetBytes(keySize \ 8)

            Dim symmetricKey As RijndaelManaged
            symmetricKey = New RijndaelManaged()

            symmetricKey.Mode = CipherMode.CBC

            Dim decryptor As ICryptoTransform
            decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

            Dim memoryStream As MemoryStream
            memoryStream = New MemoryStream(cipherTextBytes)

            Dim cryptoStream As CryptoStream
            cryptoStream = New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

            Dim plainTextBytes As Byte()
            ' Padded plaintext is never longer than the ciphertext, so a buffer of that size
            ' always holds the whole result.
            ReDim plainTextBytes(cipherTextBytes.Length)

            Dim decryptedByteCount, readCount As Integer
            ' A read may return fewer bytes than asked for, so reading goes on until the end.
            Do
                readCount = cryptoStream.Read(plainTextBytes, decryptedByteCount, plainTextBytes.Length - decryptedByteCount)
                decryptedByteCount += readCount
            Loop While readCount > 0

            memoryStream.Close()
            cryptoStream.Close()

            Dim plainText As String
            ' Only the bytes actually read are decoded, so the buffer's spare bytes are left out.
            plainText = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

            Return plainText

        End Function

    End Class 
#End Region
End Module
