/*
 * Turns a string into Base64 text with Triple DES and back again. Both methods build the same
 * fixed key and IV, so output from Encriptar decodes only through Desencriptar, and only while the
 * two methods keep identical constants.
 */
using System;
using System.Security.Cryptography;
using System.Text;

public static class Cifrar
{
    /// <summary>
    /// Encodes the input as UTF-8 first, so non-ASCII text survives. The provider's default padding
    /// always adds bytes, so empty input still yields one 8-byte block, which is 12 Base64
    /// characters.
    /// </summary>
    public static string Encriptar(string Input)
    {
        byte[] vector = Encoding.ASCII.GetBytes("qualityi");
        byte[] key = Convert.FromBase64String("JCiL4mELEwVj89Eb4RJThnYypTxUQLdP");
        byte[] source = Encoding.UTF8.GetBytes(Input);
        using (TripleDESCryptoServiceProvider provider = new TripleDESCryptoServiceProvider())
        {
            provider.Key = key;
            provider.IV = vector;
            using (ICryptoTransform encryptor = provider.CreateEncryptor())
                return Convert.ToBase64String(encryptor.TransformFinalBlock(source, 0, source.Length));
        }
    }
    public static string Desencriptar(string Input)
    {
        byte[] vector = Encoding.ASCII.GetBytes("qualityi");
        byte[] key = Convert.FromBase64String("JCiL4mELEwVj89Eb4RJThnYypTxUQLdP");
        // Throws FormatException when the input is not valid Base64. Decryption may throw a
        // CryptographicException when the bytes did not come from Encriptar.
        byte[] source = Convert.FromBase64String(Input);
        using (TripleDESCryptoServiceProvider provider = new TripleDESCryptoServiceProvider())
        {
            provider.Key = key;
            provider.IV = vector;
            using (ICryptoTransform decryptor = provider.CreateDecryptor())
                return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(source, 0, source.Length));
        }
    }
}
