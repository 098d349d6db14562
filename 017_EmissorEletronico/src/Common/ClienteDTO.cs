/*
 * Customer record with document numbers, registration, address and type. TipoClienteDescricao is
 * read-only text derived from TipoCliente through GetEnumDescription, so it follows TipoCliente
 * and cannot be set directly.
 */
using System;
using EmissorEletronico.Enum;
using RenroNex.Extensions;

namespace EmissorEletronico.Common
{
    public class ClienteDTO : BaseDTO
    {
        public Int32 Codigo { get; set; }

        public String Nome { get; set; }

        public String Cpf { get; set; }

        public String Cnpj { get; set; }

        public IndicadorInscricaoEstadualDestinatarioEnum IndicadorInscricaoEstadualDestinatario { get; set; }

        public String InscricaoEstadual { get; set; }
  
        public TipoClienteEnum TipoCliente { get; set; }

        public String TipoClienteDescricao
        {
            get { return TipoCliente.GetEnumDescription(); }
        }

        public EnderecoDTO Endereco { get; set; }

        public TipoDestinatarioEnum TipoDestinatario { get; set; }

        public int Loja { get; set; }
    }
}
