using System.Runtime.InteropServices;
using System.Text;

namespace Classes
{
    /// <summary>
    /// Reads keys of an INI file through the Windows profile API.
    /// </summary>
    public static class IniFileManager
    {
        [DllImport("kernel32", EntryPoint = "GetPrivateProfileStringA", CharSet = CharSet.Ansi)]
        private static extern int GetPrivateProfileString(string section, string key, string def, StringBuilder retVal, int size, string filePath);

        /// <summary>
        /// The key's value, or "" when the section or key is missing.
        /// </summary>
        public static string ReadString(string path, string section, string key)
        {
            StringBuilder valor = new StringBuilder(1024);
            GetPrivateProfileString(section, key, "", valor, valor.Capacity, path);
            return valor.ToString();
        }
    }
}
