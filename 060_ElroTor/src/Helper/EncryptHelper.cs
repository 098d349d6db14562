namespace RenroNex.Helpers
{
    /// <summary>
    /// Deciphers the passwords the suite keeps ciphered in its INI files (SenhaCripto), with the
    /// suite's cipher and key (ClasseSegurancaInterna.CriptografaMisterChef).
    /// </summary>
    internal static class EncryptHelper
    {
        public static string Decrypt(string texto)
        {
            return new SegurancaMisterChef.ClasseCriptografia().Criptografa(texto, false, "<CRYPTO_KEY>");
        }
    }
}
