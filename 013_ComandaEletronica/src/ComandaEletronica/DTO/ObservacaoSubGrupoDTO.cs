/*
 * Pairs an observation code with a subgroup, where the subgroup is held as text rather than as a
 * numeric code.
 */
namespace ComandaEletronica.DTO
{
    public class ObservacaoSubGrupoDTO
    {
        private int _CodigoObservacao;
        private string _Subgrupo;
        
        public int CodigoObservacao
        {
            get { return _CodigoObservacao; }
            set { _CodigoObservacao = value; }
        }

        public string Subgrupo
        {
            get { return _Subgrupo; }
            set { _Subgrupo = value; }
        }
    }
}
