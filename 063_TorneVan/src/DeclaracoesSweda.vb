''' <summary>
''' Declarations of the Sweda fiscal printer driver (CONVECF.DLL, set up by C:\Sweda\CONVERSOR.INI).
''' Strings are passed as Visual Basic passes them to a DLL: the driver writes its answers into
''' the space-filled strings in place. 1 = OK.
''' </summary>
Public Module DeclaracoesSweda
    Public Declare Function ECF_AbreComprovanteNaoFiscalVinculado Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_AbreCupomMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_UltimoItemVendido Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_AbrePortaSerial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_AbreRecebimentoNaoFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_AbreRelatorioGerencialMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_AcionaGaveta Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_AtivaDesativaCorteProximoMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_CGC_IE Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_CancelaCupom Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_CancelaItemGenerico Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_CancelaRecebimentoNaoFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_Cancelamentos Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_ContadorComprovantesCreditoMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_ContadorCupomFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_ContadorRelatoriosGerenciaisMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_DadosUltimaReducao Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_DadosUltimaReducaoMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_DataHoraGravacaoUsuarioSWBasicoMFAdicional Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_DataHoraImpressora Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_DataHoraReducao Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_DataMovimento Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_DownloadMF Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_DownloadMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function ECF_EfetuaFormaPagamento Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_EfetuaFormaPagamentoMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String) As Integer
    Public Declare Function ECF_EfetuaRecebimentoNaoFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_EstornoNaoFiscalVinculadoMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_FechaComprovanteNaoFiscalVinculado Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_FechaPortaSerial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_FechaRecebimentoNaoFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_FechaRelatorioGerencial Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_FlagsFiscais Lib "CONVECF.DLL" (ByRef p1 As Integer) As Integer
    Public Declare Function ECF_FlagsFiscais3MFD Lib "CONVECF.DLL" (ByRef p1 As Integer) As Integer
    Public Declare Function ECF_GrandeTotal Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_HabilitaDesabilitaRetornoEstendidoMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_IniciaFechamentoCupom Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalDataMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalReducaoMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalSerialDataMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_LeituraMemoriaFiscalSerialReducaoMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_LeituraX Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_MapaResumo Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_MarcaModeloTipoImpressoraMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_NomeiaRelatorioGerencialMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_NumeroCaixa Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_NumeroCupom Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_NumeroOperacoesNaoFiscais Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_NumeroReducoes Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_NumeroSerieMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_NumeroSubstituicoesProprietario Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_PalavraStatus Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_ProgramaHorarioVerao Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_ProgramaTruncamento Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_RecebimentoNaoFiscal Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String) As Integer
    Public Declare Function ECF_ReducaoZ Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_RelatorioGerencial Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_RelatorioTipo60Analitico Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_RelatorioTipo60Mestre Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_ReproduzirMemoriaFiscalMFD Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String) As Integer
    Public Declare Function ECF_RetornoAliquotas Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_RetornoImpressoraMFD Lib "CONVECF.DLL" (ByRef p1 As Integer, ByRef p2 As Integer, ByRef p3 As Integer, ByRef p4 As Integer) As Integer
    Public Declare Function ECF_Sangria Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_StatusEstendidoMFD Lib "CONVECF.DLL" (ByRef p1 As Integer) As Integer
    Public Declare Function ECF_SubTotal Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_Suprimento Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String) As Integer
    Public Declare Function ECF_TerminaFechamentoCupom Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_TotalizaRecebimentoMFD Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_UsaComprovanteNaoFiscalVinculado Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_UsaComprovanteNaoFiscalVinculadoTEF Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_VendaBruta Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_VendeItemDepartamento Lib "CONVECF.DLL" (ByVal p1 As String, ByVal p2 As String, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String, ByVal p9 As String) As Integer
    Public Declare Function ECF_Verifica20DescricaoFormasPagamento Lib "CONVECF.DLL" (ByVal p1 As System.Text.StringBuilder) As Integer
    Public Declare Function ECF_VerificaEstadoGaveta Lib "CONVECF.DLL" (ByRef p1 As Integer) As Integer
    Public Declare Function ECF_VerificaHorarioVerao Lib "CONVECF.DLL" (ByVal p1 As System.Text.StringBuilder) As Integer
    Public Declare Function ECF_VerificaImpressoraLigada Lib "CONVECF.DLL" () As Integer
    Public Declare Function ECF_VerificaIndiceAliquotasIss Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_VerificaRelatorioGerencialMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_VersaoFirmwareMFD Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
    Public Declare Function ECF_ZAUTO Lib "CONVECF.DLL" (ByVal p1 As String) As Integer
End Module
