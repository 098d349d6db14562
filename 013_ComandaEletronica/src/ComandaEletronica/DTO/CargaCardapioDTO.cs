/*
 * Groups the menu data loaded in one pass: products, subgroups, subgroup observations,
 * cancellation reasons, observations, add-ons and happy-hour products, each as a list of its DTO.
 * The constructor fills every property with a new empty list, so a freshly built instance can be
 * enumerated or appended to at once. The public setters still let a caller swap in another list or
 * null.
 */
using System.Collections.Generic;

namespace ComandaEletronica.DTO
{
    public class CargaCardapioDTO
    {
        private List<ProdutosDTO> _Produtos;
        private List<SubGrupoDTO> _SubGrupos;
        private List<ObservacaoSubGrupoDTO> _ObservacoesSubGrupo;
        private List<MotivoCancelamentoDTO> _MotivosCancelamentos;
        private List<ObservacoesDTO> _Observacoes;
        private List<AdicionaisDTO> _Adicionais;
        private List<ProdutoHappyHourDTO> _ProdutosHappyHour;

        public List<ProdutosDTO> Produtos
        {
            get { return this._Produtos; }
            set { this._Produtos = value; }
        }

        public List<SubGrupoDTO> SubGrupos
        {
            get { return this._SubGrupos; }
            set { this._SubGrupos = value; }
        }

        public List<ObservacaoSubGrupoDTO> ObservacoesSubGrupo
        {
            get { return this._ObservacoesSubGrupo; }
            set { this._ObservacoesSubGrupo = value; }
        }

        public List<MotivoCancelamentoDTO> MotivosCancelamentos
        {
            get { return this._MotivosCancelamentos; }
            set { this._MotivosCancelamentos = value; }
        }

        public List<ObservacoesDTO> Observacoes
        {
            get { return this._Observacoes; }
            set { this._Observacoes = value; }
        }

        public List<AdicionaisDTO> Adicionais
        {
            get { return this._Adicionais; }
            set { this._Adicionais = value; }
        }

        public List<ProdutoHappyHourDTO> ProdutosHappyHour
        {
            get { return this._ProdutosHappyHour; }
            set { this._ProdutosHappyHour = value; }
        }

        /// <summary>
        /// Assigns through the properties rather than the fields, which has the same effect because
        /// the setters hold no logic. A caller that later sets a property to null brings back the
        /// null that this constructor avoids.
        /// </summary>
        public CargaCardapioDTO()
        {
            this.Produtos = new List<ProdutosDTO>();
            this.Observacoes = new List<ObservacoesDTO>();
            this.SubGrupos = new List<SubGrupoDTO>();
            this.MotivosCancelamentos = new List<MotivoCancelamentoDTO>();
            this.ObservacoesSubGrupo = new List<ObservacaoSubGrupoDTO>();
            this.Adicionais = new List<AdicionaisDTO>();
            this.ProdutosHappyHour = new List<ProdutoHappyHourDTO>();
        }
    }
}
