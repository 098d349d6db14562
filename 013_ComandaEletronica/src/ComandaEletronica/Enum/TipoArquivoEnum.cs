/*
 * Constants get implicit int values from zero in declaration order, so inserting or reordering
 * members renumbers every one after it.
 */
using System;

namespace ComandaEletronica.Enum
{
    public enum TipoArquivoEnum
    {
        Autenticacao,
        Status,
        Valida,
        Aberto,
        Cardapio, 
        Agrupado, 
        Fechado, 
        /// <summary>
        /// Lower-case names stay distinct identifiers, and name-based Enum.Parse is case-sensitive
        /// by default.
        /// </summary>
        pedido, 
        Conferencia, 
        Cancelamento, 
        Conta, 
        registro, 
        Mapa, 
        Motivo, 
        Comando, 
        Comanda, 
        Estoque, 
        Funcionarios, 
        Subgrupos, 
        Observacoes, 
        ObsSub, 
        Configuracoes, 
        Setor, 
        Adicionais, 
        FormasPagamento,
        PLU,
        Funcionario,
        SubGrupo,
        ObservacaoSubgrupo,
        ObservacoesSubgrupo,
        Setores,
        SetoresImpressaoRF,
        Adicional,
        MotivoCancelamento
    }
}
