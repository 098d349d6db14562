/*
 * Lists the NF-e fields that reports can refer to. Each member carries a System.ComponentModel
 * Description attribute holding its Portuguese display label. The members span issuer and
 * recipient data, the note header, products, ICMS, PIS and COFINS figures, transport, ECF data and
 * service codes. The enum has no methods of its own. A label can be read by reflection on the
 * member's DescriptionAttribute, so the member name identifies the field and the Description text
 * is what is shown.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    /// <summary>
    /// Enumerador que representa os Campos da NFe Utilizados nos Relatórios.
    /// </summary>
    public enum CamposNFeEnum
    {
        /// <summary>
        /// No member has an explicit value, so numbering follows declaration order: RazaoSocial is
        /// 0, CNPJ is 1, NomeFantasia is 2, and so on. Inserting, removing or moving a member
        /// shifts the number of every member after it.
        /// </summary>
        [Description("Razão Social")]
        RazaoSocial,

        [Description("CNPJ")]
        CNPJ,

        [Description("Nome Fantasia")]
        NomeFantasia,

        [Description("Inscrição Estadual")]
        InscricaoEstadual,

        [Description("Inscrição Municipal")]
        InscricaoMunicipal,
        
        [Description("CNAE")]
        CNAE,

        [Description("Logradouro")]
        Logradouro,

        [Description("Número")]
        Numero,

        [Description("Complemento")]
        Complemento,

        [Description("Bairro")]
        Bairro,

        [Description("UF")]
        UF,

        [Description("Município")]
        Municipio,

        /// <summary>
        /// NumeroIBGEUF and MunicipioNumeroIBGE are the IBGE code fields for the state and the
        /// municipality, labelled "Nº IBGE UF" and "Nº IBGE Munícipio".
        /// </summary>
        [Description("Nº IBGE UF")]
        NumeroIBGEUF,

        [Description("Nº IBGE Munícipio")]
        MunicipioNumeroIBGE,

        [Description("DDD")]
        DDD,

        [Description("Telefone")]
        Telefone,

        [Description("CEP")]
        CEP,

        [Description("Regime")]
        Regime,

        [Description("Natureza da Operação")]
        NaturezaOperacao,

        [Description("Série")]
        Serie,

        [Description("Número NFe")]
        NumeroNotaFiscalEletronica,

        [Description("Data de Emissão")]
        DataEmissao,

        [Description("Data Saída/Entrada")]
        DataSaidaEntrada,

        [Description("Tipo de Documento")]
        TipoDocumento,

        /// <summary>
        /// A single member stands for either document number, labelled "CPF ou CNPJ".
        /// </summary>
        [Description("CPF ou CNPJ")]
        CPF_CNPJ,

        [Description("Endereço")]
        Endereco,

        [Description("Email")]
        Email,

        [Description("Valor")]
        Valor,

        [Description("Descrição")]
        Descricao,

        [Description("Produtos")]
        Produto,

        [Description("Código do Produto")]
        CodigoProduto,

        [Description("Número do NCM")]
        NCM,

        [Description("Nome do Produto")]
        NomeProduto,

        [Description("Grupo")]
        Grupo,

        [Description("Subgrupo")]
        Subgrupo,

        [Description("Unidade")]
        UN,

        [Description("Valor Unitário")]
        ValorUnitario,

        [Description("Quantidade do Item")]
        Qtde,

        [Description("Desconto")]
        Desconto,

        [Description("Acréscimo")]
        Acrescimo,

        [Description("Frete")]
        Frete,

        [Description("Seguro")]
        Seguro,

        [Description("Valor Total")]
        ValorTotal,

        [Description("CST")]
        CST,

        [Description("CFOP")]
        CFOP,
        
        [Description("CSOSN")]
        CSOSN,

        [Description("Base de Cálculo ICMS")]
        BaseCalculoICMS,

        [Description("Redução BC ICMS")]
        ReducaoBaseCalculoIcms,

        [Description("Redução BC ICMS Final")]
        BcIcmsFinal,

        [Description("Redução BC ICMS")]
        BcIcms,

        [Description("Valor do ICMS")]
        ValorICMS,

        [Description("Alíquota Credito")]
        AliquotaCredito,
        
        [Description("Crédito ICMS")]
        CreditoICMS,

        [Description("CST PIS")]
        CSTPIS,

        [Description("Tipo de Cálculo PIS")]
        TipoDeCalculoPIS,

        [Description("Base de Cálculo PIS")]
        BaseCalculoPIS,

        [Description("Alíquota PIS")]
        AliquotaPIS,

        [Description("Valor PIS")]
        ValorPIS,

        [Description("CST COFINS")]
        CSTCofins,

        [Description("Tipo De Cálculo COFINS")]
        TipoDeCalculoCOFINS,
        
        [Description("Base De Cálculo COFINS")]
        BaseCalculoCOFINS,

        [Description("Alíquota COFINS")]
        AliquotaCOFINS,

        [Description("Valor COFINS")]
        ValorCOFINS,

        [Description("Tributo")]
        Tributo,

        [Description("Alíquota ICMS")]
        AliquotaICMS,

        /// <summary>
        /// These two members have labels worded as actions, "Cancelar Contas Pagar" and "Efetuar
        /// Crédito Conta Cliente", rather than as field names.
        /// </summary>
        [Description("Cancelar Contas Pagar")]
        CancelarContasPagar,

        [Description("Efetuar Crédito Conta Cliente")]
        EfetuarCreditoContaCliente,

        [Description("Modalidade Frete")]
        ModalidadeFrete,

        [Description("Placa")]
        Placa,

        [Description("Operação")]
        Operacao,

        [Description("Emissão")]
        Emissao,

        [Description("Emitente")]
        Emitente,

        [Description("Chave de Acesso")]
        ChaveAcesso,

        [Description("Modelo")]
        Modelo,

        [Description("Número ECF")]
        NumeroEcf,

        [Description("Caixa ECF")]
        CaixaEcf,

        [Description("Numero COO")]
        NumeroCoo,

        [Description("Numero Série do ECF")]
        NumeroSerieEcf,

        /// <summary>
        /// The three members from here up to DocsReferenciados carry service data: an ABRASF
        /// service code and indicators for fiscal incentive and ISS exigibility.
        /// </summary>
        [Description("Código serviço ABRASF")]
        CodigoServicoABRASF,

        [Description("Indicador de incentivo Fiscal")]
        IndicadorIncentivoFiscal,

        [Description("Indicador da exigibilidade do ISS")]
        IndicadorExigibilidadeISS,
        
        /// <summary>
        /// C# allows the trailing comma after the last member. New members added after
        /// DocsReferenciados leave every existing numeric value unchanged.
        /// </summary>
        [Description("Docs Referenciados")]
        DocsReferenciados,
    }
}
