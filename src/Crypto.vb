''' <summary>
''' The file-encryption engine. Set EncryptionAlgorithm, Key and Encoding, then call EncryptFile or
''' DecryptFile. An encrypted file is Base64 text of: a random salt, a password check value, a
''' random IV, and the Rijndael (AES) cipher of the file under a key derived from Key and the salt.
''' Both calls return False on any failure and keep the exception in CryptoException.
''' </summary>
Public Class Crypto
    Public Enum Algorithm
        Rijndael
    End Enum

    Public Enum EncodingType
        BASE_64
    End Enum

    Public Shared EncryptionAlgorithm As Algorithm
    Public Shared Key As String
    Public Shared Encoding As EncodingType
    ''' <summary>
    ''' The last failure. Clear() leaves it, so callers can still log its message afterwards.
    ''' </summary>
    Public Shared CryptoException As Exception

    Private Const intBlock As Integer = 16 'bytes of the salt, the check value and the IV

    Public Shared Function EncryptFile(ByVal strInputFile As String, ByVal strOutputFile As String) As Boolean
        Try
            Dim salt(intBlock - 1) As Byte
            Using rng As New Security.Cryptography.RNGCryptoServiceProvider
                rng.GetBytes(salt)
            End Using
            Dim check() As Byte = Nothing
            Using cipher = NewCipher(salt, check), inFile = IO.File.OpenRead(strInputFile), outFile = IO.File.Create(strOutputFile),
                  base64 As New Security.Cryptography.CryptoStream(outFile, New Security.Cryptography.ToBase64Transform, Security.Cryptography.CryptoStreamMode.Write)
                cipher.GenerateIV()
                base64.Write(salt, 0, intBlock)
                base64.Write(check, 0, intBlock)
                base64.Write(cipher.IV, 0, intBlock)
                Using encStream As New Security.Cryptography.CryptoStream(base64, cipher.CreateEncryptor(), Security.Cryptography.CryptoStreamMode.Write)
                    inFile.CopyTo(encStream)
                End Using
            End Using
            Return True
        Catch ex As Exception
            CryptoException = ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A wrong password is found from the check value before the output file is created, so it
    ''' leaves no output. Any later failure deletes the partly written output.
    ''' </summary>
    Public Shared Function DecryptFile(ByVal strInputFile As String, ByVal strOutputFile As String) As Boolean
        Dim boolOutputCreated As Boolean = False
        Try
            Using inFile = IO.File.OpenRead(strInputFile),
                  base64 As New Security.Cryptography.CryptoStream(inFile, New Security.Cryptography.FromBase64Transform, Security.Cryptography.CryptoStreamMode.Read)
                Dim header() As Byte = New IO.BinaryReader(base64).ReadBytes(3 * intBlock)
                If header.Length < 3 * intBlock Then Throw New Security.Cryptography.CryptographicException("This is not an encrypted file.")
                Dim check() As Byte = Nothing
                Using cipher = NewCipher(header.Take(intBlock).ToArray(), check)
                    If Not check.SequenceEqual(header.Skip(intBlock).Take(intBlock)) Then
                        Throw New Security.Cryptography.CryptographicException("Incorrect password.")
                    End If
                    cipher.IV = header.Skip(2 * intBlock).ToArray()
                    Using decStream As New Security.Cryptography.CryptoStream(base64, cipher.CreateDecryptor(), Security.Cryptography.CryptoStreamMode.Read),
                          outFile = IO.File.Create(strOutputFile)
                        boolOutputCreated = True
                        decStream.CopyTo(outFile)
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            CryptoException = ex
            If boolOutputCreated Then IO.File.Delete(strOutputFile)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Forgets the key. The next run must set it again.
    ''' </summary>
    Public Shared Sub Clear()
        Key = Nothing
    End Sub

    ''' <summary>
    ''' Derives the cipher key and the password check value from Key and the salt.
    ''' </summary>
    Private Shared Function NewCipher(ByVal salt() As Byte, ByRef check() As Byte) As Security.Cryptography.SymmetricAlgorithm
        Dim cipher As Security.Cryptography.SymmetricAlgorithm = Security.Cryptography.Rijndael.Create()
        Using derive As New Security.Cryptography.Rfc2898DeriveBytes(Key, salt, 10000)
            cipher.Key = derive.GetBytes(32)
            check = derive.GetBytes(intBlock)
        End Using
        Return cipher
    End Function
End Class
