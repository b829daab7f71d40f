Imports System.Security.Cryptography
Imports System.Text

Public Module Cifrar


    ''' <summary>
    ''' Encrypts the UTF-8 bytes of Input with Triple DES using the fixed key and IV below, and
    ''' returns the ciphertext as Base64. Desencriptar uses the same key and IV to reverse it, so
    ''' the two must always be changed together.
    ''' </summary>
    Public Function Encriptar(Input As String) As String
        Dim key() As Byte, IV() As Byte, data() As Byte
        Dim Base64Key = "JCiL4mELEwVj89Eb4RJThnYypTxUQLdP"
        Dim IVkey = "qualityi"
        ' The IV string has 8 ASCII characters, which gives the 8-byte IV that the 64-bit Triple
        ' DES block needs.
        IV = ASCIIEncoding.ASCII.GetBytes(IVkey)
        ' The 32 Base64 characters decode to 24 bytes, a valid Triple DES key length.
        key = Convert.FromBase64String(Base64Key)
        ' ASCIIEncoding.UTF8 is the shared Encoding.UTF8, so non-ASCII input survives and matches
        ' the UTF-8 decoding in Desencriptar.
        data = ASCIIEncoding.UTF8.GetBytes(Input)

        Using enc = New TripleDESCryptoServiceProvider()
            enc.Key = key
            enc.IV = IV

            'Convert to base64string before it leaves the function so our data
            'can easily be passed throughout the web as a string value
            Using encryptor = enc.CreateEncryptor()
                ' Assigning to the function name sets the return value that the Return below hands
                ' back.
                Encriptar = Convert.ToBase64String(encryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using

        Return Encriptar
    End Function

    Public Function Desencriptar(Input As String) As String
        Dim key() As Byte, IV() As Byte, data() As Byte
        Dim Base64Key = "JCiL4mELEwVj89Eb4RJThnYypTxUQLdP"
        Dim IVkey = "qualityi"
        IV = ASCIIEncoding.ASCII.GetBytes(IVkey)
        key = Convert.FromBase64String(Base64Key)

        ' Input must be Base64 as produced by Encriptar, or FromBase64String throws a
        ' FormatException.
        data = Convert.FromBase64String(Input)

        Using dec = New TripleDESCryptoServiceProvider()
            dec.Key = key
            dec.IV = IV

            Using decryptor = dec.CreateDecryptor()
                Desencriptar = Encoding.UTF8.GetString(decryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using

        Return Desencriptar
    End Function

End Module
