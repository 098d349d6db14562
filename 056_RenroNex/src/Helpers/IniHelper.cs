/*
 * Reads and writes keys of Windows INI files through the ANSI profile functions of kernel32. Reads
 * take a file path and a fallback value on each call. Writes always go to the single path held in
 * _arquivoIni, so a written value is seen by LerValorIni only when that same path is passed in.
 */
using System;
using System.Runtime.InteropServices;
using System.Text;

namespace RenroNex.Helpers
{
    /// <summary>
    /// Helper para leitura e gravação de arquivos INI
    /// </summary>
    public static class IniHelper
    {
        /// <summary>
        /// Target file of every GravarValorIni call; LerValorIni does not use it.
        /// </summary>
        private static string _arquivoIni = "c:\\ms\\misterchefnet\\misterchefnet.ini";

        [DllImport("kernel32", EntryPoint = "GetPrivateProfileStringA", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        private static extern int GetPrivateProfileString(string section, string key, string def, StringBuilder retVal, int size, string filePath);

        [DllImport("kernel32", EntryPoint = "WritePrivateProfileStringA", CharSet = CharSet.Ansi, ExactSpelling = true, SetLastError = true)]
        private static extern int WritePrivateProfileString(string section, string key, string value, string filePath);

        public static string LerValorIni(string setor, string chave, string valorPadrao, string arquivoIni)
        {
            string valorRetorno = null;

            StringBuilder _retornoApi = new StringBuilder(256);

            // The API copies at most Capacity minus one characters (255 here) and returns how many
            // it copied, so longer values come back cut short.
            int _valor = GetPrivateProfileString(setor, chave, valorPadrao, _retornoApi, _retornoApi.Capacity, arquivoIni);

            // A missing key still returns a count above zero, because the API copies the default
            // into the buffer. Zero comes from an empty value or an empty default, and then
            // valorPadrao is returned untrimmed.
            if (_valor > 0)
            {
                valorRetorno = _retornoApi.ToString().Substring(0, _valor).Trim();
            }
            else
            {
                valorRetorno = valorPadrao;
            }

            return valorRetorno;
        }

        public static void GravarValorIni(string setor, string chave, string valor)
        {
            int _retorno = WritePrivateProfileString(setor, chave, valor, _arquivoIni);
        }
    }
}
