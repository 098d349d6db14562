using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using Xunit;

namespace NFe.Tests
{
    /// <summary>
    /// The NF-e screen's jobs on rows the tests seed: a client and a product of store 1, the product's
    /// CFOP unless one is there, a note type (Tipo Nota) with its CFOP settings, and store 1's NF-e
    /// data (series, regime, current number, certificate), put back after each test.
    /// </summary>
    public class EmissaoTests : IDisposable
    {
        const int Cliente = 93001, Produto = 93001, TipoNota = 9301;
        readonly object[] lojaAntes;

        public EmissaoTests()
        {
            Ambiente.Prepara();
            lojaAntes = Linha("SELECT [CNPJ], [Inscrição Estadual], [InscricaoMunicipal], [CNAE], [Razão Social], [IBGE Cidade], [IBGE Estado], [CRT], [SERIE], [Num_NFe_Atual], [NOMECERTIFICADO], [Endereço], [Número], [Bairro], [Cidade], [CEP], [DDD], [Telefone] FROM [Lojas] WHERE [Código Loja] = 1");
            Limpar();
            Ambiente.Consulta(
                "INSERT INTO [Clientes] ([Código Cliente], [Loja], [Nome Cliente], [CNPJ], [Tipo_Pessoa], [Inscricao_Estadual], [Endereço], [Numero], [Bairro], [Cidade], [UF], [IBGE_Municipio], [CEP], [DDD], [Telefone]) " +
                $"VALUES ({Cliente}, 1, 'MERCEARIA NFE TESTE', '11444777000161', 1, '110042490114', 'RUA DAS NOTAS', 15, 'CENTRO', 'SAO PAULO', 'SP', 3550308, '01001-000', '11', '33334444'); " +
                "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Grupo], [Subgrupo], [Unidade], [Preço Venda], [Preço Compra], [COD_NCM], [CFOP_Venda], [Imposto], [CST_CSOSN_Venda], [CST_PIS], [CST_COFINS], [PIS], [COFINS], [PIS_Tipo_Calculo], [COFINS_TIPO_CALCULO], [TIPO_ITEM], [Tributo], [CSOSN], [Permitir Venda Fracionada], [Não exibir no cardápio], " +
                "[ValorTributosFederais], [ValorTributosEstaduais], [ValorTributosMunicipais], [PercentualTributosFederais], [PercentualTributosEstaduais], [PercentualTributosMunicipais], [Fonte], [Chave], [BC_ICMSST_Entrada], [Valor_ICMSST_Entrada]) " +
                $"VALUES ({Produto}, 1, 'SUCO DE UVA 1L', 'BEBIDAS', 'SUCOS', 'UN', 12.5, 6, 22029900, '5102', 18, '000', '01', '01', 1.65, 7.6, 'PERCENTUAL', 'PERCENTUAL', '00', 'T', 0, 0, 0, 1.69, 2.25, 0, 13.45, 18, 0, 'IBPT', 'A1B2C3', 0, 0); " +
                "INSERT INTO [CST] ([Codigo], [Origem], [DigitoCST], [Grupo], [Nome CST], [Operador], [CalculoAutomatico], [ObrigatoriedadeBaseCalculo], [ObrigatoriedadeReducaoBaseCalculo], [ObrigatoriedadeAliquota], [OrdemTagXML], [ComporBaseCalculoNota]) " +
                "VALUES ('000', '0', '00', '00', 'TRIBUTADA INTEGRALMENTE', 'NFe.Tests', 1, 2, 0, 2, 2, 1); " +
                "IF NOT EXISTS (SELECT 1 FROM [CFOP] WHERE [Código CFOP] = '5102') INSERT INTO [CFOP] ([Código CFOP], [Nome CFOP], [Operador], [FinalidadeNFe]) VALUES ('5102', 'VENDA DE MERCADORIA ADQUIRIDA', 'NFe.Tests', 1); " +
                "INSERT INTO [CST PIS] ([Loja], [Código CST], [Nome CST], [CalculoAutomatico], [ObrigatoriedadeInformacoesFiscais], [BloquearTipoCalculo], [Grupo]) VALUES (-1, '01', 'ALIQUOTA BASICA', 1, 2, 0, 3); " +
                $"INSERT INTO [TipoNota] ([Codigo], [Saida], [Descricao]) VALUES ({TipoNota}, 1, 'VENDA NFE TESTE'); " +
                "INSERT INTO [TIPONF_CFOP] ([ID_TIPO_NOTA], [NATUREZA_OPERACAO], [COD_CFOP_TRIB], [COD_CFOP_SUBS], [COD_CFOP_SERV], [TipoDoc], [FinalidadeNFe], [MovimentaEstoque], [RealizaRecebimento], [Tributado], [TributadoPISCOFINS], [COD_CST]) " +
                $"VALUES ({TipoNota}, 'VENDA DE MERCADORIA', '5102', '5405', '5933', 0, 1, 0, 0, 1, 1, 0); " +
                "UPDATE [Lojas] SET [CNPJ] = '11222333000181', [Inscrição Estadual] = '110042490114', [InscricaoMunicipal] = '1234', [CNAE] = '5611201', [Razão Social] = 'LOJA 1 LTDA', " +
                "[IBGE Cidade] = 3550308, [IBGE Estado] = 35, [CRT] = '3', [SERIE] = '1', [Num_NFe_Atual] = '41', [Endereço] = 'RUA DA LOJA', [Número] = 100, [Bairro] = 'CENTRO', [Cidade] = 'SAO PAULO', [CEP] = '01002000', [DDD] = '11', [Telefone] = '32221100' WHERE [Código Loja] = 1");
        }

        public void Dispose()
        {
            Limpar();
            using (var cn = Conexao())
            {
                var cmd = new SqlCommand("UPDATE [Lojas] SET [CNPJ] = @p0, [Inscrição Estadual] = @p1, [InscricaoMunicipal] = @p2, [CNAE] = @p3, [Razão Social] = @p4, [IBGE Cidade] = @p5, [IBGE Estado] = @p6, [CRT] = @p7, [SERIE] = @p8, [Num_NFe_Atual] = @p9, [NOMECERTIFICADO] = @p10, [Endereço] = @p11, [Número] = @p12, [Bairro] = @p13, [Cidade] = @p14, [CEP] = @p15, [DDD] = @p16, [Telefone] = @p17 WHERE [Código Loja] = 1", cn);
                for (int i = 0; i < lojaAntes.Length; i++) cmd.Parameters.AddWithValue("@p" + i, lojaAntes[i]);
                cmd.ExecuteNonQuery();
            }
        }

        static void Limpar()
        {
            Ambiente.Consulta("DELETE FROM [NFe Transportadora] WHERE [GuidNFe] IN (SELECT [GuidNFe] FROM [ECF Log Local] WHERE [codigo_cliente] = " + Cliente + "); " +
                "DELETE FROM [ECF Item Log Local] WHERE [GuidNfe] IN (SELECT [GuidNFe] FROM [ECF Log Local] WHERE [codigo_cliente] = " + Cliente + "); " +
                "DELETE FROM [ECF Log Local] WHERE [codigo_cliente] = " + Cliente);
            Ambiente.Consulta($"DELETE FROM [Clientes] WHERE [Código Cliente] = {Cliente}; DELETE FROM [Estoque] WHERE [Código Produto] = {Produto}; " +
                $"DELETE FROM [TipoNota] WHERE [Codigo] = {TipoNota}; DELETE FROM [TIPONF_CFOP] WHERE [ID_TIPO_NOTA] = {TipoNota}; DELETE FROM [NFe Itens] WHERE [Produto_CodigoProduto] = {Produto}; " +
                "DELETE FROM [CST] WHERE [Operador] = 'NFe.Tests'; DELETE FROM [CFOP] WHERE [Operador] = 'NFe.Tests'; DELETE FROM [CST PIS] WHERE [Loja] = -1");
        }

        static SqlConnection Conexao()
        {
            var cn = new SqlConnection("data source=localhost;database=MISTERCHEFNET; UID=sa; pwd=segredo;Pooling = false");
            cn.Open();
            return cn;
        }

        static object[] Linha(string sql)
        {
            using (var cn = Conexao())
            using (var dr = new SqlCommand(sql, cn).ExecuteReader())
            {
                dr.Read();
                var valores = new object[dr.FieldCount];
                dr.GetValues(valores);
                return valores;
            }
        }

        // The recipient is picked from the clients found by name (Clientes_Destinatario_Carrega_Grade).
        [Fact]
        public void SelecionarDestinatario()
        {
            var form = new frmConsultaSelecaoDestinatario(NFe.Enum.CriterioPesquisaDestinatarioEnum.Nome, "MERCEARIA NFE");
            var mensagens = Ambiente.Mostrar(form, () => Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(form, "btnMenuSelecionar").PerformClick());
            Assert.True(form.ClienteSelecionado != null, string.Join("; ", mensagens));
            Assert.Equal(Cliente, form.ClienteSelecionado.Codigo);
            Assert.Equal("11444777000161", form.ClienteSelecionado.Cnpj);
            Assert.Equal(3550308, form.ClienteSelecionado.Endereco.MunicipioNumeroIBGE);
        }

        // Under the default name criterion the recipient's name is typed in the search box and found.
        [Fact]
        public void SelecionarDestinatarioDigitandoONome()
        {
            var form = new frmConsultaSelecaoDestinatario();
            var mensagens = Ambiente.Mostrar(form, () =>
            {
                var busca = Ambiente.Campo<Controles.TextoNumerico>(form, "txtBuscaRapida");
                var wndProc = typeof(Control).GetMethod("WndProc", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
                foreach (char c in "MERCEARIA NFE") wndProc.Invoke(busca, new object[] { Message.Create(busca.Handle, 0x102, new IntPtr(c), IntPtr.Zero) });
                Ambiente.Campo<Button>(form, "btFiltrar").PerformClick();
                Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(form, "btnMenuSelecionar").PerformClick();
            });
            Assert.Equal("MERCEARIA NFE", Ambiente.Campo<Controles.TextoNumerico>(form, "txtBuscaRapida").Text);
            Assert.True(form.ClienteSelecionado != null, string.Join("; ", mensagens));
            Assert.Equal(Cliente, form.ClienteSelecionado.Codigo);
        }

        // Without the local NF-e settings row there are no issuing settings, though the store has its certificate row.
        [Fact]
        public void ConfiguracaoEmissaoSemLinhaDeConfiguracoes()
        {
            var linhas = new System.Data.DataTable();
            using (var cn = Conexao()) new SqlDataAdapter("SELECT * FROM [NFe]", cn).Fill(linhas);
            Ambiente.Consulta("DELETE FROM [NFe]");
            try { Assert.Null(new NFe.Business.Cadastro().ObterConfiguracaoEmissaoNFe(1)); }
            finally
            {
                using (var cn = Conexao())
                using (var copia = new SqlBulkCopy(cn) { DestinationTableName = "[NFe]" }) copia.WriteToServer(linhas);
            }
        }

        // A note of the seeded type for the seeded client and product,
        // issued from the screen: its items are saved, its XML signed in the outgoing folder, and
        // the store's number advanced.
        [Fact]
        public void EmitirNFe()
        {
            var certificado = Ambiente.CertificadoNoRepositorio();
            object assinarAntes = Linha("SELECT [AssinarXMLNFe] FROM [NFe]")[0];
            Ambiente.Consulta("UPDATE [NFe] SET [AssinarXMLNFe] = 1; UPDATE [Lojas] SET [NOMECERTIFICADO] = '" + certificado.SubjectName.Name + "' WHERE [Código Loja] = 1");
            NFe.Util.SessionMisterChef.CodigoLojaSelecionada = 1;
            // the store's emitter as it stands now (another test may have loaded it before the store was filled)
            NFe.Util.SessionMisterChef.CarregarEmitentePadrao();
            NFe.Util.SessionMisterChef.CarregarConfiguracaoEmissaoNFe();
            // what the host's start leaves: the open register's period and number, the operator
            ClassesMisterChefNet.Configuracoes.Config.ConfigPeriodo = "1";
            ClassesMisterChefNet.Configuracoes.Config.CaixaNumero = "1";
            ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome = "NFE TESTE";
            foreach (var antigo in Directory.Exists("C:/Ms/Sellerionet/NF-e/Enviar") ? Directory.GetFiles("C:/Ms/Sellerionet/NF-e/Enviar") : new string[0]) File.Delete(antigo);
            try { Emitir(); }
            finally
            {
                Ambiente.RemoverDoRepositorio(certificado);
                using (var cn = Conexao())
                {
                    var cmd = new SqlCommand("UPDATE [NFe] SET [AssinarXMLNFe] = @assinar", cn);
                    cmd.Parameters.AddWithValue("@assinar", assinarAntes);
                    cmd.ExecuteNonQuery();
                }
            }
        }

        // Coupon 93050 of 5 March 2024 (the till's log holds its item of the seeded product)
        // is referenced from the referenced-documents tab: the coupon's item comes to the note's
        // products with the product's data and the coupon's quantity and value.
        [Fact]
        public void ReferenciarCupomFiscal()
        {
            Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [COO] = 93050; INSERT INTO [ECF Item Log Local] ([Nº Serie ECF], [Nº ECF], [Nº Loja], [COO], [Numero Item], [Código Item], [Nome Item], [Quantidade], [Valor Unitario], [Valor Liquido], [Data Movimento], [Cancelado]) " +
                $"VALUES ('93050', 1, 1, 93050, 1, {Produto}, 'SUCO DE UVA 1L', 3, 12.5, 37.5, '2024-03-05', 'N')");
            NFe.Util.SessionMisterChef.CodigoLojaSelecionada = 1;
            NFe.Util.SessionMisterChef.CarregarEmitentePadrao();
            // the note's type, as chosen on the screen before its documents
            NFe.Util.SessionMisterChef.CarregarConfiguracaoTipoNota(TipoNota);
            var itens = new List<ItemNotaFiscalEletronicaDTO>();
            var documentos = new NFe.UserControls.ucDocsReferenciados();
            documentos.AoReceberListaItensCupomReferenciado += lista => itens.AddRange(lista);
            var host = new Form { AutoValidate = AutoValidate.Disable };
            host.Controls.Add(documentos);
            try
            {
                var mensagens = Ambiente.Mostrar(host, () =>
                {
                    documentos.GetType().GetMethod("incluirCupom", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(documentos, null);
                    // the tab's grid refuses the validation a plain close asks for: the host ends as a dialog
                    host.DialogResult = DialogResult.OK;
                },
                cupom =>
                {
                    Campo<Controles.TextoNumerico>(cupom, "txtNumeroSerieECF").Text = "93050";
                    Campo<Controles.TextoNumerico>(cupom, "txtNumeroCOO").Text = "93050";
                    Campo<DevExpress.XtraEditors.DateEdit>(cupom, "dteDataEmissao").DateTime = new DateTime(2024, 3, 5);
                    Campo<DevExpress.XtraEditors.TextEdit>(cupom, "txtNumeroECF").Text = "1";
                    Campo<Controles.TextoNumerico>(cupom, "txtCaixaECF").Text = "1";
                    Campo<ComboBox>(cupom, "cboEmissao").SelectedValue = TipoEmissaoEnum.EmissaoPropria;
                    Campo<DevExpress.XtraBars.BarButtonItem>(cupom, "btnMenuGravar").PerformClick();
                });
                Assert.True(itens.Count == 1, string.Join("; ", mensagens));
                var item = itens[0];
                Assert.Equal(Produto.ToString(), item.Produto.Codigo);
                Assert.Equal("SUCO DE UVA 1L", item.Produto.Descricao);
                Assert.Equal(3m, item.Quantidade);
                Assert.Equal(37.5m, item.ValorLiquido);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [COO] = 93050");
            }
        }

        // The same coupon referenced under a note type whose settings (TIPONF_CFOP) were never filled
        // in: its item comes without the type's ICMS defaults, and still loads.
        [Fact]
        public void ReferenciarCupomFiscalDeTipoSemConfiguracao()
        {
            Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [COO] = 93050; INSERT INTO [ECF Item Log Local] ([Nº Serie ECF], [Nº ECF], [Nº Loja], [COO], [Numero Item], [Código Item], [Nome Item], [Quantidade], [Valor Unitario], [Valor Liquido], [Data Movimento], [Cancelado]) " +
                $"VALUES ('93050', 1, 1, 93050, 1, {Produto}, 'SUCO DE UVA 1L', 3, 12.5, 37.5, '2024-03-05', 'N'); DELETE FROM [TIPONF_CFOP] WHERE [ID_TIPO_NOTA] = {TipoNota + 1}");
            NFe.Util.SessionMisterChef.CodigoLojaSelecionada = 1;
            NFe.Util.SessionMisterChef.CarregarEmitentePadrao();
            NFe.Util.SessionMisterChef.CarregarConfiguracaoTipoNota(TipoNota + 1);
            try
            {
                var itens = new NFe.Business.CupomReferenciado().ObtemItensCompletoCupomReferenciado(new CupomReferenciadoDTO { NumeroCupom = 93050, DataEmissao = new DateTime(2024, 3, 5) });
                var item = Assert.Single(itens);
                Assert.Equal(Produto.ToString(), item.Produto.Codigo);
                Assert.Equal(3m, item.Quantidade);
                Assert.Null(item.ICMS);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [ECF Item Log Local] WHERE [COO] = 93050");
            }
        }

        // a field of the screen, public or not
        static T Campo<T>(object dono, string nome) => (T)dono.GetType().GetField(nome, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Public).GetValue(dono);

        void Emitir()
        {
            var form = new frmNF();
            // closing the screen asks whether to end the program (and ends it): the test closes it unasked
            form.FormClosing -= (FormClosingEventHandler)Delegate.CreateDelegate(typeof(FormClosingEventHandler), form, "frmNF_FormClosing");
            var mensagens = Ambiente.Mostrar(form, () =>
            {
                var tipos = Ambiente.Campo<ComboBox>(form, "cboTipoNota");
                tipos.SelectedIndex = ((System.Collections.IEnumerable)tipos.DataSource).Cast<object>().ToList().FindIndex(t => (int)t.GetType().GetProperty("Codigo").GetValue(t) == TipoNota);
                var abas = Ambiente.Campo<DevExpress.XtraTab.XtraTabControl>(form, "xtraTabControl1");
                abas.SelectedTabPage = Ambiente.Campo<DevExpress.XtraTab.XtraTabPage>(form, "pagDestinatarioRemetente");
                Ambiente.Campo<DevExpress.XtraEditors.TextEdit>(Ambiente.Campo<object>(form, "ucDestinatarioRemetente1"), "txtRazaoSocial").Text = "MERCEARIA NFE";
                Ambiente.Campo<DevExpress.XtraEditors.SimpleButton>(Ambiente.Campo<object>(form, "ucDestinatarioRemetente1"), "btnCliente").PerformClick();
                abas.SelectedTabPage = Ambiente.Campo<DevExpress.XtraTab.XtraTabPage>(form, "pagProdutosServicos");
                Ambiente.Campo<DevExpress.XtraEditors.SimpleButton>(Ambiente.Campo<object>(form, "ucProdutosServicos1"), "btnIncluir").PerformClick();
                Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(form, "btnMenuEmitirNFe").PerformClick();
            },
            produto =>
            {
                produto.GetType().GetMethod("pesquisarProduto", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(produto, new object[] { Produto.ToString() });
                Ambiente.Campo<DevExpress.XtraEditors.TextEdit>(produto, "txtQuantidade").Text = "2";
                Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(produto, "btnMenuGravar").PerformClick();
            });
            var erros = (Ambiente.Campo<DevExpress.XtraGrid.GridControl>(form, "gridErros").DataSource as System.Collections.IEnumerable)?.Cast<EmissorEletronico.Common.DetalheErroNFe>().Select(e => e.ModuloDescricao + "/" + e.CampoDescricao + ": " + e.Descricao) ?? new string[0];
            Assert.True(mensagens.Any(m => m.Contains("sucesso")), string.Join("; ", mensagens.Concat(erros)));
            Assert.Equal("42", Linha("SELECT [Num_NFe_Atual] FROM [Lojas] WHERE [Código Loja] = 1")[0].ToString());
            Assert.Equal(2m, Convert.ToDecimal(Linha($"SELECT [Quantidade] FROM [NFe Itens] WHERE [Produto_CodigoProduto] = {Produto}")[0]));
            string xml = File.ReadAllText(Directory.GetFiles("C:/Ms/Sellerionet/NF-e/Enviar").Single());
            Assert.Contains("SUCO DE UVA 1L", xml);
            Assert.Contains("<Signature", xml);
        }
    }
}
