/*
 * Loads tax-code reference lists from the database, one stored procedure per list: PIS/COFINS CST,
 * CFOP, ICMS CST and CSOSN. Each method follows the same sequence. It creates a new Conexao and
 * builds a stored-procedure command on its m_conn. It fills a DataSet through RetornaDataSet, maps
 * the rows of the first table to DTOs, and then closes the connection. The class keeps no state
 * between calls, so every call queries the database again.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Linq;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Enum;
using RenroNex.Extensions;

namespace NFe.Data
{
    public class TributoData
    {
        
        public List<PisCofinsCstDTO> ObterPisCofinsCst()
        {
            List<PisCofinsCstDTO> ListaCsts = null;

            var conn = new Conexao();
            SqlCommand cmdRetorno = conn.m_conn.CreateCommand();

            cmdRetorno.CommandText = "Produtos_Carrega_CST_PIS_COFINS_NFE";
            cmdRetorno.CommandType = System.Data.CommandType.StoredProcedure;

            var result = conn.RetornaDataSet(cmdRetorno);

            // The enum fields are unboxing casts, so those columns must come back as the enum's
            // underlying integer type and must not be null. A DBNull in them, or in
            // BloquearTipoCalculo, throws InvalidCastException. TipoCalculoPadrao is the only
            // nullable field: it passes through its string form and ToIntNullable into a nullable
            // enum.
            ListaCsts = result.Tables[0].Rows.Cast<System.Data.DataRow>().Select(dr => new PisCofinsCstDTO            
            {
                Codigo = dr["Código CST"].ToString(),
                Descricao = dr["Nome CST"].ToString(),
                CalculoAutomatico = (CalculoAutomaticoEnum)dr["CalculoAutomatico"],
                TipoCalculoPadrao = (TipoCalculoEnum?)dr["TipoCalculoPadrao"].ToString().ToIntNullable(),
                ObrigatoriedadeInformacoesFiscais = (ImposicaoEnum)dr["ObrigatoriedadeInformacoesFiscais"],
                BloquearTipoCalculo = Convert.ToBoolean(dr["BloquearTipoCalculo"]),
                Grupo = (GrupoPisCofinsEnum)dr["Grupo"]
            }).ToList();

            // The DataSet is already filled and disconnected, so closing here does not affect the
            // list being returned.
            conn.m_conn.Close();

            return ListaCsts;
        }

        public List<CfopDTO> ObterCFOPS()
        {
            var conn = new Conexao();
            SqlCommand cmdRetorno = conn.m_conn.CreateCommand();

            cmdRetorno.CommandText = "CFOP_Carrega_Grade";
            cmdRetorno.CommandType = System.Data.CommandType.StoredProcedure;

            var result = conn.RetornaDataSet(cmdRetorno);

            // The CFOP grid is mapped to code, description and the purpose used for NFe.
            var ListaCfops = result.Tables[0].Rows.Cast<System.Data.DataRow>()
                .Select(row => new CfopDTO
                {
                    Codigo = row["código cfop"].ToString(),
                    Descricao = row["NOME CFOP"].ToString(),
                    Finalidade = Convert.ToInt16(row["FinalidadeNFe"])
                }).ToList();


            conn.m_conn.Close();

            return ListaCfops;
        }

        public List<CstDTO> ObterCSTs()
        {
            List<CstDTO> Listacsts = new List<CstDTO>();

            var conn = new Conexao();
            SqlCommand cmdRetorno = conn.m_conn.CreateCommand();

            cmdRetorno.CommandText = "P_OBTER_CST_VENDA";
            cmdRetorno.CommandType = System.Data.CommandType.StoredProcedure;

            var result = conn.RetornaDataSet(cmdRetorno);

            // The text columns go through ToString, so a null in them does not throw. The
            // enum-cast columns do throw on null, as does ComporBaseCalculoNota, which
            // Convert.ToBoolean reads.
            Listacsts = result.Tables[0].Rows.Cast<System.Data.DataRow>().Select(dr =>
                new CstDTO
                {
                    Codigo = dr["Codigo"].ToString(),                    
                    Origem = dr["Origem"].ToString(),
                    DigitoCST = dr["DigitoCST"].ToString(),
                    Grupo = dr["Grupo"].ToString(),
                    CalculoAutomatico = (CalculoAutomaticoEnum)dr["CalculoAutomatico"],
                    ObrigatoriedadeBaseCalculo = (ImposicaoEnum)dr["ObrigatoriedadeBaseCalculo"],
                    ObrigatoriedadeReducaoBaseCalculo = (ImposicaoEnum)dr["ObrigatoriedadeReducaoBaseCalculo"],
                    ObrigatoriedadeAliquota = (ImposicaoEnum)dr["ObrigatoriedadeAliquota"],
                    OrdemTagXML = (OrdemTagXMLEnum)dr["OrdemTagXML"],
                    ComporBaseCalculoNota = Convert.ToBoolean(dr["ComporBaseCalculoNota"]),
                }).ToList();


            conn.m_conn.Close();

            return Listacsts;
        }


        public List<CsosnDTO> ObterCSOSN()
        {
            List<CsosnDTO> Listacsts = new List<CsosnDTO>();

            var conn = new Conexao();
            SqlCommand cmdRetorno = conn.m_conn.CreateCommand();

            cmdRetorno.CommandText = "P_OBTER_CSOSN_VENDA";
            cmdRetorno.CommandType = System.Data.CommandType.StoredProcedure;

            var result = conn.RetornaDataSet(cmdRetorno);

            // This is the Simples Nacional counterpart of ObterCSTs. It reads two Boolean flags
            // through Convert.ToBoolean, which accepts a bit or numeric column, with nonzero read
            // as true.
            Listacsts = result.Tables[0].Rows.Cast<System.Data.DataRow>().Select(dr =>
                new CsosnDTO
                {
                    Codigo = dr["Codigo"].ToString(),
                    Grupo = dr["Grupo"].ToString(),
                    HabilitaDadosICMS = Convert.ToBoolean(dr["HabilitaDadosICMS"]),
                    ObrigatoriedadeAliquotaCredito = (ImposicaoEnum) dr["ObrigatoriedadeAliquotaCredito"],
                    ObrigatoriedadeCreditoICMS = (ImposicaoEnum)dr["ObrigatoriedadeCreditoICMS"],
                    PadraoAliquotaCreditoLoja = Convert.ToBoolean(dr["PadraoAliquotaCreditoLoja"])
                }).ToList();


            conn.m_conn.Close();

            return Listacsts;
        }

        
    }
}
