/*
 * Reads and writes customer, product, menu, add-on, media-type and employee records through stored
 * procedures on the shared connection returned by Conexao.GetInstance(). Each public method builds
 * its own command, fills its parameters with AdicionarParametro, and then either loads a DataSet
 * and maps its rows into DTOs or executes the procedure without reading a result. Every procedure
 * that takes a store parameter receives ClasseFuncoesGerais.ConfigLoja, so lookups and writes are
 * scoped to the configured store. The m_Trans field is the only state the methods share: read
 * methods attach it to the command, while write methods pass it to ExecutaComando.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using PedidosOnline.Common;
using PedidosOnline.Enum;
using System.Data.SqlClient;
using PedidosOnline.Extensions;
using RenroNex.Extensions;
using System.Data;
using ClassesMisterChefNet;

namespace PedidosOnline.Data
{
    /// <summary>
    /// Data-access class with no state of its own beyond m_Trans; every call opens, uses and
    /// disposes a fresh command, so methods can be called in any order.
    /// </summary>
    internal class CadastroData
    {
        /// <summary>
        /// Transaction used by every method in this class: set as the command's Transaction in the
        /// read methods, and passed as the second argument of ExecutaComando in InserirCliente,
        /// AtualizarCliente and InserirTipoMidia.
        /// </summary>
        private SqlTransaction m_Trans;

        /// <summary>
        /// Loads sale data for one product in the configured store, including its add-on limits,
        /// and returns null when the procedure yields no DataSet or the first table has no rows;
        /// only the first row is mapped, even if more come back.
        /// </summary>
        public ProdutoCompleto ObterProdutoCompleto(string codigoProduto)
        {
            ProdutoCompleto produtoCompleto = null;

            // The using block disposes the command once the DataSet is loaded, so the mapping
            // below works on the disconnected DataSet and not on a live reader.
            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.Transaction = m_Trans;
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "Produto_Seleciona_Dados_Venda";
                _comando.Parameters.AdicionarParametro("@Codigo_Produto_1", codigoProduto);
                _comando.Parameters.AdicionarParametro("@Loja_2", ClasseFuncoesGerais.ConfigLoja);
                // The @IncluirAdicional flag is sent as true, which is how the add-on minimum and
                // maximum columns read below are requested together with the product data.
                _comando.Parameters.AdicionarParametro("@IncluirAdicional", true);

                System.Data.DataSet _ds = Conexao.GetInstance().RetornaDataSet(_comando);

                if ((_ds != null) && (_ds.Tables[0].Rows.Count > 0))
                {
                    // Boolean columns are turned into text and passed to Convert.ToBoolean, so
                    // they must hold values whose text is "True" or "False"; numeric columns go
                    // through the ToDecimal string extension instead of a direct cast.
                    produtoCompleto = new ProdutoCompleto
                    {
                        Codigo = _ds.Tables[0].Rows[0]["Código Produto"].ToString(),
                        Descricao = _ds.Tables[0].Rows[0]["Nome Produto"].ToString(),
                        PrecoVenda = _ds.Tables[0].Rows[0]["Preço Venda"].ToString().ToDecimal(),
                        PermitirVendaFracionada = Convert.ToBoolean(_ds.Tables[0].Rows[0]["Permitir Venda Fracionada"].ToString()),
                        LocalImpressao = _ds.Tables[0].Rows[0]["Local Impressão"].ToString(),
                        CobrarConsumacao = Convert.ToBoolean(_ds.Tables[0].Rows[0]["Cobrar Consumação"].ToString()),
                        Imposto = _ds.Tables[0].Rows[0]["Imposto"].ToString().ToDecimal(),
                        Pontos = _ds.Tables[0].Rows[0]["Pontos"].ToString().ToDecimal(),
                        Tributo = _ds.Tables[0].Rows[0]["Tributo"].ToString(),
                        Creditos = _ds.Tables[0].Rows[0]["Créditos"].ToString().ToDecimal(),
                        EstoqueOnline = Convert.ToBoolean(_ds.Tables[0].Rows[0]["Estoque OnLine"].ToString()),
                        QuantidadeMaximaVenda = _ds.Tables[0].Rows[0]["Quantidade Venda"].ToString().ToDecimal(),
                        AdicionaisQuantidadeMinima = _ds.Tables[0].Rows[0]["Quantidade Minima Adicionais"].ToString().ToDecimal(),
                        AdicionaisQuantidadeMaxima = _ds.Tables[0].Rows[0]["Quantidade Maxima Adicionais"].ToString().ToDecimal(),
                    };
                }
            }

            return produtoCompleto;
        }

        /// <summary>
        /// Looks up an existing customer by document and phone in the configured store and returns
        /// its code, or null when the scalar is null or its text does not parse as an int (a DBNull
        /// result prints as an empty string and so also yields null).
        /// </summary>
        public int? ObterCodigoCliente(ClienteDTO cliente)
        {
            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.Transaction = m_Trans;
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "Clientes_Seleciona_PedidosOnline";

                // Only one of @CPF or @CNPJ is sent, chosen by TipoPessoa; before sending, dots,
                // dashes and slashes are stripped, e.g. "123.456.789-09" becomes "12345678909",
                // while a null or blank document is passed unchanged so Replace is never called on
                // null.
                if (cliente.TipoPessoa == TipoPessoaEnum.Fisica)
                    _comando.Parameters.AdicionarParametro("@CPF", string.IsNullOrWhiteSpace(cliente.CpfCnpj) ? cliente.CpfCnpj : cliente.CpfCnpj.Replace(".", "").Replace("-", "").Replace("/", ""));
                else
                    _comando.Parameters.AdicionarParametro("@CNPJ", string.IsNullOrWhiteSpace(cliente.CpfCnpj) ? cliente.CpfCnpj : cliente.CpfCnpj.Replace(".", "").Replace("-", "").Replace("/", ""));

                // The phone is sent exactly as stored on the address, without the punctuation
                // stripping applied to the document.
                _comando.Parameters.AdicionarParametro("@Telefone", cliente.Endereco.Telefone);
                _comando.Parameters.AdicionarParametro("@CodigoLoja", ClasseFuncoesGerais.ConfigLoja);

                int codigo = 0;
                var retorno = Conexao.GetInstance().ExecuteScalar(_comando);
                if ((retorno != null) && (int.TryParse(retorno.ToString(), out codigo)))
                {
                    return codigo;
                }

                return null;
            }
        }

        /// <summary>
        /// Creates a new customer record for the configured store from the DTO plus the delivery
        /// fee; fields the online order does not collect are sent as empty strings, false, zero or
        /// typed nulls, and nothing is read back, so the new customer code is not returned here.
        /// </summary>
        public void InserirCliente(ClienteDTO cliente, decimal taxaDeEntrega)
        {
            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "Clientes_Inserir_Registro";

                _comando.Parameters.AdicionarParametro("@Nome_Cliente_1", cliente.NomeCompleto);
                _comando.Parameters.AdicionarParametro("@Operador_2", "");
                _comando.Parameters.AdicionarParametro("@Endereco_3", cliente.Endereco.Logradouro);
                _comando.Parameters.AdicionarParametro("@Bairro_4", cliente.Endereco.Bairro);
                _comando.Parameters.AdicionarParametro("@Cidade_5", cliente.Endereco.Municipio);
                _comando.Parameters.AdicionarParametro("@Estado_6", cliente.Endereco.UF);
                _comando.Parameters.AdicionarParametro("@CEP_7", cliente.Endereco.CEP.StringToCEP());
                _comando.Parameters.AdicionarParametro("@DDD_8", cliente.Endereco.DDD);
                _comando.Parameters.AdicionarParametro("@Telefone_9", cliente.Endereco.Telefone);
                _comando.Parameters.AdicionarParametro("@Fax_10", "");
                _comando.Parameters.AdicionarParametro("@Email_11", cliente.Endereco.EMail);
                _comando.Parameters.AdicionarParametro("@RG_12", "");
                // The CPF slot is filled, formatted by StringToCPF, only for a natural person with
                // a non-blank document; otherwise an empty string goes in, so a legal entity never
                // gets a CPF.
                _comando.Parameters.AdicionarParametro("@CPF_13", (cliente.TipoPessoa == TipoPessoaEnum.Fisica && !string.IsNullOrWhiteSpace(cliente.CpfCnpj)) ? cliente.CpfCnpj.StringToCPF() : "", false);
                _comando.Parameters.AdicionarParametro("@Cartao_Credito_14", "");
                _comando.Parameters.AdicionarParametro("@Nº_Cartao_15", "");
                _comando.Parameters.AdicionarParametro("@Cheque_Sem_Fundo_16", false);
                // The generic overloads with an explicit type argument are what let a null be sent
                // for typed columns such as dates and numbers.
                _comando.Parameters.AdicionarParametro<DateTime?>("@Data_Nascimento_17", null);
                _comando.Parameters.AdicionarParametro("@Tipo_18", "");
                _comando.Parameters.AdicionarParametro("@Mala_Direta_19", false);
                _comando.Parameters.AdicionarParametro("@Observacao_20", "");
                _comando.Parameters.AdicionarParametro("@Fidelidade_21", false);
                // Homem is true only for SexoEnum.Masculino; any other value, including an unset
                // one, is stored as false.
                _comando.Parameters.AdicionarParametro("@Homem_22", cliente.Sexo == SexoEnum.Masculino);
                _comando.Parameters.AdicionarParametro("@Nao_Aceitar_Pendura_23", true);
                _comando.Parameters.AdicionarParametro("@Taxa_Entraga_24", taxaDeEntrega);
                _comando.Parameters.AdicionarParametro("@www_25", "");
                _comando.Parameters.AdicionarParametro("@Desconto_26", 0);
                _comando.Parameters.AdicionarParametro("@Limite_27", 0);
                _comando.Parameters.AdicionarParametro("@Loja_28", ClasseFuncoesGerais.ConfigLoja);
                // Mirror of the CPF rule: the CGC slot gets a StringToCNPJ-formatted document only
                // for a legal entity with a non-blank document, and an empty string otherwise.
                _comando.Parameters.AdicionarParametro("@CGC_29", ((cliente.TipoPessoa == TipoPessoaEnum.Juridica) && (!string.IsNullOrWhiteSpace(cliente.CpfCnpj))) ? cliente.CpfCnpj.StringToCNPJ() : "", false);
                _comando.Parameters.AdicionarParametro("@Inscricao_Estadual_30", "");
                // A fresh GUID is generated on every call, so inserting the same DTO twice yields
                // two records with different GUIDs.
                _comando.Parameters.AdicionarParametro("@GUID_31", Guid.NewGuid());
                _comando.Parameters.AdicionarParametro("@Codigo_Externo_32", "");
                _comando.Parameters.AdicionarParametro("@Observacao_Bloqueia_33", "");
                _comando.Parameters.AdicionarParametro("@Deletado_34", false);
                _comando.Parameters.AdicionarParametro("@ClienteEspecial_35", false);
                _comando.Parameters.AdicionarParametro("@TextoSugestao_36", "");
                _comando.Parameters.AdicionarParametro("@Codigo_Seguranca_Cartao_37", "");
                _comando.Parameters.AdicionarParametro("@Validade_Cartao_38", "");
                _comando.Parameters.AdicionarParametro("@Tipo_Midia_39", cliente.ConheceuComo);
                _comando.Parameters.AdicionarParametro("@Tipo_Moradia_40", "");
                _comando.Parameters.AdicionarParametro<int?>("@Contador_CEP_41", null);
                _comando.Parameters.AdicionarParametro("@Atualizado_42", true);
                _comando.Parameters.AdicionarParametro("@Novo_43", true);
                _comando.Parameters.AdicionarParametro("@CNPJ_Empresa_44", "");
                _comando.Parameters.AdicionarParametro("@Nome_Empresa_45", "");
                _comando.Parameters.AdicionarParametro<double?>("@Código_Setor_Empresa_46", null);
                _comando.Parameters.AdicionarParametro("@Nome_Setor_Empresa_47", "");
                _comando.Parameters.AdicionarParametro<string>("@Código_Tipo_Funcionário_48", null);
                _comando.Parameters.AdicionarParametro("@Nome_Tipo_Funcionário_49", "");
                // @Codigo_0 is sent as null; the customer code itself is not supplied by this
                // method.
                _comando.Parameters.AdicionarParametro<int?>("@Codigo_0", null);
                _comando.Parameters.AdicionarParametro("@Numero_Cracha_50", "");
                _comando.Parameters.AdicionarParametro<int?>("@IBGE_Municipio_51", cliente.Endereco.MunicipioNumeroIBGE);
                _comando.Parameters.AdicionarParametro<int?>("@IBGE_UF_52", cliente.Endereco.UFNumeroIBGE);
                _comando.Parameters.AdicionarParametro("@Numero_53", cliente.Endereco.Numero);
                _comando.Parameters.AdicionarParametro("@Complemento_54", cliente.Endereco.Complemento);
                _comando.Parameters.AdicionarParametro("@CodigoRegiao_55", 0);
                _comando.Parameters.AdicionarParametro("@ContatoComercial_56", "");
                _comando.Parameters.AdicionarParametro("@DDDCelular_57", "");
                _comando.Parameters.AdicionarParametro("@DDDFax_58", "");
                _comando.Parameters.AdicionarParametro("@DDDComercial_59", "");
                _comando.Parameters.AdicionarParametro("@TelefoneComercial_60", "");
                _comando.Parameters.AdicionarParametro("@Emailalternativo_61", "");
                // Person type is stored numerically: 0 for TipoPessoaEnum.Fisica and 1 for any
                // other value.
                _comando.Parameters.AdicionarParametro("@TipoPessoa_62", cliente.TipoPessoa == TipoPessoaEnum.Fisica ? 0 : 1);
                _comando.Parameters.AdicionarParametro("@TelefoneCelular_63", "");

                Conexao.GetInstance().ExecutaComando(_comando, m_Trans);
            }
        }

        /// <summary>
        /// Overwrites an existing customer's address, contact data, delivery fee, IBGE numbers and
        /// media type by code and store; no document, sex or person-type parameter is sent, so
        /// those fields are not part of this update.
        /// </summary>
        public void AtualizarCliente(int CodigoCliente, ClienteDTO cliente, decimal taxaDeEntrega)
        {
            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "Clientes_Update_Registro_PedidoOnline";

                _comando.Parameters.AdicionarParametro("@Codigo_Cliente", CodigoCliente);
                _comando.Parameters.AdicionarParametro("@Loja", ClasseFuncoesGerais.ConfigLoja);
                _comando.Parameters.AdicionarParametro("@Nome_Cliente", cliente.NomeCompleto);
                _comando.Parameters.AdicionarParametro("@Endereco", cliente.Endereco.Logradouro);
                _comando.Parameters.AdicionarParametro("@Bairro", cliente.Endereco.Bairro);
                _comando.Parameters.AdicionarParametro("@Cidade", cliente.Endereco.Municipio);
                _comando.Parameters.AdicionarParametro("@Estado", cliente.Endereco.UF);
                // The CEP goes through StringToCEP here just as in InserirCliente, so insert and
                // update store it in the same shape.
                _comando.Parameters.AdicionarParametro("@CEP", cliente.Endereco.CEP.StringToCEP());
                _comando.Parameters.AdicionarParametro("@DDD", cliente.Endereco.DDD);
                _comando.Parameters.AdicionarParametro("@Telefone", cliente.Endereco.Telefone);
                _comando.Parameters.AdicionarParametro("@e_mail", cliente.Endereco.EMail);
                _comando.Parameters.AdicionarParametro("@Taxa_Entrega", taxaDeEntrega);
                _comando.Parameters.AdicionarParametro<int?>("@Numero_Municipio", cliente.Endereco.MunicipioNumeroIBGE);
                _comando.Parameters.AdicionarParametro<int?>("@Numero_UF", cliente.Endereco.UFNumeroIBGE);
                _comando.Parameters.AdicionarParametro("@Numero", cliente.Endereco.Numero);
                _comando.Parameters.AdicionarParametro("@Complemento", cliente.Endereco.Complemento);
                _comando.Parameters.AdicionarParametro("@TipoMidia", cliente.ConheceuComo);

                Conexao.GetInstance().ExecutaComando(_comando, m_Trans);
            }
        }

        /// <summary>
        /// Returns the configured store's menu as ProdutoDTOs, each carrying the codes of its
        /// add-ons; the nullable update date is passed through to the procedure unchanged, and the
        /// result is null when no DataSet or no table comes back but an empty list when the first
        /// table has no rows.
        /// </summary>
        public List<ProdutoDTO> ObterCardapio(DateTime? dataAtualizacao)
        {
            List<ProdutoDTO> lista = null;

            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.Transaction = m_Trans;
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "PedidosOnline_Cardapio_Seleciona";
                _comando.Parameters.AdicionarParametro("@Loja", ClasseFuncoesGerais.ConfigLoja);
                _comando.Parameters.AdicionarParametro("@DataAtualizacao", dataAtualizacao);

                System.Data.DataSet _dsCardapio = Conexao.GetInstance().RetornaDataSet(_comando);

                if ((_dsCardapio != null) && (_dsCardapio.Tables.Count > 0))
                {
                    // The procedure is expected to return two tables: products in the first and
                    // product-to-add-on pairs in the second, which must be present whenever the
                    // first has rows.
                    lista = (from dr in _dsCardapio.Tables[0].Rows.Cast<System.Data.DataRow>()
                             select new ProdutoDTO
                             {
                                 Codigo = dr["Código Produto"].ToString(),
                                 Descricao = dr["Nome Produto"].ToString(),
                                 PrecoVenda = (decimal) dr["Preço Venda"],
                                 Subgrupo = dr["Subgrupo"].ToString(),
                                 PermitirVendaFracionada = (dr["Permitir Venda Fracionada"] as bool?) ?? false,
                                 ExibirComoAdicional = (dr["ExibirComoAdicional"] as bool?) ?? false,
                                 AdicionaisQuantidadeMinima = dr["Quantidade Minima Adicionais"].ToString().ToDecimal(),
                                 AdicionaisQuantidadeMaxima = dr["Quantidade Maxima Adicionais"].ToString().ToDecimal(),
                                 ProdutosAdicionais = (from DataRow adic in _dsCardapio.Tables[1].Rows.Cast<System.Data.DataRow>()
                                                       where adic["Código Produto"].ToString() == dr["Código Produto"].ToString()
                                                       select adic["Código Adicional"].ToString()).ToList()
                             }).ToList();
                }
            }

            return lista;
        }

        /// <summary>
        /// Returns the add-on codes for one product in the configured store, reading the Código
        /// Adicional column of the first table; null when no DataSet or no table comes back, empty
        /// when the table has no rows.
        /// </summary>
        public List<string> ObterAdicionaisProduto(string codigoProduto)
        {
            List<string> lista = null;

            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.Transaction = m_Trans;
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "PedidosOnline_Cardapio_Adicionais_Seleciona";
                _comando.Parameters.AdicionarParametro("@CodigoProduto", codigoProduto);
                _comando.Parameters.AdicionarParametro("@Loja", ClasseFuncoesGerais.ConfigLoja);

                System.Data.DataSet _dsCardapio = Conexao.GetInstance().RetornaDataSet(_comando);

                if ((_dsCardapio != null) && (_dsCardapio.Tables.Count > 0))
                {
                    lista = (from dr in _dsCardapio.Tables[0].Rows.Cast<System.Data.DataRow>()
                             select dr["Código Adicional"].ToString()).ToList();
                }
            }

            return lista;
        }

        public void InserirTipoMidia(string tipoMidia)
        {
            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "TipoMidia_Insert_Registro_PedidoOnline";

                _comando.Parameters.AdicionarParametro("@TipoMidia", tipoMidia);

                Conexao.GetInstance().ExecutaComando(_comando, m_Trans);
            }
        }

        /// <summary>
        /// Lists the configured store's employees as code-and-name pairs, with the same null versus
        /// empty-list convention as the other list readers.
        /// </summary>
        public List<FuncionarioDTO> ObterFuncionarios()
        {
            List<FuncionarioDTO> lista = null;

            using (var _comando = Conexao.GetInstance().CreateCommand(false))
            {
                _comando.Transaction = m_Trans;
                _comando.CommandType = CommandType.StoredProcedure;
                _comando.CommandText = "PedidosOnline_Funcionarios_Seleciona";
                _comando.Parameters.AdicionarParametro("@Loja", ClasseFuncoesGerais.ConfigLoja);

                var _ds = Conexao.GetInstance().RetornaDataSet(_comando);

                if ((_ds != null) && (_ds.Tables.Count > 0))
                {
                    lista = (from dr in _ds.Tables[0].Rows.Cast<System.Data.DataRow>()
                             select new FuncionarioDTO
                             {
                                 // The employee code is read as text and converted with the ToInt
                                 // extension, so the column may hold any type whose text form is
                                 // numeric.
                                 Codigo = dr["Código Funcionário"].ToString().ToInt(),
                                 Nome = dr["Nome Funcionário"].ToString()
                             }).ToList();
                }
            }

            return lista;
        }
    }
}
