/*
 * Search filter for referenced receipts, with every criterion held as a string.
 */
namespace EmissorEletronico.Common
{
    public class FiltroCupomReferenciadoDTO
    {
        public string DataInicial { get; set; }

        public string DataFinal { get; set; }

        public string CodigoCliente { get; set; }

        public string Coo { get; set; }

        public string CpfCnpj { get; set; }

        /// <summary>
        /// Each null or empty argument is stored as null, so absence has a single form.
        /// Whitespace-only text such as " " is kept as given.
        /// </summary>
        public FiltroCupomReferenciadoDTO(string dataInicial, string dataFinal, string codigoCliente, string coo, string cpfCnpj)
        {
            this.DataInicial = string.IsNullOrEmpty(dataInicial) ? null : dataInicial;
            this.DataFinal = string.IsNullOrEmpty(dataFinal) ? null : dataFinal;
            this.CodigoCliente = string.IsNullOrEmpty(codigoCliente) ? null : codigoCliente;
            this.Coo = string.IsNullOrEmpty(coo) ? null : coo;
            this.CpfCnpj = string.IsNullOrEmpty(cpfCnpj) ? null : cpfCnpj;
        }
    }
}
