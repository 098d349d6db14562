using System;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace Model
{
    /// <summary>
    /// Classes de comandos usada para comunicação de redes internas
    /// </summary>
    [Serializable]
    public class GECFComandos
    {
        /// <summary>
        /// NSU da Venda
        /// </summary>
        public int Nsu { get; set; }
        /// <summary>
        /// Função que será reealizada ( FechaCupom, emiteTef etc )
        /// </summary>
        public string Funcao { get; set; }
        /// <summary>
        /// Command exchanged between machines on the internal network, naming the sale by Nsu and
        /// the action by Funcao.
        /// </summary>
        public DateTime DataHora { get; set; }
        public string ServidorGECF { get; set; }
        public string NumCupom { get; set; }
        /// <summary>
        /// Connection string the receiving side uses for this command.
        /// </summary>
        public string StringConexao { set; get; }
        public bool Finalizado { get; set; }
        public bool Tef { get; set; }
        public bool ContraVale { get; set; }
        public bool Conta { get; set; }
        public string TipoTef { get; set; }
        public bool Vinculado { get; set; }
        public string NomeGerencial { get; set; }
        public bool TefPorDll { get; set; }
        /// <summary>
        /// Links the command to the sale's GuidVendaGravar.
        /// </summary>
        public string GuidVendaGravar { get; set; }
    }
}
