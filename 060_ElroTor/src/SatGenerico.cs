/*
 * Wraps a SAT native library loaded from a given path. The constructor resolves fifteen named
 * exports into typed delegates, and each public method unpacks its request object into the
 * matching delegate's arguments. Every call converts the request's NumeroSessao with ToInt and
 * receives an IntPtr from the native side. It turns that IntPtr into a string with
 * ConverteIntPtrToString and passes the string to the constructor of the matching Retorno type.
 * The delegate fields, set once here, are the only state shared between calls.
 */
using RenroNex.Helpers;
using System;
using RenroNex.Converter;
using RenroNex.Extensions;

namespace ElroTor
{
	public class SatGenerico
	{
		/// <summary>
		/// dllSat is passed to InteropHelper.CarregarFuncao for every export. Each export name
		/// string must match the native export exactly, and each delegate type must match that
		/// export's parameter order and types.
		/// </summary>
		public SatGenerico(string dllSat)
		{
			_ativarSAT = (AtivarSATDelegate)InteropHelper.CarregarFuncao<AtivarSATDelegate>(dllSat, "AtivarSAT");
			_comunicarCertificadoICPBRASIL = (ComunicarCertificadoICPBRASILDelegate)InteropHelper.CarregarFuncao<ComunicarCertificadoICPBRASILDelegate>(dllSat, "ComunicarCertificadoICPBRASIL");
			_enviarDadosVenda = (EnviarDadosVendaDelegate)InteropHelper.CarregarFuncao<EnviarDadosVendaDelegate>(dllSat, "EnviarDadosVenda");
			_cancelarUltimaVenda = (CancelarUltimaVendaDelegate)InteropHelper.CarregarFuncao<CancelarUltimaVendaDelegate>(dllSat, "CancelarUltimaVenda");
			_consultarSAT = (ConsultarSATDelegate)InteropHelper.CarregarFuncao<ConsultarSATDelegate>(dllSat, "ConsultarSAT");
			_testeFimAFim = (TesteFimAFimDelegate)InteropHelper.CarregarFuncao<TesteFimAFimDelegate>(dllSat, "TesteFimAFim");
			_consultarStatusOperacional = (ConsultarStatusOperacionalDelegate)InteropHelper.CarregarFuncao<ConsultarStatusOperacionalDelegate>(dllSat, "ConsultarStatusOperacional");
			_consultarNumeroSessao = (ConsultarNumeroSessaoDelegate)InteropHelper.CarregarFuncao<ConsultarNumeroSessaoDelegate>(dllSat, "ConsultarNumeroSessao");
			_configurarInterfaceDeRede = (ConfigurarInterfaceDeRedeDelegate)InteropHelper.CarregarFuncao<ConfigurarInterfaceDeRedeDelegate>(dllSat, "ConfigurarInterfaceDeRede");
			_associarAssinatura = (AssociarAssinaturaDelegate)InteropHelper.CarregarFuncao<AssociarAssinaturaDelegate>(dllSat, "AssociarAssinatura");
			_atualizarSoftwareSAT = (AtualizarSoftwareSATDelegate)InteropHelper.CarregarFuncao<AtualizarSoftwareSATDelegate>(dllSat, "AtualizarSoftwareSAT");
			_extrairLogs = (ExtrairLogsDelegate)InteropHelper.CarregarFuncao<ExtrairLogsDelegate>(dllSat, "ExtrairLogs");
			_bloquearSAT = (BloquearSATDelegate)InteropHelper.CarregarFuncao<BloquearSATDelegate>(dllSat, "BloquearSAT");
			_desbloquearSAT = (DesbloquearSATDelegate)InteropHelper.CarregarFuncao<DesbloquearSATDelegate>(dllSat, "DesbloquearSAT");
			_trocarCodigoDeAtivacao = (TrocarCodigoDeAtivacaoDelegate)InteropHelper.CarregarFuncao<TrocarCodigoDeAtivacaoDelegate>(dllSat, "TrocarCodigoDeAtivacao");
		}

		/// <summary>
		/// SubComando, CodigoAtivacao, CnpjContribuinte and UF go to the native call in that order.
		/// UF must fit the delegate's int cUF parameter.
		/// </summary>
		public RetornoAtivacao AtivarSAT(Ativacao ativacao)
		{
			// NumeroSessao is converted to int because the native functions take a 32-bit session
			// number.
			var retorno = _ativarSAT(ativacao.NumeroSessao.ToInt(), ativacao.SubComando, ativacao.CodigoAtivacao, ativacao.CnpjContribuinte, ativacao.UF);

			return new RetornoAtivacao(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Sends the certificate text as given, after the session number and activation code.
		/// </summary>
		public RetornoComunicacaoCertificado ComunicarCertificadoICPBrasil(ComunicacaoCertificado comunicacaoCertificado)
		{
			var retorno = _comunicarCertificadoICPBRASIL(comunicacaoCertificado.NumeroSessao.ToInt(),comunicacaoCertificado.CodigoAtivacao,comunicacaoCertificado.Certificado);

			return new RetornoComunicacaoCertificado(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// DadosVendaXML is passed unchanged as the third argument. Whatever the native side
		/// returns is handed to RetornoEnvioDadosVenda as a string.
		/// </summary>
		public RetornoEnvioDadosVenda EnviarDadosVenda(EnvioDadosVenda envioDadosVenda)
		{
			var retorno = _enviarDadosVenda(envioDadosVenda.NumeroSessao.ToInt(),envioDadosVenda.CodigoAtivacao,envioDadosVenda.DadosVendaXML);

			return new RetornoEnvioDadosVenda(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Chave identifies the sale to cancel and is passed before DadosCancelamentoXML. This
		/// matches the delegate's chaveCFeCancelado and dadosCancelamentoXml order.
		/// </summary>
		public RetornoCancelamentoUltimaVenda CancelarUltimaVenda(CancelamentoUltimaVenda cancelamentoUltimaVenda)
		{
			var retorno = _cancelarUltimaVenda(cancelamentoUltimaVenda.NumeroSessao.ToInt(),cancelamentoUltimaVenda.CodigoAtivacao,cancelamentoUltimaVenda.Chave,cancelamentoUltimaVenda.DadosCancelamentoXML);

			return new RetornoCancelamentoUltimaVenda(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// The only call here that sends just the session number, with no activation code.
		/// </summary>
		public RetornoConsultaSat ConsultarSAT(ConsultaSat consultaSat)
		{
			var retorno = _consultarSAT(consultaSat.NumeroSessao.ToInt());

			return new RetornoConsultaSat(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Uses the same request fields as a sale send but goes to the TesteFimAFim export, whose
		/// XML parameter is named for a fictitious sale.
		/// </summary>
		public RetornoTesteEnvioDadosVenda TesteFimAFim(TesteEnvioDadosVenda testeEnvioDadosVenda)
		{
			var retorno = _testeFimAFim(testeEnvioDadosVenda.NumeroSessao.ToInt(),testeEnvioDadosVenda.CodigoAtivacao,testeEnvioDadosVenda.DadosVendaXML);

			return new RetornoTesteEnvioDadosVenda(retorno.ConverteIntPtrToString());
		}

		public RetornoConsultaStatusOperacional ConsultarStatusOperacional(ConsultaStatusOperacional consultaStatusOperacional)
		{
			var retorno = _consultarStatusOperacional(consultaStatusOperacional.NumeroSessao.ToInt(),consultaStatusOperacional.CodigoAtivacao);

			return new RetornoConsultaStatusOperacional(retorno.ConverteIntPtrToString());
		}

		public RetornoConsultaNumeroSessao ConsultarNumeroSessao(ConsultaNumeroSessao consultaNumeroSessao)
		{
			// Two session numbers are passed here. The first identifies this request, and the
			// second, NumeroSessaoConsulta, is the earlier session whose result is being queried.
			var retorno = _consultarNumeroSessao(consultaNumeroSessao.NumeroSessao.ToInt(),consultaNumeroSessao.CodigoAtivacao,consultaNumeroSessao.NumeroSessaoConsulta.ToInt());

			return new RetornoConsultaNumeroSessao(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// DadosConfiguracaoXML is passed as the third argument, after the session number and
		/// activation code.
		/// </summary>
		public RetornoConfiguracaoInterfaceRede ConfigurarInterfaceDeRede(ConfiguracaoInterfaceRede configuracaoInterfaceRede)
		{
			var retorno = _configurarInterfaceDeRede(configuracaoInterfaceRede.NumeroSessao.ToInt(),configuracaoInterfaceRede.CodigoAtivacao,configuracaoInterfaceRede.DadosConfiguracaoXML);

			return new RetornoConfiguracaoInterfaceRede(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Passes CnpjDesenvolvedoraECliente and AssinaturaCnpj as the two strings after the
		/// activation code.
		/// </summary>
		public RetornoAssociacaoAssinatura AssociarAssinatura(AssociacaoAssinatura associacaoAssinatura)
		{
			var retorno = _associarAssinatura(associacaoAssinatura.NumeroSessao.ToInt(),associacaoAssinatura.CodigoAtivacao,associacaoAssinatura.CnpjDesenvolvedoraECliente,associacaoAssinatura.AssinaturaCnpj);

			return new RetornoAssociacaoAssinatura(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Sends only the session number and activation code, as do ExtrairLogs, BloquearSAT and
		/// DesbloquearSAT.
		/// </summary>
		public RetornoAtualizacaoSoftware AtualizarSoftwareSAT(AtualizacaoSoftware atualizacaoSoftware)
		{
			var retorno = _atualizarSoftwareSAT(atualizacaoSoftware.NumeroSessao.ToInt(),atualizacaoSoftware.CodigoAtivacao);

			return new RetornoAtualizacaoSoftware(retorno.ConverteIntPtrToString());
		}

		public RetornoExtracaoLog ExtrairLogs(ExtracaoLog extracaoLog)
		{
			var retorno = _extrairLogs(extracaoLog.NumeroSessao.ToInt(),extracaoLog.CodigoAtivacao);

			return new RetornoExtracaoLog(retorno.ConverteIntPtrToString());
		}

		public RetornoBloqueio BloquearSAT(Bloqueio bloqueio)
		{
			var retorno = _bloquearSAT(bloqueio.NumeroSessao.ToInt(),bloqueio.CodigoAtivacao);

			return new RetornoBloqueio(retorno.ConverteIntPtrToString());
		}

		public RetornoDesbloqueio DesbloquearSAT(Desbloqueio desbloqueio)
		{
			var retorno = _desbloquearSAT(desbloqueio.NumeroSessao.ToInt(),desbloqueio.CodigoAtivacao);

			return new RetornoDesbloqueio(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Opcao is passed as an int between the current code and the two new-code strings.
		/// NovoCodigo and ConfirmacaoCodigo follow in that order.
		/// </summary>
		public RetornoAlteracaoCodigoAtivacao TrocarCodigoDeAtivacao(AlteracaoCodigoAtivacao alteracaoCodigoAtivacao)
		{
			var retorno = _trocarCodigoDeAtivacao(alteracaoCodigoAtivacao.NumeroSessao.ToInt(),alteracaoCodigoAtivacao.CodigoAtivacao,alteracaoCodigoAtivacao.Opcao,alteracaoCodigoAtivacao.NovoCodigo,alteracaoCodigoAtivacao.ConfirmacaoCodigo);

			return new RetornoAlteracaoCodigoAtivacao(retorno.ConverteIntPtrToString());
		}

		/// <summary>
		/// Assigned once in the constructor and only read afterwards. Each field holds a function
		/// resolved from dllSat.
		/// </summary>
		private AtivarSATDelegate _ativarSAT;
		private ComunicarCertificadoICPBRASILDelegate _comunicarCertificadoICPBRASIL;
		private EnviarDadosVendaDelegate _enviarDadosVenda;
		private CancelarUltimaVendaDelegate _cancelarUltimaVenda;
		private ConsultarSATDelegate _consultarSAT;
		private TesteFimAFimDelegate _testeFimAFim;
		private ConsultarStatusOperacionalDelegate _consultarStatusOperacional;
		private ConsultarNumeroSessaoDelegate _consultarNumeroSessao;
		private ConfigurarInterfaceDeRedeDelegate _configurarInterfaceDeRede;
		private AssociarAssinaturaDelegate _associarAssinatura;
		private AtualizarSoftwareSATDelegate _atualizarSoftwareSAT;
		private ExtrairLogsDelegate _extrairLogs;
		private BloquearSATDelegate _bloquearSAT;
		private DesbloquearSATDelegate _desbloquearSAT;
		private TrocarCodigoDeAtivacaoDelegate _trocarCodigoDeAtivacao;

		#region Delegates

		/// <summary>
		/// Each delegate returns an IntPtr that the methods above turn into a string. The parameter
		/// order here is the order the native call receives, so reordering parameters changes which
		/// value lands where.
		/// </summary>
		public delegate IntPtr AssociarAssinaturaDelegate(int numeroSessao, string codAtivacao, string cnpjValue,
			string assinaturaCNPJs);

		public delegate IntPtr AtivarSATDelegate(
			int numeroSessao,
			int subComando,
			string codigoDeAtivacao,
			string cnpjContribuinte,
			int cUF);

		public delegate IntPtr AtualizarSoftwareSATDelegate(int numeroSessao, string codigoDeAtivacao);

		public delegate IntPtr BloquearSATDelegate(int numeroSessao, string codigoDeAtivacao);

		public delegate IntPtr CancelarUltimaVendaDelegate(int numeroSessao, string codigoDeAtivacao,
			string chaveCFeCancelado, string dadosCancelamentoXml);

		public delegate IntPtr ComunicarCertificadoICPBRASILDelegate(
			int numeroSessao,
			string codigoDeAtivacao,
			string certificadoICPBRASIL);

		public delegate IntPtr ConfigurarInterfaceDeRedeDelegate(int numeroSessao, string codigoDeAtivacao,
			string dadosConfiguracaoXml);

		/// <summary>
		/// cNumeroDeSessao receives NumeroSessaoConsulta.
		/// </summary>
		public delegate IntPtr ConsultarNumeroSessaoDelegate(
			int numeroSessao,
			string codAtivacao,
			int cNumeroDeSessao);

		public delegate IntPtr ConsultarSATDelegate(int numeroSessao);

		public delegate IntPtr ConsultarStatusOperacionalDelegate(int numeroSessao, string codigoDeAtivacao);

		public delegate IntPtr DesbloquearSATDelegate(int numeroSessao, string codigoDeAtivacao);

		public delegate IntPtr EnviarDadosVendaDelegate(int numeroSessao,
			string codigoDeAtivacao,
			string dadosVendaXml);

		public delegate IntPtr ExtrairLogsDelegate(int numeroSessao, string codigoDeAtivacao);

		/// <summary>
		/// Receives the request's DadosVendaXML as dadosVendaFicticiaXml.
		/// </summary>
		public delegate IntPtr TesteFimAFimDelegate(
			int numeroSessao,
			string codigoDeAtivacao,
			string dadosVendaFicticiaXml);

		public delegate IntPtr TrocarCodigoDeAtivacaoDelegate(
			int numeroSessao,
			string codigoDeAtivacao,
			int opcao,
			string novoCodigoDeAtivacao,
			string confirmacaoDoCodigoDeAtivacao);
		#endregion
	}
}
