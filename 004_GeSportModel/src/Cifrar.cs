using System;
using System.Security.Cryptography;
using System.Text;

public static class Cifrar
{
    public static string Encriptar(string Input)
    {
        byte[] vector = Encoding.ASCII.GetBytes("qualityi");
        byte[] key = Convert.FromBase64String("JCiL4mELEwVj89Eb4RJThnYypTxUQLdP");
        byte[] source = Encoding.UTF8.GetBytes(Input);
        TripleDESCryptoServiceProvider provider = new TripleDESCryptoServiceProvider();
        provider.Key = key;
        provider.IV = vector;
        return Convert.ToBase64String(provider.CreateEncryptor().TransformFinalBlock(source, 0, source.Length));
    }
    public static string Desencriptar(string Input)
    {
        byte[] vector = Encoding.ASCII.GetBytes("qualityi");
        byte[] key = Convert.FromBase64String("JCiL4mELEwVj89Eb4RJThnYypTxUQLdP");
        byte[] source = Convert.FromBase64String(Input);
        TripleDESCryptoServiceProvider provider = new TripleDESCryptoServiceProvider();
        provider.Key = key;
        provider.IV = vector;
        return Encoding.UTF8.GetString(provider.CreateDecryptor().TransformFinalBlock(source, 0, source.Length));
    }
}
