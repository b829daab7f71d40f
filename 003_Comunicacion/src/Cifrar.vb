Imports System.Security.Cryptography
Imports System.Text

Public Module Cifrar


    Public Function Encriptar(Input As String) As String
        Dim key() As Byte, IV() As Byte, data() As Byte
        Dim Base64Key = "JCiL4mELEwVj89Eb4RJThnYypTxUQLdP"
        Dim IVkey = "qualityi"
        IV = ASCIIEncoding.ASCII.GetBytes(IVkey)
        key = Convert.FromBase64String(Base64Key)
        data = ASCIIEncoding.UTF8.GetBytes(Input)

        Dim enc = New TripleDESCryptoServiceProvider()
        enc.Key = key
        enc.IV = IV

        'Convert to base64string before it leaves the function so our data
        'can easily be passed throughout the web as a string value
        Encriptar = Convert.ToBase64String(enc.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))

        Return Encriptar
    End Function

    Public Function Desencriptar(Input As String) As String
        Dim key() As Byte, IV() As Byte, data() As Byte
        Dim Base64Key = "JCiL4mELEwVj89Eb4RJThnYypTxUQLdP"
        Dim IVkey = "qualityi"
        IV = ASCIIEncoding.ASCII.GetBytes(IVkey)
        key = Convert.FromBase64String(Base64Key)

        data = Convert.FromBase64String(Input)

        Dim dec = New TripleDESCryptoServiceProvider()
        dec.Key = key
        dec.IV = IV

        Desencriptar = Encoding.UTF8.GetString(dec.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))

        Return Desencriptar
    End Function

End Module
