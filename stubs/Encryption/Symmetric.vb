' Stand-in for Encryption.Symmetric as clsProductActivation uses it: real symmetric encryption
' with System.Security.Cryptography. The key Data is hashed (SHA-256) into the cipher key. With
' the default initialization vector the IV is derived from the key, so the same text and key
' always give the same Base64; otherwise a random IV is sent in front of the cipher text.

Public Class Symmetric

    Public Enum Provider
        Rijndael
    End Enum

    Private ReadOnly mProvider As Provider
    Private ReadOnly mUseDefaultIV As Boolean

    Public Sub New(ByVal provider As Provider, ByVal useDefaultInitializationVector As Boolean)
        mProvider = provider
        mUseDefaultIV = useDefaultInitializationVector
    End Sub

    Public Function Encrypt(ByVal data As Data, ByVal key As Data) As Data
        Using algorithm As SymmetricAlgorithm = CreateAlgorithm(key)
            If Not mUseDefaultIV Then algorithm.GenerateIV()
            Using encryptor As ICryptoTransform = algorithm.CreateEncryptor()
                Dim cipher As Byte() = encryptor.TransformFinalBlock(data.Bytes, 0, data.Bytes.Length)
                If mUseDefaultIV Then Return New Data(cipher)
                Dim result(algorithm.IV.Length + cipher.Length - 1) As Byte
                algorithm.IV.CopyTo(result, 0)
                cipher.CopyTo(result, algorithm.IV.Length)
                Return New Data(result)
            End Using
        End Using
    End Function

    Public Function Decrypt(ByVal encryptedData As Data, ByVal key As Data) As Data
        Using algorithm As SymmetricAlgorithm = CreateAlgorithm(key)
            Dim bytes As Byte() = encryptedData.Bytes
            Dim offset As Integer = 0
            If Not mUseDefaultIV Then
                Dim iv(algorithm.BlockSize \ 8 - 1) As Byte
                If bytes.Length < iv.Length Then Throw New CryptographicException("The encrypted data holds no initialization vector.")
                Array.Copy(bytes, iv, iv.Length)
                algorithm.IV = iv
                offset = iv.Length
            End If
            Using decryptor As ICryptoTransform = algorithm.CreateDecryptor()
                Return New Data(decryptor.TransformFinalBlock(bytes, offset, bytes.Length - offset))
            End Using
        End Using
    End Function

    Private Function CreateAlgorithm(ByVal key As Data) As SymmetricAlgorithm
        Dim algorithm As SymmetricAlgorithm
        Select Case mProvider
            Case Provider.Rijndael
                algorithm = New RijndaelManaged()
            Case Else
                Throw New CryptographicException("Unknown provider.")
        End Select
        algorithm.Mode = CipherMode.CBC
        algorithm.Padding = PaddingMode.PKCS7
        Using sha As SHA256 = SHA256.Create()
            algorithm.Key = sha.ComputeHash(key.Bytes)
        End Using
        Using md5Hash As MD5 = MD5.Create()
            algorithm.IV = md5Hash.ComputeHash(key.Bytes)
        End Using
        Return algorithm
    End Function
End Class
