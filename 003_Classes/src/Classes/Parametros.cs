/*
 * Process-wide mutable state shared through public static fields; any code can read or overwrite
 * them, with no locking, so access from several threads needs outside coordination.
 */
using System;
using Classes;
using System.Windows.Forms;
using System.Data;

namespace Classes
{
    public static class Parametros
    {
        public static string _versao;     
        /// <summary>
        /// Null until a licence is stored; readers must check before use.
        /// </summary>
        public static LicencaMisterChef _licencaMisterChef = null;
        public static bool _backupCompleted = false;
        public static bool _atualizadoSucesso = false;
        /// <summary>
        /// Both times stay DateTime.MinValue until assigned.
        /// </summary>
        public static DateTime _startTime;
        public static DateTime _endTime;
        public static string _selectedLoja;
        public static DataSet _DataSetMemoria = null; //dataset de uso geral
        public static string _nomeUsuarioLogado;
        public static bool _bloqueadoAtualizacao = false;
        public static listProdutosAtualizados _produtosAtualizados = null;
        public static DateTime _dataServidor;
        public static bool _finalizouComErro = false;
        public static bool _isMasterUserLogged = false;
        public static bool _isServidorBancoDados = false; //Variavel que define se existe conexao com o servidor do banco de dados
    }
}
