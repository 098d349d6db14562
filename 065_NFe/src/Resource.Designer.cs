namespace NFe {
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    internal class Resource {
        
        private static global::System.Resources.ResourceManager resourceMan;
        
        private static global::System.Globalization.CultureInfo resourceCulture;
        
        [global::System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")]
        internal Resource() {
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (object.ReferenceEquals(resourceMan, null)) {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("NFe.Resource", typeof(Resource).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture {
            get {
                return resourceCulture;
            }
            set {
                resourceCulture = value;
            }
        }
        
        internal static string MGS_CampoBloqueado {
            get {
                return ResourceManager.GetString("MGS_CampoBloqueado", resourceCulture);
            }
        }
        
        internal static string MGS_CampoObrigatorio {
            get {
                return ResourceManager.GetString("MGS_CampoObrigatorio", resourceCulture);
            }
        }
        
        internal static string MGS_CancelamentoContasAPagarTipoNota {
            get {
                return ResourceManager.GetString("MGS_CancelamentoContasAPagarTipoNota", resourceCulture);
            }
        }
        
        internal static string MGS_CEPInvalido {
            get {
                return ResourceManager.GetString("MGS_CEPInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_ChaveAcesso {
            get {
                return ResourceManager.GetString("MGS_ChaveAcesso", resourceCulture);
            }
        }
        
        internal static string MGS_ChaveAcessoInvalida {
            get {
                return ResourceManager.GetString("MGS_ChaveAcessoInvalida", resourceCulture);
            }
        }

        internal static string MGS_CNPJInvalido {
            get {
                return ResourceManager.GetString("MGS_CNPJInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_ConfiguracoesObrigatorio {
            get {
                return ResourceManager.GetString("MGS_ConfiguracoesObrigatorio", resourceCulture);
            }
        }
        
        internal static string MGS_CPF_CNPJInvalido {
            get {
                return ResourceManager.GetString("MGS_CPF_CNPJInvalido", resourceCulture);
            }
        }
              
        internal static string MGS_DadosNFeObrigatorio {
            get {
                return ResourceManager.GetString("MGS_DadosNFeObrigatorio", resourceCulture);
            }
        }
        
        internal static string MGS_DataEmissaoMaiorQueAtual {
            get {
                return ResourceManager.GetString("MGS_DataEmissaoMaiorQueAtual", resourceCulture);
            }
        }
        
        internal static string MGS_DataEntradaSaidaInvalida {
            get {
                return ResourceManager.GetString("MGS_DataEntradaSaidaInvalida", resourceCulture);
            }
        }
        
        internal static string MGS_DestinatarioIsentoDeInscricaoComInscricaoPreenchida {
            get {
                return ResourceManager.GetString("MGS_DestinatarioIsentoDeInscricaoComInscricaoPreenchida", resourceCulture);
            }
        }
        
        internal static string MGS_DestinatarioRemetenteObrigatorio {
            get {
                return ResourceManager.GetString("MGS_DestinatarioRemetenteObrigatorio", resourceCulture);
            }
        }
        
        internal static string MGS_EfetuarCreditoContaClienteTipoNota {
            get {
                return ResourceManager.GetString("MGS_EfetuarCreditoContaClienteTipoNota", resourceCulture);
            }
        }
        
        internal static string MGS_EmailInvalido {
            get {
                return ResourceManager.GetString("MGS_EmailInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_ModeloCupomReferenciado {
            get {
                return ResourceManager.GetString("MGS_ModeloCupomReferenciado", resourceCulture);
            }
        }
        
        internal static string MGS_ModeloNotaFiscalInvalido {
            get {
                return ResourceManager.GetString("MGS_ModeloNotaFiscalInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_PlacaInvalida {
            get {
                return ResourceManager.GetString("MGS_PlacaInvalida", resourceCulture);
            }
        }
               
        internal static string MGS_SelecioneTipoNota {
            get {
                return ResourceManager.GetString("MGS_SelecioneTipoNota", resourceCulture);
            }
        }
        
        internal static string MGS_TelefoneInvalido {
            get {
                return ResourceManager.GetString("MGS_TelefoneInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_TipoDocumentoInvalido {
            get {
                return ResourceManager.GetString("MGS_TipoDocumentoInvalido", resourceCulture);
            }
        }
        
        internal static string MGS_TransporteObrigatorio {
            get {
                return ResourceManager.GetString("MGS_TransporteObrigatorio", resourceCulture);
            }
        }

        internal static string MSG_AlterarFicha {
            get {
                return ResourceManager.GetString("MSG_AlterarFicha", resourceCulture);
            }
        }
        
        internal static string MSG_CadastrarMaisFichas {
            get {
                return ResourceManager.GetString("MSG_CadastrarMaisFichas", resourceCulture);
            }
        }
        
        internal static string MSG_CancelarOperacao {
            get {
                return ResourceManager.GetString("MSG_CancelarOperacao", resourceCulture);
            }
        }
        
        internal static string MSG_CFOPInterestadualInformadoEmOperacaoEstadual {
            get {
                return ResourceManager.GetString("MSG_CFOPInterestadualInformadoEmOperacaoEstadual", resourceCulture);
            }
        }
        
        internal static string MSG_CupomReferenciado {
            get {
                return ResourceManager.GetString("MSG_CupomReferenciado", resourceCulture);
            }
        }
        
        internal static string MSG_CupomReferenciadoComSucesso {
            get {
                return ResourceManager.GetString("MSG_CupomReferenciadoComSucesso", resourceCulture);
            }
        }
        
        internal static string MSG_DesejaExcluirCupom {
            get {
                return ResourceManager.GetString("MSG_DesejaExcluirCupom", resourceCulture);
            }
        }
        
        internal static string MSG_DesejaExcluirNotaFiscal {
            get {
                return ResourceManager.GetString("MSG_DesejaExcluirNotaFiscal", resourceCulture);
            }
        }
        
        internal static string MSG_DestinatarioNaoInformado {
            get {
                return ResourceManager.GetString("MSG_DestinatarioNaoInformado", resourceCulture);
            }
        }
        
        internal static string MSG_EmissaoNFeSucesso {
            get {
                return ResourceManager.GetString("MSG_EmissaoNFeSucesso", resourceCulture);
            }
        }
        
        internal static string MSG_EncerrarAplicativo {
            get {
                return ResourceManager.GetString("MSG_EncerrarAplicativo", resourceCulture);
            }
        }
        
        internal static string MSG_EncerrarTela {
            get {
                return ResourceManager.GetString("MSG_EncerrarTela", resourceCulture);
            }
        }
        
        internal static string MSG_ExcluirFicha {
            get {
                return ResourceManager.GetString("MSG_ExcluirFicha", resourceCulture);
            }
        }
        
        internal static string MSG_FechamentoCaixaSucesso {
            get {
                return ResourceManager.GetString("MSG_FechamentoCaixaSucesso", resourceCulture);
            }
        }
        
        internal static string MSG_InformeTipoBusca {
            get {
                return ResourceManager.GetString("MSG_InformeTipoBusca", resourceCulture);
            }
        }
        
        internal static string MSG_LimparTela {
            get {
                return ResourceManager.GetString("MSG_LimparTela", resourceCulture);
            }
        }
        
        internal static string MSG_NaoHaRegistroParaAlteracao {
            get {
                return ResourceManager.GetString("MSG_NaoHaRegistroParaAlteracao", resourceCulture);
            }
        }
        
        internal static string MSG_NaoHaRegistroParaExclusao {
            get {
                return ResourceManager.GetString("MSG_NaoHaRegistroParaExclusao", resourceCulture);
            }
        }
        
        internal static string MSG_NCMQuantidadeInvalida {
            get {
                return ResourceManager.GetString("MSG_NCMQuantidadeInvalida", resourceCulture);
            }
        }
        
        internal static string MSG_NenhumRegistroEncontrado {
            get {
                return ResourceManager.GetString("MSG_NenhumRegistroEncontrado", resourceCulture);
            }
        }
        
        internal static string MSG_NotaFiscalReferenciada {
            get {
                return ResourceManager.GetString("MSG_NotaFiscalReferenciada", resourceCulture);
            }
        }
        
        internal static string MSG_NotaFiscalValidadaSucesso {
            get {
                return ResourceManager.GetString("MSG_NotaFiscalValidadaSucesso", resourceCulture);
            }
        }
        
        internal static string MSG_PadraoTituloMsgboxNFe {
            get {
                return ResourceManager.GetString("MSG_PadraoTituloMsgboxNFe", resourceCulture);
            }
        }
        
        internal static string MSG_PerderDados {
            get {
                return ResourceManager.GetString("MSG_PerderDados", resourceCulture);
            }
        }
        
        internal static string MSG_ProdutoBloqueado {
            get {
                return ResourceManager.GetString("MSG_ProdutoBloqueado", resourceCulture);
            }
        }
        
        internal static string MSG_ProdutoCFOPDigitoInicialInvalido {
            get {
                return ResourceManager.GetString("MSG_ProdutoCFOPDigitoInicialInvalido", resourceCulture);
            }
        }
        
        internal static string MSG_ProdutoCFOPInvalidoPorFinalidade {
            get {
                return ResourceManager.GetString("MSG_ProdutoCFOPInvalidoPorFinalidade", resourceCulture);
            }
        }
        
        internal static string MSG_ProdutoNaoEncontrado {
            get {
                return ResourceManager.GetString("MSG_ProdutoNaoEncontrado", resourceCulture);
            }
        }

		internal static string MSG_ProdutoNaoPermiteValorFracionado
		{
			get
			{
				return ResourceManager.GetString("MSG_ProdutoNaoPermiteValorFracionado", resourceCulture);
			}
		}

        internal static string MSG_SelecioneUmRegistro {
            get {
                return ResourceManager.GetString("MSG_SelecioneUmRegistro", resourceCulture);
            }
        }
        
        internal static string MSG_SelecioneUmRegistroParaAlteracao {
            get {
                return ResourceManager.GetString("MSG_SelecioneUmRegistroParaAlteracao", resourceCulture);
            }
        }
        
        internal static string MSG_SelecioneUmRegistroParaExclusao {
            get {
                return ResourceManager.GetString("MSG_SelecioneUmRegistroParaExclusao", resourceCulture);
            }
        }
        
        internal static string MSG_TrocoExtraInvalido {
            get {
                return ResourceManager.GetString("MSG_TrocoExtraInvalido", resourceCulture);
            }
        }
        
        internal static string MSG_UseUmCriterio {
            get {
                return ResourceManager.GetString("MSG_UseUmCriterio", resourceCulture);
            }
        }
        
        internal static string MSG_Validacao {
            get {
                return ResourceManager.GetString("MSG_Validacao", resourceCulture);
            }
        }
        
        internal static string MSG_ValidacaoDocsReferenciadosObrigatorio {
            get {
                return ResourceManager.GetString("MSG_ValidacaoDocsReferenciadosObrigatorio", resourceCulture);
            }
        }
        
        internal static string MSG_ValidacaoNFe {
            get {
                return ResourceManager.GetString("MSG_ValidacaoNFe", resourceCulture);
            }
        }
    }
}
