/*
 * Supplier record with code, name, CNPJ, state registration and the state's IBGE number.
 */
using System;

namespace EmissorEletronico.Common
{
    public class FornecedorDTO : BaseDTO
    {
        public Int32 Codigo { get; set; }

        public String Nome { get; set; }

        public String Cnpj { get; set; }

        public String InscricaoEstadual { get; set; }

        public Int32 IBGEEstado { get; set; }
    }
}
