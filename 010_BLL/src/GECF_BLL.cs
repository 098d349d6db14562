/*
 * Prints queued sales. Each queue command from GECF_DAL yields the sales for its NSU and the
 * configured starting store number, and each sale is printed through its own EcfBLL. The command's
 * TEF flags, coupon number, remote connection and sale GUID are copied onto the sale, and DLL TEF
 * sales load their client slips first. Vender runs with queue clearing enabled, and an empty queue
 * throws.
 */
using System;
using Model;
using DAL;
using System.Data.OleDb;
using RenbeTia;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace BLL
{
    [Serializable]
    public class GECF_BLL : IDisposable
    {
        private ClasseFuncoesGerais _comCls;
        private GECF_DAL _dal;

        /// <summary>
        /// Holds only the EcfBLL of the sale in progress, so DesativarEcf can reach its device
        /// while printing. It is set back to null after each sale.
        /// </summary>
        private EcfBLL _ecfBll;
        
        public GECF_BLL(ClasseFuncoesGerais comCls)
        {
            _comCls = comCls;
            _dal = new GECF_DAL(comCls);
        }

        public void ImprimirVenda()
        {
            var comandos = _dal.GetComandos();
            if (comandos.Count == 0)
            {
                throw new Exception("Não possui mais impressão.");
            }
            foreach (GECFComandos comando in comandos)
            {
                var vendas = _dal.GetVenda(comando.Nsu, Convert.ToInt32(Config.NumeroLojaIni));

                foreach (Venda venda in vendas)
                {
                    _ecfBll = new EcfBLL(true, _comCls);
                    venda.TipoTef = comando.TipoTef;
                    venda.IsTef = comando.Tef;
                    venda.IsTefPorDll = comando.TefPorDll;
                    venda.NumCupom = comando.NumCupom;
                    venda.ConexaoGecfRemoto = comando.StringConexao;
                    venda.GuidVendaGravar = comando.GuidVendaGravar;
                    if (venda.IsTefPorDll)
                    {
                        _dal.GetViasCliente(venda);
                    }
                    _ecfBll.Vender(venda, true);
                    // The dispose and reset happen only after Vender succeeds. A throw leaves
                    // _ecfBll set for DesativarEcf and stops processing the remaining commands and
                    // sales.
                    _ecfBll.Dispose();
                    _ecfBll = null;
                    // Forces a collection and waits for finalizers before the next sale creates a
                    // new EcfBLL.
                    GC.Collect();
                    GC.WaitForPendingFinalizers();
                }
                
            }
        }

        public void DesativarEcf()
        {
            if (_ecfBll != null)
            {
                _ecfBll.DesativarEcf();
            }
        }

        public void Dispose()
        {
            DesativarEcf();
        }
    }
}
