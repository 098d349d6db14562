/*
 * Checks an employee login. Code 9999 goes to RetornaMasterPassword; for any other code the stored
 * password is looked up, trimmed, passed through CriptografaMisterChef and compared
 * case-insensitively with the one sent. A missing login, or any exception (which is logged), gives
 * false.
 */
using ClassesMisterChefNet;
using PedidosOnline.Data;
using System;

namespace PedidosOnline.Business
{
    public class Seguranca
    {
        ClasseFuncoesGerais m_ComCLS;
        ClasseSegurancaInterna m_Criptografia;

        SegurancaData m_SegurancaDataService;

        /// <summary>
        /// Configures the helper it creates; the other constructor leaves that to the caller.
        /// </summary>
        public Seguranca() : this(new ClasseFuncoesGerais()) {
            m_ComCLS.ConfiguracaoMrCHEF(false, false);
        }

        public Seguranca(ClasseFuncoesGerais ComCLS)
        {
            m_ComCLS = ComCLS;
            m_Criptografia = new ClasseSegurancaInterna();
            m_SegurancaDataService = new SegurancaData();
        }

        public Boolean AutenticarFuncionario(Common.LoginDTO login)
        {
            try
            {
                if (login.Codigo == 9999)
                    return m_ComCLS.RetornaMasterPassword(login.Senha);

                var loginMC = m_SegurancaDataService.ObterLogin(login.Codigo);
                return loginMC != null ? m_Criptografia.CriptografaMisterChef(loginMC.Senha.Trim(), false).ToUpper() == login.Senha.ToUpper() : false;
            }
            catch (Exception e)
            {
                m_ComCLS.cErro.GravaLogErro(e.GetInception(), null);
            }

            return false;
        }
    }
}
