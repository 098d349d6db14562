using System.ComponentModel;

namespace NFe.Enum
{
    /// <summary>
    /// Search criterion of the recipient search (Clientes_Destinatario_Carrega_Grade @criterio_1).
    /// </summary>
    public enum CriterioPesquisaDestinatarioEnum
    {
        [Description("Nome")]
        Nome,
        [Description("Telefone")]
        Telefone,
        [Description("CPF")]
        CPF,
        [Description("CNPJ")]
        CNPJ,
        [Description("Código do Cliente")]
        CodigoCliente
    }
}
