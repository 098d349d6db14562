using System;

namespace EmissorEletronico.Common.Evento
{
    /// <summary>
    /// Utilizado para cancelar o subconjunto BNC (busca nota do consumidor). 
    /// Informado na chave: 91, 92, 93, 94, 95, 96, 97 e 98.  
    ///  Todas as demais chaves devem chamar o metodo "Cancelamento".
    /// </summary>
    public class CancelamentoBNCDTO : BaseDTO
    {
        /// <summary>
        /// Número do cupom fiscal não pode ser 0
        /// </summary>
        public int NumeroNFCe { get; set; }

        /// <summary>
        /// 44 Dígitos
        /// </summary>
        public String ChaveAcesso { get; set; }

        /// <summary>
        /// Código do IBGE do estado do emitente
        /// </summary>
        public int UFCodigoIBGE { get; set; }

        /// <summary>
        /// Emitter CNPJ for the BNC cancellation.
        /// </summary>
        public String CNPJ { get; set; }

        public DateTime DataCancelamento { get; set; } 

        /// <summary>
        /// Consiste em 20 caracteres
        /// </summary>
        public String Motivo { get; set; }
        
    }
}
