' Computes SHA-1 digests and random salts. HashString encodes text as UTF-8, hashes it through
' HashBytes and returns the digest as Base64. GetRandomSalt returns fresh random bytes as Base64.
Imports System.Security.Cryptography
Imports System.Text
Friend Class SHA1Helper

    Friend Shared Function HashString(ByVal textToHash As String) As String
        ' Use UTF8 encoding to convert string to bytes
        Dim hash As Byte() = HashBytes(Encoding.UTF8.GetBytes(textToHash))
        ' Convert byte array to base-64 string
        Return Convert.ToBase64String(hash)
    End Function

    Friend Shared Function HashBytes(ByVal bytes As Byte()) As Byte()
        Dim csp As SHA1CryptoServiceProvider = New SHA1CryptoServiceProvider()
        Dim hash As Byte() = csp.ComputeHash(bytes)
        'Clear CryptoServiceProvider
        csp.Clear()
        Return hash
    End Function

    Friend Shared Function GetRandomSalt() As String
        Dim generator As RandomNumberGenerator = RandomNumberGenerator.Create()
        ' An upper bound of 15 makes a 16-byte salt, which encodes to a 24-character Base64
        ' string.
        Dim bytes As Byte() = New Byte(15) {}
        generator.GetBytes(bytes)
        Return Convert.ToBase64String(bytes)
    End Function
End Class
