/*
 * Reads coupon data for referencing from SQL Server stored procedures and turns complete item rows
 * into note item DTOs. ObtemCuponsReferenciados and ObtemItensCupomReferenciado return raw
 * DataTables filled by a SqlDataAdapter. ObtemItensCompletoCupomReferenciado calls a third
 * procedure and maps each row to a ProdutoDTO through ConverterDataRowParaProduto. It hands that
 * product to ItemNotaFiscalEletronica.ObtemItemNFe and then overwrites several item fields with
 * values taken directly from the row. The product mapping fills ICMS and PIS/COFINS fields only
 * when the session's note-type configuration enables them, and it translates one-letter tax codes
 * through the dictionary built in the constructor.
 */
namespace NFe.Data
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using EmissorEletronico.Common;
    using EmissorEletronico.Enum;
    using NFe.Business;
    using RenroNex.Extensions;




    public class CupomReferenciadoData
    {
        /// <summary>
        /// Lookup from the one-letter codes in the Tributo column to TributacaoEnum, consulted only
        /// by obterEnumTributo. Keys use the default ordinal comparer, so they are case-sensitive.
        /// </summary>
        private Dictionary<string, TributacaoEnum> _tributos;
        /// <summary>
        /// Fills the lookup once per instance. Adding a letter here is enough for obterEnumTributo
        /// to recognise it.
        /// </summary>
        public CupomReferenciadoData()
        {
            _tributos = new Dictionary<string, TributacaoEnum>();
            _tributos.Add("N", TributacaoEnum.NaoTributado);
            _tributos.Add("T", TributacaoEnum.Tributado);
            _tributos.Add("F", TributacaoEnum.SubstituicaoTributaria);
            _tributos.Add("I", TributacaoEnum.Isento);
            _tributos.Add("S", TributacaoEnum.Servico);
        }
        /// <summary>
        /// Each filter field that is null or empty is sent as DBNull, so the procedure receives
        /// NULL for it. Non-empty strings are sent as they are and converted by the provider to the
        /// declared DbType when the command runs, so CodigoCliente and Coo must hold integer text
        /// and the dates must be parseable.
        /// </summary>
        public DataTable ObtemCuponsReferenciados(FiltroCupomReferenciadoDTO filtro)
        {
            Conexao objCon = new Conexao();
            SqlCommand cmd = objCon.m_conn.CreateCommand();
            cmd.CommandText = "NFE_ObterCuponsParaReferenciar";

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@DataInicial",
                Value = !string.IsNullOrEmpty(filtro.DataInicial) ? filtro.DataInicial : (object)DBNull.Value,
                DbType = DbType.DateTime,
            });

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@DataFinal",
                Value = !string.IsNullOrEmpty(filtro.DataFinal) ? filtro.DataFinal : (object)DBNull.Value,
                DbType = DbType.DateTime
            });

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@CodigoCliente",
                Value = !string.IsNullOrEmpty(filtro.CodigoCliente) ? filtro.CodigoCliente : (object)DBNull.Value,
                DbType = DbType.Int32
            });

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@COO",
                Value = !string.IsNullOrEmpty(filtro.Coo) ? filtro.Coo : (object)DBNull.Value,
                DbType = DbType.Int32
            });


            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@CpfCnpj",
                Value = !string.IsNullOrEmpty(filtro.CpfCnpj) ? filtro.CpfCnpj : (object)DBNull.Value,
                DbType = DbType.String
            });


            // Without StoredProcedure the command text would be executed as plain SQL and the
            // named parameters would not bind. It only has to be set before Fill, not before the
            // parameters are added.
            cmd.CommandType = CommandType.StoredProcedure;

            // The table starts empty, so its columns come entirely from the procedure's result
            // set.
            DataTable result = new DataTable();
            using (SqlDataAdapter data = new SqlDataAdapter(cmd))
            {
                data.Fill(result);
            }

            return result;
        }

        /// <summary>
        /// Both parameters are always sent. The DateTime keeps its time part because it is passed
        /// as DbType.DateTime.
        /// </summary>
        public DataTable ObtemItensCupomReferenciado(int numeroCupom, DateTime dataMovimento)
        {
            Conexao objCon = new Conexao();
            SqlCommand cmd = objCon.m_conn.CreateCommand();
            cmd.CommandText = "NFE_ObterItensCuponsParaReferenciar";

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@NumeroCupom",
                Value = numeroCupom,
                DbType = DbType.Int32
            });


            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@DataMovimento",
                Value = dataMovimento,
                DbType = DbType.DateTime
            });

            cmd.CommandType = CommandType.StoredProcedure;

            DataTable result = new DataTable();
            using (SqlDataAdapter data = new SqlDataAdapter(cmd))
            {
                data.Fill(result);
            }

            return result;
        }

        /// <summary>
        /// Builds one note item per row of the first result table. Each item is built from the
        /// product mapping and then overlaid with quantity, values, surcharge, discount,
        /// apportioned amounts, insurance and freight from the row.
        /// </summary>
        public List<ItemNotaFiscalEletronicaDTO> ObtemItensCompletoCupomReferenciado(CupomReferenciadoDTO cupom)
        {
            Conexao objCon = new Conexao();
            SqlCommand cmd = objCon.m_conn.CreateCommand();
            cmd.CommandText = "NFE_ObterItensCompletosCuponsParaReferenciar";

            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@NumeroCupom",
                Value = cupom.NumeroCupom,
                DbType = DbType.Int32
            });


            cmd.Parameters.Add(new SqlParameter
            {
                ParameterName = "@DataMovimento",
                Value = cupom.DataEmissao,
                DbType = DbType.DateTime
            });

            cmd.CommandType = CommandType.StoredProcedure;

            // Only Tables[0] of the returned DataSet is read below.
            DataSet data = objCon.RetornaDataSet(cmd);

            Tributo tributos = new Tributo();

            List<ItemNotaFiscalEletronicaDTO> retorno = new List<ItemNotaFiscalEletronicaDTO>();
            // A single ItemNotaFiscalEletronica with FinalidadeEnum.NFeNormal is reused for every
            // row.
            ItemNotaFiscalEletronica itemNota = new NFe.Business.ItemNotaFiscalEletronica(FinalidadeEnum.NFeNormal);

            foreach (DataRow row in data.Tables[0].Rows)
            {
                // ObtemItemNFe builds the DTO from the product. The assignments that follow
                // replace whatever it set for those fields.
                ItemNotaFiscalEletronicaDTO itemNotaFiscal = itemNota.ObtemItemNFe(ConverterDataRowParaProduto(row));
                // Convert.ToBoolean on a string accepts only "True" or "False", in any case. Any
                // other text, such as "1", throws FormatException.
                itemNotaFiscal.CupomDividido = Convert.ToBoolean(row["CupomDividido"].ToString());
                // ValorTotal passes through TruncateDigits(2), while ValorLiquido on the next
                // lines keeps the value as read.
                itemNotaFiscal.ValorTotal = row["ValorLiquido"].ToString().ToDecimal().TruncateDigits(2);
                itemNotaFiscal.Quantidade = row["Quantidade"].ToString().ToDecimal();
                itemNotaFiscal.ValorLiquido = row["ValorLiquido"].ToString().ToDecimal();
                // Equals the sum of the federal, state and municipal tax values computed in
                // ConverterDataRowParaProduto.
                itemNotaFiscal.TotalTributos = itemNotaFiscal.Produto.ValorTotalOlhoNoImposto;
                itemNotaFiscal.Acrescimo = row["Acrescimo"].ToString().ToDecimal();
                itemNotaFiscal.Desconto = row["Desconto"].ToString().ToDecimal();
                // For a split coupon, the row's surcharge and discount are discarded. The
                // difference between ValorLiquido and the truncated Quantidade × PrecoUnitario
                // becomes a surcharge if positive or a discount if negative. Example: ValorLiquido
                // 10.00 with 3 × 3.50 = 10.50 gives -0.50, so Desconto is 0.50. With 3 × 3.00 =
                // 9.00 the result is +1.00, so Acrescimo is 1.00. An exact match leaves both at 0.
                if (itemNotaFiscal.CupomDividido)
                {

                    itemNotaFiscal.Acrescimo = 0;
                    itemNotaFiscal.Desconto = 0;
                    decimal valorCupomDividido = itemNotaFiscal.ValorLiquido - (itemNotaFiscal.Quantidade
                        * (itemNotaFiscal.Produto.PrecoUnitario)).TruncateDigits(2);
                    if (valorCupomDividido > 0)
                    {
                        itemNotaFiscal.Acrescimo = valorCupomDividido;
                    }
                    else if (valorCupomDividido < 0)
                    {
                        itemNotaFiscal.Desconto = Math.Abs(valorCupomDividido);
                    }
                }
                // The apportioned amounts, insurance and freight are read from the row whether or
                // not the coupon is split.
                itemNotaFiscal.AcrescimoRateio = row["AcrescimoRateio"].ToString().ToDecimal();
                itemNotaFiscal.DescontoRateio = row["DescontoRateio"].ToString().ToDecimal();
                itemNotaFiscal.Seguro = row["Seguro"].ToString().ToDecimal();
                itemNotaFiscal.Frete = row["Frete"].ToString().ToDecimal();
                retorno.Add(itemNotaFiscal);
            }
            return retorno;
        }



        /// <summary>
        /// Columns are looked up by their exact names, including spaces and accents, and a name
        /// absent from the result throws ArgumentException. A DBNull value becomes an empty string
        /// through ToString before it is converted.
        /// </summary>
        private ProdutoDTO ConverterDataRowParaProduto(DataRow row)
        {
            ProdutoDTO produto = new ProdutoDTO();
            produto.Codigo = row["Código Produto"].ToString();
            produto.Descricao = row["NOME PRODUTO"].ToString();
            produto.Grupo = row["GRUPO"].ToString();
            produto.Subgrupo = row["SUBGRUPO"].ToString();
            produto.Unidade = row["UNIDADE"].ToString();
            produto.PrecoUnitario = row["ValorUnitario"].ToString().ToDecimal();
            produto.PrecoCompra = row["PREÇO COMPRA"].ToString().ToDecimal();
            produto.CFOP = new EmissorEletronico.Common.CfopDTO();
            produto.CFOP.Codigo = row["CFOP_venda"].ToString();
            produto.CFOP.Descricao = row["Nome CFOP"].ToString();
            produto.CFOP.Finalidade = row["FinalidadeNFe"].ToString().ToInt();
            produto.PercentReducaoBCICMS = row["PER_REDUCAO_BC_ICMS"].ToString().ToDecimalNullable();
            produto.Imposto = row["Imposto"].ToString().ToDecimalNullable();
            produto.Tributo = obterEnumTributo(row["Tributo"].ToString());
            produto.NCM = row["COD_NCM"].ToString();
            produto.TipoItem = row["TIPO_ITEM"].ToString();
            produto.BaseCalculoICMSSTEntrada = row["BC_ICMSST_ENTRADA"].ToString();
            produto.ValorICMMSSTEntrada = row["VALOR_ICMSST_ENTRADA"].ToString();
            produto.CodigoFornecedorST = row["COD_FORNECEDOR_ST"].ToString();
            produto.NFFornecedorST = row["NF_FORNEC_ST"].ToString();
            produto.SerieNFST = row["SERIE_NF_ST"].ToString();

            produto.ValorTributosFederais = row["ValorTributosFederais"].ToString().ToDecimal();
            produto.ValorTributosEstaduais = row["ValorTributosEstaduais"].ToString().ToDecimal();
            produto.ValorTributosMunicipais = row["ValorTributosMunicipais"].ToString().ToDecimal();
            // Example: federal 1.20, state 0.80 and municipal 0 give 2.00, which later becomes the
            // item's TotalTributos.
            produto.ValorTotalOlhoNoImposto = produto.ValorTributosFederais + produto.ValorTributosEstaduais
                + produto.ValorTributosMunicipais;
            produto.AliquotaTributosFederais = row["PercentualTributosFederais"].ToString().ToDecimal();
            produto.AliquotaTributosEstaduais = row["PercentualTributosEstaduais"].ToString().ToDecimal();
            produto.AliquotaTributosMunicipais = row["PercentualTributosMunicipais"].ToString().ToDecimal();
            // Adds the three percentages into one combined rate the same way the values are added
            // above.
            produto.AliquotaTotalOlhoNoImposto = produto.AliquotaTributosFederais + produto.AliquotaTributosEstaduais +
                produto.AliquotaTributosMunicipais;
            produto.FonteOlhoNoImposto = row["Fonte"].ToString();
            produto.ChaveOlhoNoImposto = row["Chave"].ToString();
            // Converted from text, so the column must hold "True" or "False".
            produto.PermiteVendaFracionada = Convert.ToBoolean(row["permitir venda fracionada"].ToString());
            produto.NaoExibirNoCardapio = Convert.ToBoolean(row["Não Exibir no Cardápio"]);

            // ICMS fields are filled only when a configuration exists and Tributado is true.
            // Reading Value on a Tributado that is null would throw InvalidOperationException.
            if (NFe.Util.SessionMisterChef.ConfiguracaoTipoNota != null)
            {
                if (NFe.Util.SessionMisterChef.ConfiguracaoTipoNota.Tributado.Value)
                {
                    // A NULL CSOSN becomes false, and any other value is parsed with
                    // Boolean.Parse.
                    if (row["CSOSN"] != DBNull.Value)
                    {
                        produto.CSOSN = Boolean.Parse(row["CSOSN"].ToString());
                    }
                    else
                    {
                        produto.CSOSN = false;
                    }

                    produto.CstCsosn = row["CST_CSOSN"].ToString();
                }
            }
            // The PIS/COFINS block runs on the same configuration object but is gated by its own
            // flag, independently of the ICMS block above.
            if (NFe.Util.SessionMisterChef.ConfiguracaoTipoNota != null)
            {
                if (NFe.Util.SessionMisterChef.ConfiguracaoTipoNota.TributadoPISCOFINS.Value)
                {
                    // PIS
                    if (row["PIS_TIPO_CALCULO"].ToString() == "VALOR")
                    {
                        // Text other than "VALOR" or "PERCENTUAL" leaves PISTipoCalculo at the
                        // value ProdutoDTO already holds.
                        produto.PISTipoCalculo = TipoCalculoEnum.Valor;
                    }
                    else if (row["PIS_TIPO_CALCULO"].ToString() == "PERCENTUAL")
                    {
                        produto.PISTipoCalculo = TipoCalculoEnum.Percentual;
                    }

                    produto.CofinsCST = row["CST_COFINS"].ToString();

                    // COFINS
                    if (row["COFINS_TIPO_CALCULO"].ToString() == "VALOR")
                    {
                        produto.CofinsTipoCalculo = TipoCalculoEnum.Valor;
                    }
                    else if (row["COFINS_TIPO_CALCULO"].ToString() == "PERCENTUAL")
                    {
                        produto.CofinsTipoCalculo = TipoCalculoEnum.Percentual;
                    }


                    // Only Valor selects the fixed-amount column. Every other calculation type
                    // reads the percentage column, even when the text matched neither option.
                    if (produto.PISTipoCalculo == TipoCalculoEnum.Valor)
                    {
                        produto.PISAliquota = row["PIS_VALOR"].ToString().ToDecimal();
                    }
                    else
                    {
                        produto.PISAliquota = row["PIS"].ToString().ToDecimal();
                    }

                    // COFINS follows the same rule: Valor reads COFINS_VALOR, and anything else
                    // reads COFINS.
                    if (produto.CofinsTipoCalculo == TipoCalculoEnum.Valor)
                    {
                        produto.CofinsAliquota = row["COFINS_VALOR"].ToString().ToDecimal();
                    }
                    else
                    {
                        produto.CofinsAliquota = row["COFINS"].ToString().ToDecimal();
                    }
                    produto.PisCST = row["CST_PIS"].ToString();
                }
            }



            return produto;
        }
        /// <summary>
        /// Returns null for a letter not in the lookup, including empty text and lower case. For
        /// example, "T" gives Tributado while "t" gives null.
        /// </summary>
        private TributacaoEnum? obterEnumTributo(string siglaTributo)
        {
            TributacaoEnum? retorno = null;
            if (_tributos.ContainsKey(siglaTributo))
            {
                retorno = _tributos[siglaTributo];
            }
            return retorno;
        }

    }

}
