/*
 * Runs the startup sequence for the NFe application and wires up the back-office screens it relies
 * on. IniciarSistema attaches a global UI-thread exception handler and registers the skin
 * assembly. It then runs the store check, license load, user authentication and cash-opening check
 * in that order, stopping at the first one that returns false. After that, a TelasTalraRel object
 * gets handlers that open FuncoesDados screens and turn their results into DTOs, and it is stored
 * in SessionMisterChef.TelasRetaguarda. State passes through static members of FuncoesDados and
 * SessionMisterChef, such as the license string and the ComCLS Retorno fields.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using TalraRel;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using NFe.Util;
using System.Windows.Forms;
using NFe.Util.Delegates;
using System.Threading;
using System.Diagnostics;
using System.Reflection;
using ClassesMisterChefNet.Configuracoes;
using NFe;

namespace MisterChefNF
{
    public class SistemaNFe
    {
        static ClassesMisterChefNet.claErro cErro = new ClassesMisterChefNet.claErro();

        /// <summary>
        /// Order matters: autenticarUsuario reads FuncoesDados.retornoSeguranca, which
        /// carregarComCLS fills, so the license must be loaded before authentication.
        /// </summary>
        public bool IniciarSistema()
        {
            // Exceptions that reach the Windows Forms message loop go to
            // Application_ThreadException, which logs them and shows them instead of ending the
            // process.
            Application.ThreadException += new ThreadExceptionEventHandler(Application_ThreadException);

            this.configurarLayout();

            if (!this.validarLojaIni())
                return false;

            if (!this.carregarComCLS())
                return false;

            if (!this.autenticarUsuario())
                return false;

            if (!this.verificarAberturaCaixa())
                return false;

            this.configurarTelasRetaguarda();

            return true;
        }

        private bool carregarComCLS()
        {
            SessionMisterChef.ComCLS = FuncoesDados.ComCLS;
            SessionMisterChef.ComCLS.FrmVenda = "NFe";

            // The license string is kept in a static field so that autenticarUsuario can later
            // read a fixed position from it.
            FuncoesDados.retornoSeguranca = FuncoesDados.ComSEG.VerificaSeguranca();

            if (string.IsNullOrWhiteSpace(FuncoesDados.retornoSeguranca))
            {
                // An empty or whitespace license string is treated as a missing license file: the
                // user is told, an external authenticator program is launched, and startup stops.
                MessageBox.Show("Arquivo de licença não encontrado !", "Licença",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error);

                Process.Start(@"c:\ms\misterchefnet\Uteis\Autenticador.exe");

                return false;
            }
            else if (FuncoesDados.retornoSeguranca.Substring(1, 4) == "Erro")
            {
                // A license string whose four characters starting at index 1 read "Erro" is an
                // error text, and it is shown exactly as returned.
                MessageBox.Show(FuncoesDados.retornoSeguranca, "Licença",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error);
                return false;
            }

            // leSeguranca processes the license string; a false result stops startup without any
            // message from this method.
            if (!FuncoesDados.leSeguranca(FuncoesDados.retornoSeguranca, null))
                return false;

            return true;
        }

        private void configurarLayout()
        {
            //Registra o assembly de onde o SKIN deve ser carregado 
            var asm = typeof(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly;
            // The skin assembly is registered with DevExpress before any form is created, so the
            // skin can be found when forms are built.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(asm);
        }

        private bool validarLojaIni()
        {
            //- Pegando a loja que foi setada no arquivo MisterChefNf.ini.
            string nroLojaPadrao = FuncoesDados.ComCLS.ConfigLojaPadrao;

            //- Fazendo a consulta pra saber se a loja que esta no "MisterChefNet.ini" é uma loja cadastrada.
            NFe.Business.Cadastro cadastroBll = new NFe.Business.Cadastro();
            // Convert.ToInt32 gives 0 for a null store number and throws FormatException for
            // non-numeric text; that exception reaches the catch in Main.
            LojaDTO loja = cadastroBll.ObterLojaEstabelecimento(Convert.ToInt32(nroLojaPadrao));

            //- Se a o número de loja não estiver cadastrada, exibe a mensagem.
            if (loja == null)
            {
                MessageBox.Show("Loja configurada no arquivo MISTERCHEFNET.INI não é uma loja cadastrada no banco de dados !",
                                "Arquivo de Configuração",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error);
                return false;
            }

            return true;
        }

        private bool autenticarUsuario()
        {
            //---- Configurações do MisterChefMR ---------------------
            //- A partir do arquivo MisterChefNf.ini as configurações são carregadas.
            if (!SessionMisterChef.ComCLS.ConfiguracaoMrCHEF(true, false))
            {
                // The configuration load runs before the license and password checks; if it fails,
                // startup ends with this plain message.
                MessageBox.Show("Erro ao carregar as configurações !");
                return false;
            }
            //--------------------------------------------------------

            //- Validar Permissão de acesso ao sistema pela licença
            //- seguranca da licenca guardado em memoria
            if (FuncoesDados.retornoSeguranca.Substring(2760, 10).Trim() == "0")
            {
                // The ten characters at offset 2760 of the license string, once trimmed, equal to
                // "0" deny access; Substring needs that string to be at least 2770 characters
                // long.
                MessageBox.Show("Acesso negado!", "Licença",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information);
                return false;
            }

            //- Validar Acesso do usuario ao sistema.
            if (!FuncoesDados.TelaPassword(true, "ABERTURA DO SISTEMA", "Visualizar"))
                return false;

            //- Validar se Usuario tem direito de acessar essa tela
            if (!FuncoesDados.ComCLS.ChecaDireitoAcesso("NFE", Config.ConfigUsuarioCodigo, "", "0", 
                "0", "0", "1"))
            {
                // Even after a valid password, the current user (Config.ConfigUsuarioCodigo) must
                // hold the access right for "NFE", otherwise startup stops here.
                MessageBox.Show("Acesso negado!", "Licença",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information);
                return false;
            }

            return true;
        }

        private void configurarTelasRetaguarda()
        {
            // TelasTalraRel only raises events; the handlers attached below supply the actual
            // screens, each opened through FuncoesDados with Config.TemWEB passed through.
            TelasTalraRel telaRetaguarda = new TelasTalraRel();

            telaRetaguarda.AbrirCadastroClientesEvent += () =>
                {
                    FuncoesDados.TelaCadastroClientes(false, Config.TemWEB);
                };

            telaRetaguarda.AbrirCadastroFornecedoresEvent += () =>
            {
                FuncoesDados.TelaCadastroFornecedor(false, Config.TemWEB);
            };

            telaRetaguarda.AbrirCadastroLojasEvent += () =>
                {
                    FuncoesDados.TelaCadastroLoja(false, Config.TemWEB);
                };

            telaRetaguarda.AbrirCadastroProdutosEvent += () =>
                {
                    FuncoesDados.TelaCadastroProdutos(false, Config.TemWEB, false);
                };

            telaRetaguarda.AbrirListaProdutoEvent += new AbrirTelaHandler<long>(abrirListaProdutoEvent);
            
            telaRetaguarda.AbrirListaFornecedoresEvent += new AbrirTelaHandler<FornecedorDTO>(abrirListaFornecedoresEvent);

            telaRetaguarda.AbrirRecebimentoEvent += new AbrirTelaHandler<List<FormaPagamentoDTO>, NotaFiscalEletronicaDTO>(abrirRecebimentoEvent);

            // The cash-closing handler passes TelaCaixaFechamento's result straight back to
            // whoever raised the event.
            telaRetaguarda.TelaCaixaFechamentoEvents += new AbrirTelaHandler<bool>(
                () =>
                {
                    if (!FuncoesDados.TelaCaixaFechamento())
                        return false;

                    return true;
                });

            telaRetaguarda.AbrirCadastroTipoNotaEvent += new AbrirTelaHandler(() =>
            {
                FuncoesDados.TelaCadastroTipoNota(false, Config.TemWEB);
            });

            telaRetaguarda.AbrirCadastroTipoNotaConfiguracoesEvent += new AbrirTelaHandler(() =>
            {
                FuncoesDados.TelaCadastroTipoNotaCFOP(false, Config.TemWEB);
            });

            telaRetaguarda.AbrirRetiradaCaixaEvent += new AbrirTelaHandler(() =>
            {
                FuncoesDados.TelaRetiradaCaixa();
            });

            // The object is stored only after every handler is attached, so code that reads
            // SessionMisterChef.TelasRetaguarda sees it fully wired.
            SessionMisterChef.TelasRetaguarda = telaRetaguarda;
        }

        /// <summary>
        /// Uses the same check as the lambda attached to TelaCaixaFechamentoEvents: returns
        /// TelaCaixaFechamento's result.
        /// </summary>
        private bool TelaCaixaFechamentoEvents()
        {
            if (!FuncoesDados.TelaCaixaFechamento())
                return false;
            return true;
        }

        private long abrirListaProdutoEvent()
        {
            long retorno = 0;

            // The menu screen returns nothing directly; the chosen code is read afterwards from
            // FuncoesDados.ArmazenaCodigoCardapio, and unparseable text leaves retorno at 0, which
            // serves as the no-selection value.
            FuncoesDados.TelaCardapio(0, "Cardápio", true, false, "", false, "", 0, false);

            long.TryParse(FuncoesDados.ArmazenaCodigoCardapio, out retorno);

            return retorno;
        }

        private bool verificarAberturaCaixa()
        {
            Form forAbertura = new FRM_Seletor_Tela_Vendas();
            // IniciarSocioTorcedor may replace forAbertura through ref, and the cast below
            // requires it to still be an FRM_Seletor_Tela_Vendas; a false result skips the cash
            // check and lets startup continue.
            if (FuncoesDados.IniciarSocioTorcedor(ref forAbertura, false))
            {
                // The empty form only fills the ref parameter of TelaVerificaEscolhida; its value
                // after the call is not read.
                Form form = new Form();

                // verifica se a abertura de caixa  foi realizada
                if (!((FRM_Seletor_Tela_Vendas)forAbertura).TelaVerificaEscolhida("NFe", false, ref form))
                {
                    return false;
                }
            }
            return true;
        }

        private FornecedorDTO abrirListaFornecedoresEvent()
        {
            FornecedorDTO retorno = null;

            int cod;

            TextBox txtRetorno = new TextBox();

            // The supplier picker hands back its choice through ComCLS.Retorno1 to Retorno8 (name,
            // code, CNPJ, state registration, IBGE state); txtRetorno is not read afterwards.
            FuncoesDados.TelaEscolheItem("Credor", txtRetorno, "", true);

            string nome = FuncoesDados.ComCLS.Retorno1;
            // If the code or state text does not parse, TryParse leaves it at 0.
            int.TryParse(FuncoesDados.ComCLS.Retorno2, out cod);
            string cnpj = FuncoesDados.ComCLS.Retorno3;
            string ie = FuncoesDados.ComCLS.Retorno4;
            int estado = 0;
            int.TryParse(FuncoesDados.ComCLS.Retorno8, out estado);

            // A code of 0 or less returns null as the no-selection result; for example, Retorno2
            // "15" builds a FornecedorDTO with Codigo 15.
            if (cod > 0)
            {
                retorno = new FornecedorDTO();

                retorno.Codigo = cod;
                retorno.Nome = nome;
                retorno.Cnpj = cnpj;
                retorno.InscricaoEstadual = ie;
                retorno.IBGEEstado = estado;
            }

            return retorno;
        }

        private List<FormaPagamentoDTO> abrirRecebimentoEvent(NotaFiscalEletronicaDTO nfe)
        {
            List<FormaPagamentoDTO> retorno = null;

            FRM_Pagamento frmPgto = new FRM_Pagamento();

            this.configurarTelaPagamento(frmPgto, nfe);

            // ShowDialog blocks until the payment form closes; a list is built only when
            // nfeFinalizouPagamento is set, otherwise the caller gets null.
            frmPgto.ShowDialog();

            if (frmPgto.nfeFinalizouPagamento)
            {
                // The list holds seven entries, one for each payment type in a fixed order,
                // including types whose value is zero.
                retorno = new List<FormaPagamentoDTO>();

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.Dinheiro,
                    Valor = frmPgto.ValorDinheiro,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.Cheque,
                    Valor = frmPgto.ValorCheque,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.CartaoDeCredito,
                    Valor = frmPgto.ValorCartao,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.Ticket,
                    Valor = frmPgto.ValorTicket,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.Assinada,
                    Valor = frmPgto.ValorAssinada,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.ContraVale,
                    Valor = frmPgto.ValorContraVale,
                });

                retorno.Add(new FormaPagamentoDTO()
                {
                    Tipo = TipoFormaPagamentoEnum.Cortesia,
                    Valor = frmPgto.ValorCortesia,
                });
            }

            return retorno;
        }

        private void configurarTelaPagamento(FRM_Pagamento frmPgto, NotaFiscalEletronicaDTO nfe)
        {
            //- informações genericas
            frmPgto.CodigoClienteDestinatario = 0;
            // The destination fields are reset first and filled further down only from
            // DestinatarioRemetente, so a note without one carries no client or supplier.
            frmPgto.CodigoFornecedorDestinatario = 0;
            frmPgto.CodigoLojaCliente = String.Empty;

            if (nfe.Totais != null)
            {
                // Totals are copied only when present; without them the form keeps its own values
                // and TipoNfeEntrega is not set here.
                frmPgto.ValorSubtotalNFe = nfe.Totais.SubTotalNota;
                frmPgto.ValorDesconto = nfe.Totais.Desconto;
                frmPgto.ValorAcrescimo = nfe.Totais.TotalAcrescimo;
                frmPgto.ValorTotal = nfe.Totais.TotalNota;

                //- Como é venda por padrão a única relação permitida é esta em específico.
                //- Não pode ser usada a propriedade "TipoNFe", pois é quando o caso  o conhecimento de transporte, 
                //- que possui outro significado na operação de saída/entrada de produto.
                frmPgto.TipoNfeEntrega = 1;
            }

            GUIDVenda guidvenda = new GUIDVenda();
            // The NFe Guid is stored in GUIDVenda at index TipoNfeEntrega, which is 1 when totals
            // exist; with no totals, the index is whatever the form already held.
            guidvenda[frmPgto.TipoNfeEntrega] = nfe.GuidNFe.ToString();

            if (nfe.DestinatarioRemetente != null)
            {
                // Only Cliente fills the client code and store; every other TipoDestinatario is
                // treated as a supplier.
                if (nfe.DestinatarioRemetente.TipoDestinatario == TipoDestinatarioEnum.Cliente)
                {
                    frmPgto.CodigoClienteDestinatario = nfe.DestinatarioRemetente.Codigo;
                    frmPgto.CodigoLojaCliente = nfe.DestinatarioRemetente.Loja;
                }
                else
                {
                    frmPgto.CodigoFornecedorDestinatario = nfe.DestinatarioRemetente.Codigo;
                }
            }

            frmPgto.CodigoLojaNFe = SessionMisterChef.CodigoLojaSelecionada.ToString();

            frmPgto.GuidVenda = guidvenda;
            // Two identifiers go to the form: the indexed GUIDVenda built above and nfe.GuidVenda
            // passed on its own.
            frmPgto.GuidVendaGravar = nfe.GuidVenda;
        }

        /// <summary>
        /// Depth-first search by Name: it checks the direct children first, then recurses into each
        /// child's Controls, returning the first match or null.
        /// </summary>
        private Control retonarControle(Control.ControlCollection ctrl, string name)
        {
            Control controle = ctrl.OfType<Control>().FirstOrDefault(c => c.Name == name);

            if (controle == null)
            {
                foreach (Control filho in ctrl)
                {
                    controle = retonarControle(filho.Controls, name);

                    if (controle != null)
                        return controle;
                }
            }

            return controle;
        }

        private static void Application_ThreadException(object sender, ThreadExceptionEventArgs e)
        {
            // The sender is logged with the exception, but only the message is shown; the
            // application keeps running once the box is closed.
            cErro.GravaLogErro(e.Exception, sender);

            MessageBox.Show(e.Exception.Message, "Erro", MessageBoxButtons.OK, MessageBoxIcon.Error);
        }
    }
}
