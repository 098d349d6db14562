using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using Integracoes.Tests;
using NFe.Util;
using TalraRel;
using Xunit;
using Config = ClassesMisterChefNet.Configuracoes.Config;

namespace MisterChefNF.Tests
{
    /// <summary>The NF-e issuer's start behind its licence check: the settings read as the check leaves them.</summary>
    public class SistemaNFeTests
    {
        const BindingFlags Flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        const string Caixa = "158";
        const int Produto = 995821;

        static object Chama(object dono, string nome) => dono.GetType().GetMethod(nome, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dono, null);

        static object Membro(object dono, string nome) => dono.GetType().GetProperty(nome, Flags)?.GetValue(dono) ?? dono.GetType().GetField(nome, Flags).GetValue(dono);

        /// <summary>The issuer as carregarComCLS and autenticarUsuario leave it (mode NFe, operator 1 in store 1), its host screens wired.</summary>
        static void Inicia()
        {
            Ambiente.Prepara();
            Assert.True(Config.DefineModoSistema(new[] { "", "NFe" }));
            SessionMisterChef.ComCLS = FuncoesDados.ComCLS;
            SessionMisterChef.ComCLS.FrmVenda = "NFe";
            Assert.True(FuncoesDados.ComCLS.ConfiguracaoMrCHEF(true, false));
            var sistema = new SistemaNFe();
            SessionMisterChef.TelasRetaguarda = null;
            Chama(sistema, "configurarTelasRetaguarda");
        }

        // The host's screens are joined for the NF-e screens
        [Fact]
        public void Inicio_LojaCadastradaETelasDoHost()
        {
            Inicia();
            Assert.NotNull(SessionMisterChef.TelasRetaguarda);
        }

        // The NF-e screen's payment (frmNF's efetuarRecebimento) through the issuer's
        // wiring opens the till's payment screen on the note's total; paid in cash and confirmed
        // (F2), the payments come back to the note with the cash paid
        [Fact]
        public void Recebimento_PagoEmDinheiro()
        {
            Inicia();
            Config.ConfigUsuarioCodigo = "1";
            Config.ConfigUsuarioNome = "ADMINISTRADOR";
            SessionMisterChef.CodigoLojaSelecionada = 1;
            Config.CaixaNumero = Caixa;
            var nfe = new NotaFiscalEletronicaDTO { Totais = new TotalDTO { SubTotalNota = 42.5m, TotalNota = 42.5m }, GuidNFe = Guid.NewGuid(), GuidVenda = Guid.NewGuid() };
            // the register open, and the note's item as the NF-e screen saves it before the payment
            Limpa();
            Ambiente.Consulta("Execute Abertura_Caixa_Inserir @p0, 0, 50, 'ADMINISTRADOR', 1, @p1, @p2", DateTime.Now.AddMinutes(-5), int.Parse(Caixa), Config.ConsultaNomePC());
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Nome Produto], [Preço Venda], [Loja], [Imposto], [Tributo], [Cobrar Serviço], [Cobrar Consumação], [Quantidade Estoque], [Produto Composto], [Processado], [Estoque OnLine], [Quantidade Venda], [Menor de Idade], [Pesável], [Permitir Venda Fracionada], [Unidade], [Créditos], [Pontos], [Subgrupo], [Não exibir no cardápio], [ExibirComoAdicional], [COD_NCM], [CFOP_Venda], [CST_CSOSN_Venda], [TIPO_ITEM]) " +
                "VALUES (@p0, 'TESTE NFE 058', 42.5, 1, 18, 'T', 0, 0, 100, 0, 0, 0, 0, 0, 0, 0, 'UN', 0, 0, 'TESTE', 0, 0, '21069090', '5102', '000', '00')", Produto);
            Ambiente.Consulta("Execute P_Inserir_ItemNFe @Quantidade = 1, @ValorTotal = 42.5, @Produto_CodigoProduto = @p0, @Produto_Descricao = 'TESTE NFE 058', @Produto_Unidade = 'UN', @Produto_CFOP = 5102, @Produto_Tributacao = 'T', @Produto_PrecoUnitario = 42.5, @CodigoLoja = 1, @Operador = 'ADMINISTRADOR', @GuidNfe = @p1, @GuidVenda = @p2", Produto, nfe.GuidNFe, nfe.GuidVenda);
            var mensagens = new List<string>();
            int ticks = 0;
            var relogio = new Timer { Interval = 150 };
            relogio.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(x => x.Visible).ToList())
                {
                    if (f.GetType().Name == "MessageBoxForm")
                    {
                        // its default button, as Enter answers it
                        mensagens.Add((string)Membro(f, "msgbox_text"));
                        var botoes = (Button[])Membro(f, "buttons");
                        int padrao = (int)Membro(f, "msgbox_default") / 256;
                        if (botoes != null && padrao < botoes.Length && botoes[padrao] != null) botoes[padrao].PerformClick(); else f.Close();
                    }
                    else if (f is FRM_Pagamento && (bool)typeof(Form).GetField("shown_raised", Flags).GetValue(f) && ++ticks == 1)
                    {
                        // the cash typed and F2 (Confirmar pagamento), out of this tick: Mono fires no timer while its Tick waits in a screen
                        ((Control)Membro(f, "txtDinheiro")).Text = "42,50";
                        f.BeginInvoke(new Action(() => ((DevExpress.XtraBars.BarItem)Membro(f, "btnMenuGaveta")).PerformClick()));
                    }
                    else if (f is FRM_Pagamento && ticks > 200)
                    {
                        // a payment that did not finish keeps its screen
                        mensagens.Add("aberta após 30 s");
                        f.GetType().GetField("AllowClose", Flags).SetValue(f, true);
                        f.Close();
                    }
                }
            };
            List<FormaPagamentoDTO> pagamentos;
            System.Data.DataTable vendido;
            relogio.Start();
            try { pagamentos = SessionMisterChef.TelasRetaguarda.AbrirRecebimento(nfe); }
            finally
            {
                relogio.Dispose();
                vendido = Ambiente.Tabela("SELECT [Quantidade] FROM [Produto] WHERE [Código Produto] = @p0 AND [GuidNfe] = @p1", Produto, nfe.GuidNFe);
                Limpa();
            }
            Assert.True(pagamentos != null, string.Join(" / ", mensagens));
            Assert.Equal(42.5m, pagamentos.Single(p => p.Tipo == TipoFormaPagamentoEnum.Dinheiro).Valor);
            // the note's item is recorded sold under the note
            Assert.Equal(1, vendido.Rows.Count);
        }

        static void Limpa()
        {
            Ambiente.Consulta("DELETE FROM [Produto] WHERE [Código Produto] = @p0; DELETE FROM [NFe Itens] WHERE [Produto_CodigoProduto] = @p0; DELETE FROM [Estoque] WHERE [Código Produto] = @p0; DELETE FROM [Recebimentos] WHERE [Nº Caixa] = @p1; DELETE FROM [Abertura Caixa] WHERE [Nº Caixa] = @p1", Produto, Caixa);
        }
    }
}
