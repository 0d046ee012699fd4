Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' EncryptS and DecryptS must get the same passphrase, salt, hash name, iteration count, IV and key
''' size, or decryption throws or returns different text.
''' </summary>
Module Crypto
    ''' <summary>
    ''' Encrypts a plainText input string and returns a base 64 encoded encrypted string
    ''' </summary>
    Public Function EncryptS(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        'convert strings defining encrtion key characteristics into byte arrays
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        ' Salt and IV go through ASCII, so any non-ASCII character becomes '?' and different
        ' strings can give the same bytes.
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)
        'convert our plaintext into a byte array 
        Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
        'first we need to turn passphrase into the key to be used in encyption
        'we use salt and hash to do this
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
        'use salt and hash to create a pseudo-random byte value of the appropriate length
        Dim keyBytes As Byte() = password.GetBytes(CInt(keySize / 8))
        'create ourselves a "rijindael" encyption key by uing the byte array we just 
        'created and setting cipher mode to CBC
        Dim symetricKey As New System.Security.Cryptography.RijndaelManaged()
        ' keySize is in bits, so 256 gives 32 key bytes, and Rijndael takes only 128, 192 or 256.
        ' The IV string must give 16 bytes to match the default 128-bit block.
        symetricKey.Mode = CipherMode.CBC
        'finall, we can crerate our encryptor object based on the key, initilization vector
        'and passphrase and the plainText into a memory stream and encrypt it (in memory)
        'Again, the cryptostream objectis doiong this and the memory stream will hold
        'encrypted result Creating the stream's container object is all we ever need to 
        'serve as a target both for read and write operations.
        Dim encryptor As ICryptoTransform = symetricKey.CreateEncryptor(keyBytes, initVectorBytes)
        Dim memoryStream As New MemoryStream()
        ' With the default PKCS7 padding the output is rounded up to the next 16 bytes, so 20
        ' bytes become 32 and empty text still gives 16.
        Dim cryptoStream As New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
        'fushing out the stream
        cryptoStream.FlushFinalBlock()
        'convert encrypted results into a byte arra
        Dim cipherText As Byte() = memoryStream.ToArray()
        'close both the mempory stream and the cryptostream
        memoryStream.Close()
        cryptoStream.Close()
        'convert encrypted byte array to a base 64 encoded string (easier to pass around) and return the result
        Dim cipherTextS As String = Convert.ToBase64String(cipherText)
        Return cipherTextS
    End Function

    ''' <summary>
    ''' Decrypts a base-64 encoded cipherText input string 
    ''' </summary>
    Public Function DecryptS(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        ' A cipherText that is not valid Base64 throws FormatException when it is converted.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)
        'convert out cipherText into a byte array
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)
        'firts, we need to turn the passPhrase into a key
        'we saalt and hash to do this
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
        'use salt and hash to create a psudo-random byte value of appropriate length
        Dim keyBytes As Byte() = password.GetBytes(CInt(keySize / 8))
        'create a new decrypted eniyption key by using the bytes that were created
        'and setting the cipherModw to CBC
        Dim symmetricKey As New System.Security.Cryptography.RijndaelManaged()
        symmetricKey.Mode = CipherMode.CBC
        'we will use these to create our dycryptor object by passing theh passphrase, initil,
        'key and initia vector. We can read tehm into a crypto stream by passing a memoeystream and thr decryptor
        'object into the crytostream and the memory stream into the cryptstream constructor.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
        Dim memoryStream As New MemoryStream(cipherTextBytes)
        Dim cryptoStreanm As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
        'decrypted plaintext is never longer than the ciphertext,
        'so size the buffer based on the length of the cipherTextBytes
        Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length) {}
        ' A wrong key or IV usually shows up here as a CryptographicException on padding. Only the
        ' first decryptedByteCount bytes hold plaintext.
        Dim decryptedByteCount As Integer = cryptoStreanm.Read(plainTextBytes, 0, plainTextBytes.Length)
        'close both the memgory stream and the cryptostream
        memoryStream.Close()
        cryptoStreanm.Close()
        'convert decrypted data into a string and return it
        Dim plainText As String = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)
        Return plainText
    End Function
End Module
