using System.Collections.Generic;
using EmissorEletronico.Common;

namespace NFe.Util
{
    /// <summary>
    /// Contém referências ao projeto de vendas do misterchef para que
    /// na DLL possamos fazer a invocação das telas necessárias como:
    /// Recebimento, Compra, Cadastro, etc.
    /// </summary>
    public class TelasTalraRel
    {
        /// <summary>
        /// The host sales application must subscribe each event before the matching method is
        /// called. The methods invoke the event directly, so an event with no handler throws
        /// NullReferenceException.
        /// </summary>
        public event Delegates.AbrirTelaHandler AbrirCadastroClientesEvent;

        public event Delegates.AbrirTelaHandler AbrirCadastroFornecedoresEvent;

        public event Delegates.AbrirTelaHandler AbrirCadastroLojasEvent;

        public event Delegates.AbrirTelaHandler AbrirCadastroProdutosEvent;

        public event Delegates.AbrirTelaHandler<long> AbrirListaProdutoEvent;

        public event Delegates.AbrirTelaHandler<FornecedorDTO> AbrirListaFornecedoresEvent;

        public event Delegates.AbrirTelaHandler<bool> TelaCaixaFechamentoEvents;

        /// <summary>
        /// As AbrirRecebimento uses it, the first type argument is the handler's result and the
        /// second is the note passed in.
        /// </summary>
        public event Delegates.AbrirTelaHandler<List<FormaPagamentoDTO>, NotaFiscalEletronicaDTO> AbrirRecebimentoEvent;

        /// <summary>
        /// Abre a tela de cadastro de tipo de nota
        /// </summary>
        public event Delegates.AbrirTelaHandler AbrirCadastroTipoNotaEvent;

        /// <summary>
        /// Abre a tela de retirada de caixa
        /// </summary>
        public event Delegates.AbrirTelaHandler AbrirRetiradaCaixaEvent;

        /// <summary>
        /// Abre a tela de cadastro de tipo de nota configurações
        /// </summary>
        public event Delegates.AbrirTelaHandler AbrirCadastroTipoNotaConfiguracoesEvent;


        /// <summary>
        /// Abre a tela de fechamento de caixa
        /// </summary>
        /// <returns></returns>
        public bool FechamentoCaixa()
        {
            // With several handlers subscribed, only the last handler's return value comes back.
            // This applies to every method here that returns a value.
            return TelaCaixaFechamentoEvents();
        }

        /// <summary>
        /// Abre a tela de cadastro de clientes
        /// </summary>
        public void AbrirCadastroClientes()
        {
            AbrirCadastroClientesEvent();
        }

        /// <summary>
        /// Abre a tela de cadastro de fornecedores
        /// </summary>
        public void AbrirCadastroFornecedores()
        {
            AbrirCadastroFornecedoresEvent();
        }

        /// <summary>
        /// Abre a tela de cadastro de lojas
        /// </summary>
        public void AbrirCadastroLojas()
        {
            AbrirCadastroLojasEvent();
        }

        /// <summary>
        /// Abre a tela de cadastro de produtos
        /// </summary>
        public void AbrirCadastroProdutos()
        {
            AbrirCadastroProdutosEvent();
        }

        /// <summary>
        /// Abre a tela de listagem de produtos e retorna o ID do produto selecionando
        /// </summary>
        public long AbrirListaProduto()
        {
            // Returns whatever id the host's handler yields. This class gives no special value for
            // a closed list with nothing chosen.
            return AbrirListaProdutoEvent();
        }

        /// <summary>
        /// Abre a lista de fornecedores
        /// </summary>
        /// <returns></returns>
        public FornecedorDTO AbrirListaFornecedores()
        {
            return AbrirListaFornecedoresEvent();
        }

        /// <summary>
        /// Abre a tela de recebimento e retorna as formas de pagamento
        /// </summary>
        /// <returns></returns>
        public List<FormaPagamentoDTO> AbrirRecebimento(NotaFiscalEletronicaDTO nfe)
        {
            // The note is passed to the handler unchanged. The payment forms come back from the
            // host screen.
            return AbrirRecebimentoEvent(nfe);
        }

        /// <summary>
        /// Abre a tela de cadastro de tipo de nota
        /// </summary>
        /// <returns></returns>
        public void AbrirCadastroTipoNota()
        {
            AbrirCadastroTipoNotaEvent();
        }

        /// <summary>
        /// Abre a tela de cadastro de retirada de caixa
        /// </summary>
        public void AbrirRetiradaCaixa()
        {
            AbrirRetiradaCaixaEvent();
        }

        /// <summary>
        /// Abre a tela de cadastro de tipo de nota configurações
        /// </summary>
        public void AbrirCadastroTipoNotaConfiguracoes()
        {
            AbrirCadastroTipoNotaConfiguracoesEvent();
        }

    }
}
