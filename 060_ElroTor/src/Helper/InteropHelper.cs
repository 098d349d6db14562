using System;
using System.Runtime.InteropServices;

namespace RenroNex.Helpers
{
    /// <summary>
    /// Binds a function of a library chosen at run time (the SAT DLL named in the model's
    /// settings) to a delegate.
    /// </summary>
    internal static class InteropHelper
    {
        [DllImport("kernel32.dll", CharSet = CharSet.Ansi)]
        private static extern IntPtr LoadLibrary(string arquivoDll);

        [DllImport("kernel32.dll", CharSet = CharSet.Ansi)]
        private static extern IntPtr GetProcAddress(IntPtr modulo, string nomeFuncao);

        public static Delegate CarregarFuncao<TDelegate>(string arquivoDll, string nomeFuncao)
        {
            IntPtr modulo = LoadLibrary(arquivoDll);
            if (modulo == IntPtr.Zero)
                throw new DllNotFoundException("Não foi possível carregar a DLL " + arquivoDll + ".");

            IntPtr funcao = GetProcAddress(modulo, nomeFuncao);
            if (funcao == IntPtr.Zero)
                throw new EntryPointNotFoundException("A função " + nomeFuncao + " não existe na DLL " + arquivoDll + ".");

            return Marshal.GetDelegateForFunctionPointer(funcao, typeof(TDelegate));
        }
    }
}
