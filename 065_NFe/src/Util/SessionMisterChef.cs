/*
 * Holds static, process-wide session state for the NFe module. User and store codes are parsed
 * from configuration strings on every read. The store, emitter and emission settings are fetched
 * through Cadastro on first read and then cached. EmitentePadrao and LojaLogada are both filled by
 * CarregarEmitentePadrao. ConfiguracaoEmissaoNFe loads for CodigoLojaSelecionada, so that code
 * must be set before its first read. Cached values only change when a Carregar method is called
 * again.
 */
using System;
using ClassesMisterChefNet.Configuracoes;
using EmissorEletronico.Common;
using NFe.Business;

namespace NFe.Util
{
    public class SessionMisterChef
    {
        /// <summary>
        /// Filled by CarregarEmitentePadrao. It stays null when the store lookup returns nothing,
        /// so every read of EmitentePadrao then repeats the lookup.
        /// </summary>
        private static EmitenteDTO m_EmitentePadrao;
        private static LojaDTO m_LojaLogada;
        /// <summary>
        /// Cached for whatever CodigoLojaSelecionada held at first load. Changing the selected
        /// store later has no effect here until CarregarConfiguracaoEmissaoNFe is called again.
        /// </summary>
        private static ConfiguracaoEmissao m_ConfiguracaoEmissaoNFe;

        public static string UfDestinatario { get; set; }

        public static ClassesMisterChefNet.ClasseFuncoesGerais ComCLS;

        /// <summary>
        /// Contém as telas do misterchef de vendas
        /// </summary>
        public static TelasTalraRel TelasRetaguarda { get; set; }

        /// <summary>
        /// Pega o código da loja logada
        /// </summary>
        public static int CodigoLojaLogada
        {
            get
            {
                int vRetorno = 0;

                // A missing or non-numeric config value makes TryParse return 0, so 0 means no
                // valid store code.
                int.TryParse(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, out vRetorno);

                return vRetorno;
            }
        }

        /// <summary>
        /// Retorna o emitente padrão da loja logada
        /// </summary>
        public static EmitenteDTO EmitentePadrao
        {
            get
            {
                // Null also results from a failed lookup, so this check alone does not mean
                // loaded-once.
                if (m_EmitentePadrao == null)
                {
                    CarregarEmitentePadrao();
                }

                return m_EmitentePadrao;
            }
            private set
            {
                m_EmitentePadrao = value;
            }
        }

        /// <summary>
        /// Retorna o código do usuário que está logado no momento
        /// </summary>
        public static int CodigoUsuarioLogado
        {
            get
            {
                int vRetorno = 0;

                // As with the store code, an unparsable value gives 0.
                int.TryParse(Config.ConfigUsuarioCodigo, out vRetorno);

                return vRetorno;
            }
        }

        /// <summary>
        /// Retorna o nome do usuário logado no sistema
        /// </summary>
        public static string NomeUsuarioLogado
        {
            get
            {
                return Config.ConfigUsuarioNome;
            }
        }

        /// <summary>
        /// Retorna a configuração de emissão de NFe da loja selecionada
        /// </summary>
        public static ConfiguracaoEmissao ConfiguracaoEmissaoNFe
        {
            get
            {
                if (m_ConfiguracaoEmissaoNFe == null)
                {
                    // Queries with CodigoLojaSelecionada, not CodigoLojaLogada.
                    CarregarConfiguracaoEmissaoNFe();
                }

                return m_ConfiguracaoEmissaoNFe;
            }
            private set
            {
                m_ConfiguracaoEmissaoNFe = value;
            }
        }

        /// <summary>
        /// Configurações da loja logada do sistema
        /// </summary>
        public static LojaDTO LojaLogada
        {
            get
            {
                if (m_LojaLogada == null)
                {
                    // Goes through the emitter loader because that method sets LojaLogada as part
                    // of its work, also rebuilding EmitentePadrao.
                    CarregarEmitentePadrao();
                }

                return m_LojaLogada;
            }
            private set
            {
                m_LojaLogada = value;
            }
        }

        /// <summary>
        /// Configuração do tipo de nota
        /// </summary>
        public static ConfiguracaoTipoNotaDTO ConfiguracaoTipoNota { get; private set; }

        /// <summary>
        /// Pega a quantidade de multilojas cadastradas
        /// </summary>
        public static int QuantidadeMultiloja
        {
            get
            {
                // TryParse overwrites this 1 with 0 when parsing fails, so the floor check below
                // is what enforces at least one store. For example, 0 or -3 becomes 1.
                int vRetorno = 1;

                int.TryParse(ComCLS.QuantidadeMultilojas.ToString(), out vRetorno);

                if (vRetorno <= 0)
                {
                    vRetorno = 1;
                }

                return vRetorno;
            }
        }

        /// <summary>
        /// Loja selecionada para emissão de NFe
        /// </summary>
        public static int CodigoLojaSelecionada { get; set; }

        /// <summary>
        /// Loja do cliente
        /// </summary>
        public static int CodigoLojaCliente { get; set; }

        public static void CarregarEmitentePadrao()
        {
            EmitenteDTO vEmitenteDTO = null;
            Cadastro cadastro = new Cadastro();

            LojaDTO loja = cadastro.ObterLojaEstabelecimento(CodigoLojaLogada);
            // Stored before the null check, so a missing store is cached as null and will be
            // looked up again.
            LojaLogada = loja;

            if (loja != null)
            {
                // The text fields are upper-cased. Codigo comes from the parsed config value, and
                // Endereco is assigned as is.
                vEmitenteDTO = new EmitenteDTO
                {
                    Codigo = CodigoLojaLogada,
                    CNPJ = loja.CNPJ.ToUpper(),
                    RazaoSocial = loja.RazaoSocial.ToUpper(),
                    NomeFantasia = loja.NomeFantasia.ToUpper(),
                    InscricaoMunicipal = loja.InscricaoMunicipal.ToUpper(),
                    InscricaoEstadual = loja.InscricaoEstadual.ToUpper(),
                    CNAE = loja.CNAE.ToUpper(),
                    Endereco = loja.Endereco
                };

                // A blank state registration, or the literal "ISENTA", is turned into an empty
                // string.
                if (string.IsNullOrWhiteSpace(vEmitenteDTO.InscricaoEstadual) || vEmitenteDTO.InscricaoEstadual.Trim() == "ISENTA")
                {
                    vEmitenteDTO.InscricaoEstadual = "";
                }
            }

            // Null when no store was found, which is why EmitentePadrao retries on its next read.
            EmitentePadrao = vEmitenteDTO;
        }

        public static void FinalizarSessao()
        {
            // Ends the whole process with exit code 0, not just this session's state.
            Environment.Exit(0);
        }

        /// <summary>
        /// Carrega as configurações de emissão
        /// </summary>
        public static void CarregarConfiguracaoEmissaoNFe()
        {
            Cadastro cad = new Cadastro();
            ConfiguracaoEmissaoNFe = cad.ObterConfiguracaoEmissaoNFe(CodigoLojaSelecionada);
        }

        public static void CarregarConfiguracaoTipoNota(int idTipoNota)
        {
            Cadastro cad = new Cadastro();
            // Overwrites any previous tipo-nota setting. Results are not cached per id, so each
            // call queries again.
            ConfiguracaoTipoNota = cad.ObterConfiguracaoTipoNota(idTipoNota);
        }


    }
}
