using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Evento
{
    /// <summary>
    /// Entidade que pode ser utilizada na função "DistribuicaoDFeInteresse".
    /// O método de consulta ao Destinatario se faz obilgatoriamente necessário para localizar:
    /// NF-e em que o CNPJ/CPF do emissor seja igual ao CNPJ/CPF do destinatario.
    /// </summary>
    public class ConsultaNFeDestinatarioDTO
    {
        /// <summary>
        /// Código do IBGE do estado do emitente
        /// </summary>
        public int CodigoIBGEUF { get; set; }

        /// <summary>
        /// Número do CNPJ do destinatario
        /// </summary>
        public String CNPJ { get; set; }

        /// <summary>
        /// Opção de  IndicadorNFeConsultada.DADOS_RESUMIDOS = 0 / IndicadorNFeConsultada.DADOS_COMPLETOS = 1
        /// </summary>
        public IndicadorNFeConsultadaEnum IndicadorNFeConsultada { get; set; }

        /// <summary>
        /// Opção de  IndicadorDoEmissorDaNFeEnum.PossuiCPF = 0 / IndicadorDoEmissorDaNFeEnum.PossuiCNPJ = 1
        /// </summary>
        public IndicadorDoEmissorDaNFeEnum IndicadorDoEmissorDaNFe { get; set; }

        /// <summary>
        /// Indica ao WebService que ele devera retornar todos os eventos e NFes a partir do NSU passado
        /// Case tenha alguma devolução a SEFAZ devera retormar uma tag "maxNSU" indicando o NSU da próxima Nota fiscal ainda não disponibilizada.
        /// </summary>
        public int UltimoNSU { get; set; }
    }
}
