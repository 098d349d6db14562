namespace RenroNex.Helpers
{
    using System.Linq;
    using System.Security.Cryptography.X509Certificates;

    public static class X509StoreHelper
    {
        /// <summary>
        /// Certificado do repositório pessoal do usuário cujo nome (SubjectName, como o cadastro de lojas grava) é o informado; nulo se não houver.
        /// </summary>
        public static X509Certificate2 ObterCertificado(string nomeCertificado)
        {
            var store = new X509Store(StoreName.My, StoreLocation.CurrentUser);
            try
            {
                store.Open(OpenFlags.ReadOnly);
                return store.Certificates.Cast<X509Certificate2>().FirstOrDefault(c => c.SubjectName.Name == nomeCertificado);
            }
            finally
            {
                store.Close();
            }
        }
    }
}
