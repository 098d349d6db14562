/*
 * Holds one employee's code, name, password string and a permissions object, exposed through plain
 * get/set properties.
 */
namespace ComandaEletronica.DTO
{
    public class FuncionarioDTO
    {
        private int _CodigoFuncionario;
        private string _NomeFuncionario;
        private string _Senha;
        /// <summary>
        /// No constructor creates this object, so Permissoes is null until it is assigned, and
        /// readers must check for that.
        /// </summary>
        private PermissoesDTO _Permissoes;

        public int CodigoFuncionario
        {
            get { return _CodigoFuncionario; }
            set { _CodigoFuncionario = value; }
        }

        public string NomeFuncionario
        {
            get { return _NomeFuncionario; }
            set { _NomeFuncionario = value; }
        }

        public string Senha
        {
            get { return _Senha; }
            set { _Senha = value; }
        }

        public PermissoesDTO Permissoes
        {
            get { return _Permissoes; }
            set { _Permissoes = value; }
        }
    }
}
