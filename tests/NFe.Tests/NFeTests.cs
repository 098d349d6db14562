using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using Xunit;

namespace NFe.Tests
{
    public class NFeTests
    {
        public NFeTests() { Ambiente.Prepara(); }

        // A note without recipient, items or data is not valid, and says what it lacks.
        [Fact]
        public void ValidarNotaSemDados()
        {
            var validacao = new NFe.Business.NotaFiscalEletronica().Validar(new NotaFiscalEletronicaDTO { Itens = new List<ItemNotaFiscalEletronicaDTO>() });
            Assert.False(validacao.Valido);
            Assert.NotEmpty(validacao.Erros);
        }

        // A model 01 note issued by a supplier picked from the host's list
        // (the host's screen raised through TelasTalraRel) is referenced.
        [Fact]
        public void ReferenciarNotaFiscalModelo01()
        {
            var fornecedor = new FornecedorDTO { Codigo = 7, Nome = "Distribuidora Sul ", Cnpj = "11222333000181", InscricaoEstadual = "ISENTA", IBGEEstado = 35 };
            NFe.Util.Delegates.AbrirTelaHandler<FornecedorDTO> lista = () => fornecedor;
            NFe.Util.SessionMisterChef.TelasRetaguarda.AbrirListaFornecedoresEvent += lista;
            try
            {
                var form = new frmInclusaoNFReferenciada();
                var mensagens = Ambiente.Mostrar(form, () =>
                {
                    Ambiente.Campo<DevExpress.XtraEditors.RadioGroup>(form, "radioListTipo").SelectedIndex = 1;
                    Ambiente.Campo<ComboBox>(form, "cboOperacao").SelectedValue = TipoOperacaoEnum.Entrada;
                    Ambiente.Campo<ComboBox>(form, "cboEmissao").SelectedValue = TipoEmissaoEnum.Terceiros;
                    Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(form, "btnPesquisarEmitente").PerformClick();
                    Ambiente.Campo<DevExpress.XtraEditors.TextEdit>(form, "txtNumero").Text = "123";
                    Ambiente.Campo<DevExpress.XtraEditors.TextEdit>(form, "txtSerie").Text = "1";
                    Ambiente.Campo<DevExpress.XtraEditors.DateEdit>(form, "dteDataEmissao").DateTime = new DateTime(2024, 3, 5);
                    Ambiente.Campo<DevExpress.XtraBars.BarButtonItem>(form, "btnMenuGravar").PerformClick();
                });
                Assert.True(form.DialogResult == DialogResult.OK, string.Join("; ", mensagens));
                var nf = Assert.Single(form.ListaNF);
                Assert.Equal(ModeloNotaFiscalEletronicaEnum.Modelo01, nf.Modelo);
                Assert.Equal(123, nf.Numero);
                Assert.Equal(7, nf.Emitente.Codigo);
                Assert.Equal("ISENTO", nf.Emitente.InscricaoEstadual);
            }
            finally
            {
                NFe.Util.SessionMisterChef.TelasRetaguarda.AbrirListaFornecedoresEvent -= lista;
            }
        }

        // The extra change goes into the till as a supply, printed on the cashier's printer
        // (the spool file the print service reads); no value, no supply.
        [Fact]
        public void TrocoExtra()
        {
            foreach (var antigo in Directory.GetFiles("C:/Ms/Spool")) File.Delete(antigo);
            var form = new frmTrocoExtra();
            var recusa = Ambiente.Mostrar(form, () => Ambiente.Campo<DevExpress.XtraEditors.SimpleButton>(form, "btnConfirmar").PerformClick());
            Assert.Contains(recusa, t => t.Contains("Valor do troco extra inválido"));
            Assert.Empty(Directory.GetFiles("C:/Ms/Spool"));

            form = new frmTrocoExtra();
            Ambiente.Mostrar(form, () =>
            {
                Ambiente.Campo<DevExpress.XtraEditors.CalcEdit>(form, "txtValor").Value = 25m;
                Ambiente.Campo<DevExpress.XtraEditors.SimpleButton>(form, "btnConfirmar").PerformClick();
            });
            Assert.Equal(DialogResult.OK, form.DialogResult);
            string impresso = File.ReadAllText(Directory.GetFiles("C:/Ms/Spool").Single());
            Assert.Contains("SUPRIMENTO", impresso);
            Assert.Contains("Valor: 25,00", impresso);
        }
    }
}
