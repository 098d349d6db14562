namespace GardaNex
{
    /// <summary>
    /// Constants of the service host (Program and MyWindowsServiceInstaller read them).
    /// </summary>
    static class Constantes
    {
        /// <summary>
        /// Names under which earlier versions registered this service, removed on uninstall.
        /// No earlier name is in the checkout, so the list is empty.
        /// </summary>
        public static readonly string[] SERVICOS_OBSOLETOS = new string[] { };
    }
}
