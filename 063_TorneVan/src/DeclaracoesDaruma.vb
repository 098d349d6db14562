''' <summary>
''' Declarations of the Daruma fiscal printer framework (DarumaFrameWork.dll, set up by
''' DarumaFrameWork.xml). Strings are passed as Visual Basic passes them to a DLL: the framework
''' writes its answers into the space-filled strings in place. 1 = OK.
''' </summary>
Public Module DeclaracoesDaruma
    Public Declare Function confCadastrarPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function confDesabilitarHorarioVerao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function confHabilitarHorarioVerao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function eAbrirGaveta_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function eAcionarGuilhotina_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function eFecharSerial_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function eInterpretarRetorno_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function eMemoriaFiscal_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function eRetornarAvisoErroUltimoCMD_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function eTEF_SetarFoco_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iCCDAbrirSimplificado_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function iCCDFechar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCCDImprimirTexto_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iCFAbrir_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function iCFCancelarItem_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iCFCancelar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCFEfetuarPagamentoFormatado_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iCFEncerrarConfigMsg_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iCFIdentificarConsumidor_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function iCFTotalizarCupom_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iCFVender_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String) As Integer
    Public Declare Function iCNFAbrirPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCNFCancelar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCNFEfetuarPagamentoFormatado_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iCNFEncerrarPadrao_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iCNFEncerrar_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iCNFReceberSemDesc_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iCNFReceber_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function iCNFTotalizarComprovante_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iLeituraX_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iMFLerSerial_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iMFLer_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iRGAbrir_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iRGFechar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function iRGImprimirTexto_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function iReducaoZ_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iSangria_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iSuprimento_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function iTEF_Fechar_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function rCFSubTotal_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rCFVerificarStatus_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function rCodigoModeloFiscal_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rConsultaStatusImpressoraInt_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByRef p2 As Integer) As Integer
    Public Declare Function rDataHoraImpressora_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function rEfetuarDownloadMFD_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function rEfetuarDownloadMF_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rGerarEspelhoMFD_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function rGerarMapaResumo_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function rGerarRelatorio_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function rLerAliquotas_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rLerDecimaisInt_ECF_Daruma Lib "DarumaFrameWork.dll" (ByRef p1 As Integer, ByRef p2 As Integer) As Integer
    Public Declare Function rLerMeiosPagto_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As System.Text.StringBuilder) As Integer
    Public Declare Function rLerRG_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rRetornarInformacao_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function rStatusGaveta_ECF_Daruma Lib "DarumaFrameWork.dll" (ByRef p1 As Integer) As Integer
    Public Declare Function rStatusImpressoraBinario_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function rStatusImpressora_ECF_Daruma Lib "DarumaFrameWork.dll" (ByRef p1 As Integer) As Integer
    Public Declare Function rVerificarImpressoraLigada_ECF_Daruma Lib "DarumaFrameWork.dll" () As Integer
    Public Declare Function rVerificarReducaoZ_ECF_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
    Public Declare Function eDefinirProduto Lib "DarumaFrameWork.dll" Alias "eDefinirProduto_Daruma" (ByVal p1 As String) As Integer
    Public Declare Function regAlteraValorChave Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function regAlterarValor_Daruma Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function regRetornaValorChave_DarumaFramework Lib "DarumaFrameWork.dll" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function regVelocidade_MODEM_DarumaFramework Lib "DarumaFrameWork.dll" (ByVal p1 As String) As Integer
End Module
''' <summary>
''' The older Daruma driver's registry settings, which DARUMA_FW calls through DARUMA32.
''' </summary>
Partial Module DARUMA32
    Public Declare Function Daruma_Registry_AlteraRegistry Lib "Daruma32.dll" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function Daruma_Registry_ControlePorta Lib "Daruma32.dll" (ByVal p1 As String) As Integer
End Module
