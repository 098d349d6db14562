/*
 * Bundles the startup load: employees, sectors, payment methods and a nested menu load.
 */
using System.Collections.Generic;

namespace ComandaEletronica.DTO
{
    public class CargaInicialDTO
    {
        private List<FuncionarioDTO> _Funcionarios;
        private List<SetorDTO> _Setores;
        /// <summary>
        /// Holds the whole menu as one object instead of as separate lists on this class.
        /// </summary>
        private CargaCardapioDTO _Cardapio;
        private List<FormasPagamentoDTO> _FormasPagamento;

        public List<FuncionarioDTO> Funcionarios
        {
            get { return _Funcionarios; }
            set { _Funcionarios = value; }
        }

        public List<SetorDTO> Setores
        {
            get { return _Setores; }
            set { _Setores = value; }
        }

        public CargaCardapioDTO Cardapio
        {
            get { return _Cardapio; }
            set { _Cardapio = value; }
        }

        public List<FormasPagamentoDTO> FormasPagamento
        {
            get { return this._FormasPagamento; }
            set { this._FormasPagamento = value; }
        }

        /// <summary>
        /// Also constructs a CargaCardapioDTO, whose own constructor creates its seven empty lists.
        /// So a new CargaInicialDTO has no null collection at either level; for example,
        /// Cardapio.Produtos.Count is 0 right away.
        /// </summary>
        public CargaInicialDTO()
        {
            this.Funcionarios = new List<FuncionarioDTO>();
            this.Setores = new List<SetorDTO>();
            this.Cardapio = new CargaCardapioDTO();
            this.FormasPagamento = new List<FormasPagamentoDTO>();
        }
    }
}
