/*
 * Recipient's manifestation on a received note: state, CNPJ, key, event time, confirmation and
 * justification. It does not derive from BaseDTO.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Evento
{
    public class ConfirmacaoRecebimentoNFeDTO
    {
        public int CodigoIBGEUF { get; set; }

        public String CNPJ { get; set; }

        public String ChaveAcesso { get; set; }

        public DateTime DataEvento { get; set; }

        public ConfirmacaoManifestacaoDestinatarioEnum Confirmacao { get; set; }

        public string Justificativa { get; set; }

    }
}
