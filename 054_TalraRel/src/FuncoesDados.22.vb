' Cancels the last receipt issued by the current sales screen, and shows or hides menu buttons
' along with their shortcuts. CupomDeleteUltimo reads the last receipt from a local stored
' procedure and rejects receipts that cannot be cancelled. It then asks for a password and a
' justification, and branches by system mode: SEFAZ NFC-e cancellation in Show mode, SAT CF-e
' cancellation in FarmaciaPopular mode, or ECF or non-ECF cancellation otherwise. A shared tail
' then updates stock, production, the last-deleted marker and the received-sale record. ECF_OK and
' the lazily built NFCe instance are module-wide state. ArmazenaTelaOriginal must run before
' VoltaTelaOriginal, because the restore only copies back what the save stored in FrmVendaORL.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports TorneVan
Imports EmissorEletronico
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports Util.Numero
Imports MisterChefCardapioTEF.MensagemTEF
Imports MisterChefCardapioTEF
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.Configuracoes
Partial Module FuncoesDados
    ''' <summary>
    ''' Backing field for NFCe; it stays Nothing until the property is first read.
    ''' </summary>
    Private m_NFCe As ClassesMisterChefNet.NotaFiscalNFCe

    ''' <summary>
    ''' The first read builds the NotaFiscalNFCe from ComCLS, and every later read returns that same
    ''' instance for the life of the module.
    ''' </summary>
    Private ReadOnly Property NFCe As ClassesMisterChefNet.NotaFiscalNFCe
        Get
            ' Created on first use, as the NFC-e screens do.
            If m_NFCe Is Nothing Then
                m_NFCe = New ClassesMisterChefNet.NotaFiscalNFCe(ComCLS)
            End If
            Return m_NFCe
        End Get
    End Property


    Public ECF_OK As Boolean

#Region "castc"

    ''' <summary>
    ''' Returns True only after the full cancellation or the shorter BNF path. Every Exit Function
    ''' reached before an assignment leaves the default False. The caller receives three ByRef
    ''' outputs: guidVendaGravar (the stored GuidVenda, or a new Guid when it is empty),
    ''' documentoConsumidor (the CPF/CNPJ from the local log, when a row exists) and dataHoraVenda
    ''' (the operation date). Any exception is logged through cErro.GravaLogErro and the result
    ''' stays False.
    ''' </summary>
    Function CupomDeleteUltimo(ByVal lancamentoManual As Boolean, Optional ByRef guidVendaGravar As Guid = Nothing, Optional ByRef documentoConsumidor As String = "", Optional ByRef dataHoraVenda As String = "") As Boolean

        Try

            Dim CupDelGuidVenda As String = Nothing
            Dim ret1cd As String
            Dim ret3cd As String
            Dim retNFCe As Boolean = False
            Dim retornoCupomFoiDividido As Boolean = False
            Dim cupomVinculadoTEF As Boolean
            Dim retTEF As Boolean
            Dim retDataOperacao As String
            Dim retGuidNFe As String = Nothing
            Dim retornoChaveCFe As String = Nothing
            Dim retFormaPagamentoDinheiro As String = Nothing
            ' Stays empty unless the SAT branch succeeds; CuponsRecebidoDelete receives it in
            ' every path that reaches the shared tail.
            Dim cancelamentoSATRetornoData As String = ""
            ' Assigned only in the ECF branch; in every other path it is still Nothing when
            ' CancelarComboVendido receives it.
            Dim cooAReimprimir As String
            ' Stays 0 when the receipt is not an NFC-e or when its log row is not found, so the
            ' later status comparisons then use 0.
            Dim codigoStatusNFCe As Integer
            Dim cupomDelSetor As String
            Dim CFEUsuario As String
            Dim CFEdata As String

            ' The procedure's argument is 1 by default and 0 in Show mode.
            Dim strSQL As String = "Execute Visualiza_Ultimo_Recebimento 1"
            If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Show Then
                strSQL = "Execute Visualiza_Ultimo_Recebimento 0"
            End If
            'INFORMAÇÃO EXTRAIDA DO ECF
            Dim ultimoCupomImpresso As String = SelecionaUltimoCupomImpresso()
            ' Example: ultimoCupomImpresso "123" with ECF_OK True gives "Execute
            ' Visualiza_Ultimo_Recebimento 1, 123"; an empty value or ECF_OK False sends the call
            ' without the second argument.
            If ultimoCupomImpresso <> "" And ECF_OK Then
                strSQL = strSQL & ", " & ultimoCupomImpresso
            End If
            ' Fourteen column names are passed, and the results are read back from Retorno1 to
            ' Retorno14. The variables receiving them are not named in the column order (Retorno2
            ' goes to cupomDelSetor, Retorno12 to retornoCupomFoiDividido), so check the Retorno
            ' index, not the variable name, when changing a column. A False result reaches Case
            ' Else and returns False without a message.
            Select Case ComCLS.ProcuraCampoBD15("Nº Cupom", _
                                             "Último Apagado", _
                                             "COO", _
                                             "BNF", _
                                             "Setor", _
                                             "Vinculado", _
                                             "TEF", _
                                             "Data Operação", _
                                             "GuidVenda", _
                                             "NFCe", _
                                             "GuidNfe", _
                                             "SAT", _
                                             "ChaveCFe", _
                                             "Cupom Dividido", _
                                             "", _
                                             Config.ConexaoDadosLocal, strSQL, False, True)
                Case True
                    ret1cd = ComCLS.Retorno1
                    ret3cd = ComCLS.Retorno3
                    cupomVinculadoTEF = CBool2(ComCLS.Retorno6)
                    retTEF = CBool2(ComCLS.Retorno7)
                    retDataOperacao = ComCLS.Retorno8
                    CupDelGuidVenda = ComCLS.Retorno9
                    retNFCe = CBool2(ComCLS.Retorno10)
                    cupomDelSetor = ComCLS.Retorno2
                    retGuidNFe = ComCLS.Retorno11
                    ' An empty stored GuidVenda yields a fresh Guid, so the caller always gets a
                    ' value. Malformed text makes Guid.Parse throw, which the outer Catch logs.
                    If CupDelGuidVenda = "" Then
                        guidVendaGravar = Guid.NewGuid
                    Else
                        guidVendaGravar = Guid.Parse(CupDelGuidVenda)
                    End If
                    dataHoraVenda = retDataOperacao
                    retornoCupomFoiDividido = CBool2(ComCLS.Retorno12)
                    retornoChaveCFe = ComCLS.Retorno13
                    retFormaPagamentoDinheiro = ComCLS.Retorno4
                    ' An empty Retorno14 counts as False. Any other text goes through CBool and
                    ' throws if it is not convertible.
                    Dim dividido As Boolean = CBool(IIf(ComCLS.Retorno14 = "", False, ComCLS.Retorno14))
                    ' Only Delivery mode refuses a split receipt. In other modes the split state
                    ' travels on through retornoCupomFoiDividido to CuponsRecebidoDelete.
                    If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Delivery Then
                        If dividido Then
                            MsgBox("Não é possível cancelar cupom dividido!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Function
                        End If

                    End If

                    'Verificação STATUS NFCE - é necessário se o NFCe for acope lado, para conseguir cancelar o cupom.
                    If retNFCe = True And Not String.IsNullOrWhiteSpace(retGuidNFe) Then

                        ' When the NFC-e's log row is found, the COO stored there replaces ret3cd,
                        ' and the status code drives the FiscalManager and contingency checks
                        ' below.
                        Dim strSQLocal As String = "SELECT COO,convert(int,isnull(statusnfce,0)) CodigoStatusNFCe FROM [ECF LOG LOCAL] WHERE GuidNFe = " & Util.Texto.banco(retGuidNFe, 0, False)
                        If ComCLS.CampoOptional(Config.ConexaoDadosLocal, strSQLocal, False, False, "COO", "CodigoStatusNFCe", _
                                                "", "", "", "", "", "", "", "", "", "", _
                                                "", "", "", "", "", "", "", "", "", "", _
                                                "", "", "", "", "", "", "", "", "", "", _
                                                "", "", "", "", "", "", "", "", "", "", _
                                                "", "", "", "", "", "", "", "", "", "", _
                                                "", "", "", "", "", "", "", "") Then
                            ret3cd = ComCLS.Retorno1
                            codigoStatusNFCe = CInt(ComCLS.Retorno2)
                        End If
                    End If

                    If retNFCe Then
                        ' Every status other than Acope, including 0 from a missing log row,
                        ' requires FiscalManager to be online. Contingency is then refused
                        ' separately.
                        If codigoStatusNFCe <> Enumeradores.StatusNFCe.Acope Then
                            If VerificarStatusFiscalManager() = False Then
                                MsgBox("FiscalManager OffLine, não é possível cancelar a NFC-e !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                Exit Function
                            End If
                        End If

                        If codigoStatusNFCe = Enumeradores.StatusNFCe.Contigencia Then
                            MsgBox("NFC-e em Contigência, não é possível cancelar !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Function
                        End If

                    End If

                    ' When the stored GuidVenda was empty, guidVendaGravar is a newly generated
                    ' Guid, so no row can match, and documentoConsumidor keeps the value the
                    ' caller passed in.
                    Dim sql5 = "SELECT [CPF/CNPJ] FROM [ECF LOG LOCAL] WHERE GuidVenda = " & Util.Texto.banco(guidVendaGravar.ToString(), 0, False)
                    If ComCLS.CampoOptional(Config.ConexaoDadosLocal, sql5, False, False, "CPF/CNPJ", _
                                            "", "", "", "", "", "", "", "", "", "", _
                                            "", "", "", "", "", "", "", "", "", "", _
                                            "", "", "", "", "", "", "", "", "", "", _
                                            "", "", "", "", "", "", "", "", "", "", _
                                            "", "", "", "", "", "", "", "", "", "", _
                                            "", "", "", "", "", "", "", "", "") = True Then
                        documentoConsumidor = ComCLS.Retorno1
                    End If

                    If CDbl2(ret1cd) = 0 Then
                        MsgBox("Nenhum cupom existente para o cancelamento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        'Verifica se pertence a mesma tela de vendas
                        If InStr(Replace(UCase(ComCLS.FrmVenda), "Ã", "A"), Replace(ComCLS.Retorno5, "Ã", "A")) = 0 Then
                            MsgBox("O último cupom não pertence a tela de vendas atual !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                    ' An empty value is treated like a missing receipt; any value CBool2 reads as
                    ' True means the receipt was already cancelled.
                    If cupomDelSetor = "" Then
                        MsgBox("Nenhum cupom existente para o cancelamento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                        Exit Function
                    Else
                        If CBool2(cupomDelSetor) = True Then
                            MsgBox("O último cupom já foi cancelado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            Exit Function
                        End If
                    End If
                    ' Show and FarmaciaPopular skip these checks. With an ECF, a receipt with COO
                    ' 0 and no BNF value is refused. In state AL, a TEF-linked receipt whose TEF
                    ' flag is False is also refused while comTempECF is on. Without an ECF, any
                    ' nonzero COO is refused.
                    If Config.MODO_SISTEMA <> ClassesMisterChefNet.Configuracoes.ModoSistema.Show And Config.MODO_SISTEMA <> ClassesMisterChefNet.Configuracoes.ModoSistema.FarmaciaPopular Then
                        If ComCLS.UsandoECF = True Then
                            If CDbl2(ret3cd) = 0 And String.IsNullOrEmpty(retFormaPagamentoDinheiro) Then
                                MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                Exit Function
                            End If

                            If cupomVinculadoTEF = True And retTEF = False And ComCLS.comTempECF = True And Config.ConfigEstado = "AL" Then
                                MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                Exit Function
                            End If
                        Else
                            If CDbl2(ret3cd) <> 0 Then
                                MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End If

                    'psw do gerente
                    If TelaPassword(False, "DELETAR CUPOM", "Visualizar", True) = False Then
                        CupomDeleteUltimo = False
                        Exit Function
                    End If
                    'explique
                    If TelaExpliquePadrao("Cancelamentos", "", "") = True Then
                        ' CFEUsuario receives the current time as text and CFEdata receives the
                        ' justification from arzExpliquePadrao; every later cancellation call gets
                        ' both in those positions.
                        CFEUsuario = CStr(Now)
                        CFEdata = ClassesMisterChefNet.ClasseFuncoesGerais.arzExpliquePadrao
                        FrmEvento()
                    Else
                        CupomDeleteUltimo = False
                        Exit Function
                    End If

                    'faz cancelamento bd

                    If (Not String.IsNullOrEmpty(retFormaPagamentoDinheiro) And (String.IsNullOrEmpty(ret3cd) = True) Or ret3cd = retFormaPagamentoDinheiro) Then
                        ' This short path cancels through CupomDeleteBNF, prints the production
                        ' cancellation and updates the last-deleted marker, then returns True. It
                        ' skips the stock update, the received-sale record and the combo
                        ' cancellation done in the shared tail. Convert.ToDateTime throws on
                        ' unparsable dataHoraVenda, and the outer Catch logs it.
                        If CupomDeleteBNF(Config.ConexaoDadosLocal, retFormaPagamentoDinheiro, ret1cd, CFEdata, Config.ConfigUsuarioNomeProvisorio, CFEUsuario, Convert.ToDateTime(dataHoraVenda).ToShortDateString, Config.CaixaNumero, "Caixa Local", "Produto Local", True, CupDelGuidVenda, Nothing) Then
                        Else
                            CupomDeleteUltimo = False
                            Exit Function
                        End If
                        If ComCLS.CancelamentoProducaoRecebidaImprime(Config.ConexaoDadosLocal, ret1cd, "C:\ms\misterchefnet\misterchefnet.ini", CFEdata, CFEUsuario, Config.CaixaNumero, Config.TerminalNumero, ComCLS.FrmVenda, Config.ConfigUsuarioNomeProvisorio) = False Then
                            CupomDeleteUltimo = False
                            Exit Function
                        End If
                        'estoque cancelado


                        If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Execute Cupom_Ultimo_Apagado_Update " & Util.Conversoes.Converters.crtdtHora(retDataOperacao), False, True, False) = False Then
                            CupomDeleteUltimo = False
                            Exit Function
                        End If

                        CupomDeleteUltimo = True
                        Exit Function
                    End If

                    'cancela ecf

                    If Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Show Then
                        ' SEFAZ cancellation is skipped when codigoStatusNFCe is 4. The local log
                        ' update and CancelaCupomImprime below still run.
                        If codigoStatusNFCe <> 4 Then

                            Dim sqlRetornaDadosNfeDest = "Retorna_NFCe_Cancelamento " & Util.Numero.banco(ret3cd, False)
                            Dim dsRetornaDadosNFeDest = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, sqlRetornaDadosNfeDest, False, False)

                            ' NFC-e data always comes from the local connection. Store data comes
                            ' from the central connection unless the terminal is offline.
                            Dim conex = Config.ConexaoDados
                            If ComCLS.TerminalOffLine Then
                                conex = Config.ConexaoDadosLocal
                            End If
                            Dim sqlRetornaDadosEmpresa = "p_Obter_Loja_Por_ID " & Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False)

                            Dim dsRetornaDadosEmpresa = ComCLS.RetornaDataSet(conex, sqlRetornaDadosEmpresa, False, False)
                            ' Both queries must return at least one row, because the fields below
                            ' read Rows(0) directly.
                            If dsRetornaDadosNFeDest.Tables(0).Rows.Count = 0 Or dsRetornaDadosEmpresa.Tables(0).Rows.Count = 0 Then
                                MsgBox("Não é possível cancelar o último cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                Return False
                            End If

                            Dim CancelamentoNFCeNFe = New ClassesMisterChefNet.CancelamentoNFCe

                            CancelamentoNFCeNFe.ChaveAcesso = dsRetornaDadosNFeDest.Tables(0).Rows(0)("chave_nfe").ToString()
                            CancelamentoNFCeNFe.Protocolo = dsRetornaDadosNFeDest.Tables(0).Rows(0)("ProtocoloSefaz").ToString()
                            CancelamentoNFCeNFe.CNPJ = dsRetornaDadosEmpresa.Tables(0).Rows(0)("CNPJ").ToString()
                            ' CInt throws on a non-numeric IBGE Estado, and the outer Catch logs
                            ' it.
                            CancelamentoNFCeNFe.UFCodigoIBGE = CInt(dsRetornaDadosEmpresa.Tables(0).Rows(0)("IBGE Estado").ToString())

                            Dim ret As EmissorEletronico.NFCeCommunicator.ResultadoEventoNFCe = NFCe.CancelarNFCe(CancelamentoNFCeNFe)

                            ' A SEFAZ rejection shows SEFAZ's own message and returns False before
                            ' any local record is touched.
                            If Not ret.DadosSefaz.Sucesso Then

                                MessageBox.Show(ret.DadosSefaz.MensagemErro, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If

                        End If

                        'CancelamenoLocal Sefaz
                        ComCLS.UpdateLogECF(Config.ConexaoDadosLocal, False, "", "", ret3cd, "S", False, False, True, False)
                        ' Unlike the other calls to it, this one passes ConfigUsuarioNome and
                        ' False in the ninth argument.
                        If ComCLS.CancelaCupomImprime(Config.ConexaoDadosLocal, Config.ConexaoDados, "CAIXA", "C:\Ms\Misterchefnet\Misterchefnet.ini", ret1cd, Config.ConfigUsuarioNome, CFEUsuario, CFEdata, False, Config.ConfigDataCaixa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.CaixaNumero, "Caixa Local", True) = False Then
                            CupomDeleteUltimo = False
                            Exit Function
                        End If

                    ElseIf Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.FarmaciaPopular Then

                        Dim emissorSat As New ClassesMisterChefNet.CupomFiscalSAT(ComCLS)

                        ' A SatException shows its Mensagem and returns False. Any other exception
                        ' is rethrown to the outer Catch, where it is logged.
                        Try

                            cancelamentoSATRetornoData = emissorSat.CancelarUltimoCFe(retornoChaveCFe)

                        Catch ex As ElroTor.Exceptions.SatException
                            MessageBox.Show(ex.Mensagem, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            CupomDeleteUltimo = False
                            Exit Function

                        Catch ex As Exception
                            Throw ex

                        End Try

                        ' Empty data returned by the SAT counts as failure. Success jumps to the
                        ' same label the other branches reach by falling through.
                        If cancelamentoSATRetornoData <> "" Then
                            ComCLS.UpdateLogECF(Config.ConexaoDadosLocal, False, "", "", ret3cd, "S", False, False, False, True)
                            GoTo AtualizaRetornosSE
                        Else
                            CupomDeleteUltimo = False
                            Exit Function
                        End If

                    Else
                        If Not ComCLS.UsandoECF Then

                            'Cancela SEFAZ 

                            If ComCLS.CancelaCupomImprime(Config.ConexaoDadosLocal, Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", ret1cd, Config.ConfigUsuarioNomeProvisorio, CFEUsuario, CFEdata, True, Config.ConfigDataCaixa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.CaixaNumero, "Caixa Local", True) = True Then
                                ECF_OK = True
                                'TUDO CERTO

                                If Trim(ComCLS.TextoCaixaECF) <> "" Then
                                    If Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "") Then
                                        MsgBox("Erro ao imprimir comprovante de Cancelamento !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                    End If
                                End If
                            Else
                                CupomDeleteUltimo = False
                                Exit Function
                            End If

                        Else
                            ' G-ECF takes the COO from the database. For a TEF-linked receipt,
                            ' RetornoTexto becomes COO + 1, for example 870 gives "871".
                            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                                cooAReimprimir = ret3cd
                                If cupomVinculadoTEF Then
                                    UsarECF.RetornoTexto = CStr(CDbl(cooAReimprimir) + 1)
                                End If
                            Else
                                ' Other models read the current COO from the printer into
                                ' RetornoTexto. For a TEF-linked receipt one is subtracted, for
                                ' example 871 gives "870", while RetornoTexto keeps 871.
                                If UsarECF.ChecaCOOECF(Config.Config_Perifericos_Modelo_ECF, True, False, True) = True Then
                                    cooAReimprimir = UsarECF.RetornoTexto
                                Else
                                    CupomDeleteUltimo = False
                                    Exit Function
                                End If
                                If cupomVinculadoTEF Then
                                    cooAReimprimir = CStr(CDbl(cooAReimprimir) - 1)
                                End If
                            End If
                            If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                                If cupomVinculadoTEF Then
                                    ' The linked voucher is reversed with the printer's COO held
                                    ' in RetornoTexto, not the decremented cooAReimprimir. If this
                                    ' fails, the function exits with its default False.
                                    If UsarECF.VinculadoEstornaECF(Config.Config_Perifericos_Modelo_ECF, UsarECF.RetornoTexto, ComCLS.comTempECF, Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF) = False Then
                                        MsgBox("Não é possível cancelar o último cupom no ECF !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                                        Exit Function
                                    Else

                                    End If
                                End If
                            End If

                            ' The last receipt is cancelled on the ECF by the COO worked out
                            ' above. Any failure returns False.
                            If UsarECF.CancelaUltimoCupomECF(Config.Config_Perifericos_Modelo_ECF, cooAReimprimir, cupomVinculadoTEF, CStr(ComCLS.comTempECF), Config.ConexaoDadosLocal, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado, Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.Config_Data_Movimento_ECF, lancamentoManual, CupDelGuidVenda) = True Then
                                'TUDO CERTO
                                ECF_OK = True
                            Else
                                CupomDeleteUltimo = False
                                Exit Function
                            End If

                        End If
                    End If

' Shared tail, run in order: stock, production cancellation print, last-deleted marker,
' received-sale record, then combo. A failing step returns False but does not undo earlier steps
' or the device or SEFAZ cancellation already done.
AtualizaRetornosSE:

                    'estoque cancelado
                    ComCLS.AtualizaEstoqueCupomCancelado(Config.ConexaoDados, Config.ConexaoDadosLocal, ret3cd, ComCLS.ConfigLojaPadrao, Config.Config_Perifericos_Serie_ECF, True, Nothing, Nothing, Nothing)

                    If ComCLS.CancelamentoProducaoRecebidaImprime(Config.ConexaoDadosLocal, ret1cd, "C:\ms\misterchefnet\misterchefnet.ini", CFEdata, CFEUsuario, Config.CaixaNumero, Config.TerminalNumero, ComCLS.FrmVenda, Config.ConfigUsuarioNomeProvisorio) = False Then
                        CupomDeleteUltimo = False
                        Exit Function
                    End If

                    If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Execute Cupom_Ultimo_Apagado_Update " & Util.Conversoes.Converters.crtdtHora(retDataOperacao), False, True, False) = False Then
                        CupomDeleteUltimo = False
                        Exit Function
                    End If

                    'FAZ A INSERÇÃO DA LINHA DE CANCELAMENTO NA VENDA RECEBIDA
                    If ComCLS.CuponsRecebidoDelete(Config.ConexaoDadosLocal, Config.ConexaoDados, ret1cd, CFEdata, Config.ConfigUsuarioNomeProvisorio, CFEUsuario, Config.ConfigDataCaixa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.CaixaNumero, "Caixa Local", "Produto Local", True, Config.CaixaNumero, False, "", CupDelGuidVenda, CStr(IIf(Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Show, retGuidNFe, Nothing)), retornoChaveCFe, retornoCupomFoiDividido, cancelamentoSATRetornoData) = False Then
                        CupomDeleteUltimo = False
                        Exit Function
                    End If

                    ' Runs in every path that reaches the shared tail. cooAReimprimir is set only
                    ' by the ECF branch.
                    Dim combo As New RenbeTia.Combo
                    combo.CancelarComboVendido(Config.Config_Perifericos_Serie_ECF, cooAReimprimir, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

                    MsgBox("Cupom cancelado !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome)
                    CupomDeleteUltimo = True
                Case Else
                    CupomDeleteUltimo = False
            End Select
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)

        End Try

    End Function

    ''' <summary>
    ''' Copies the current FrmVenda into FrmVendaORL so that VoltaTelaOriginal can restore it later.
    ''' Returns False only if the assignment throws, and that exception is swallowed.
    ''' </summary>
    Function ArmazenaTelaOriginal() As Boolean
        Dim retorno As Boolean = False
        Try
            ComCLS.FrmVendaORL = ComCLS.FrmVenda
            retorno = True
        Catch ex As Exception

        End Try
        Return retorno

    End Function

    ''' <summary>
    ''' Puts back whatever ArmazenaTelaOriginal last stored. If the save never ran, FrmVenda
    ''' receives FrmVendaORL's current value.
    ''' </summary>
    Function VoltaTelaOriginal() As Boolean
        Dim retorno As Boolean = False
        Try
            ComCLS.FrmVenda = ComCLS.FrmVendaORL
            retorno = True
        Catch ex As Exception

        End Try
        Return retorno
    End Function

#End Region

#Region "TentaDesbloquear"

    'funcao que habilita o botão do menu 
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DesbloqueiaMenu(ByRef Botao As BarItem, Optional ByVal Atalho As Shortcut = Shortcut.None)
        ' Enables and shows the item, clearing the shortcut before installing one built from
        ' Atalho. With the default Shortcut.None the item ends up visible but with no key.
        ' Exceptions are swallowed, so a failure can leave the item partly updated.
        Try
            'habilita o acionamento de comando do botao do menu
            Botao.Enabled = True
            'remove o Shortcut passado
            Botao.ItemShortcut = Nothing
            'insere o Shortcut passado (ex: Shortcut.F12)
            Botao.ItemShortcut = New BarShortcut(Atalho)
            'torna o botao visivel
            Botao.Visibility = BarItemVisibility.Always
        Catch ex As Exception

        End Try
    End Sub

    'funcao que habilita o botão do menu
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DesbloqueiaMenu(ByRef Botao As BarItem, ByVal Atalho As Keys)
        ' The Keys overload accepts modifier combinations, for example Keys.Control Or Keys.S,
        ' which the Shortcut enumeration cannot express.
        Try
            'habilita o acionamento de comando do botao do menu
            Botao.Enabled = True
            'remove o Shortcut passado
            Botao.ItemShortcut = Nothing
            'insere o Shortcut passado (ex: Shortcut.F12)
            Botao.ItemShortcut = New BarShortcut(Atalho)
            'torna o botao visivel
            Botao.Visibility = BarItemVisibility.Always
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a new BarShortcut from the one passed in rather than assigning the caller's object
    ''' itself.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DesbloqueiaMenu(ByRef Botao As BarItem, ByVal Atalho As BarShortcut)
        Try
            'habilita o acionamento de comando do botao do menu
            Botao.Enabled = True
            'remove o Shortcut passado
            Botao.ItemShortcut = Nothing
            'insere o Shortcut passado (ex: Shortcut.F12)
            Botao.ItemShortcut = New BarShortcut(Atalho)
            'torna o botao visivel
            Botao.Visibility = BarItemVisibility.Always
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The BarSubItem version has no default for Atalho, so callers must always name a shortcut.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DesbloqueiaMenu(ByRef Botao As BarSubItem, ByVal Atalho As Shortcut)
        Try
            'habilita o acionamento de comando do botao do menu
            Botao.Enabled = True
            'remove o Shortcut passado
            Botao.ItemShortcut = Nothing
            'insere o Shortcut passado (ex: Shortcut.F12)
            Botao.ItemShortcut = New BarShortcut(Atalho)
            'torna o botao visivel
            Botao.Visibility = BarItemVisibility.Always
        Catch ex As Exception
        End Try
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub BloqueiaMenu(ByRef Botao As BarItem)
        ' Leaves Enabled unchanged; only DesbloqueiaMenu sets it back, so re-showing an item by
        ' Visibility alone keeps whatever Enabled state it had.
        Try
            'remove o Shortcut
            Botao.ItemShortcut = New BarShortcut(Shortcut.None)

            'torna o botao invisivel
            Botao.Visibility = BarItemVisibility.Never
        Catch ex As Exception

        End Try
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub BloqueiaMenu(ByRef Botao As BarSubItem)
        ' Same hiding as the BarItem overload, chosen when the variable is typed as BarSubItem.
        Try
            'remove o Shortcut
            Botao.ItemShortcut = New BarShortcut(Shortcut.None)

            'torna o botao invisivel
            Botao.Visibility = BarItemVisibility.Never
        Catch ex As Exception

        End Try
    End Sub

    <System.Runtime.CompilerServices.Extension()>
    Public Sub BloqueiaMenu(ByRef Botao As BarButtonItem)
        ' Same hiding as the BarItem overload, chosen when the variable is typed as BarButtonItem.
        Try
            'remove o Shortcut
            Botao.ItemShortcut = New BarShortcut(Shortcut.None)

            'torna o botao invisivel
            Botao.Visibility = BarItemVisibility.Never
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The touch menu buttons (PowerButtonMenuItem) of the older screens: hidden, shortcut removed.
    ''' </summary>
    Sub BloqueiaMenu(ByVal Botao)
        ' The untyped parameter makes both assignments late-bound. An object without Shortcut
        ' throws before Visible is changed, and the exception is swallowed.
        Try

            Botao.Shortcut = Shortcut.None
            Botao.Visible = False


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Late-bound like BloqueiaMenu. Enabled is set first, so an object lacking Shortcut ends up
    ''' enabled but still hidden.
    ''' </summary>
    Sub DesbloqueiaMenu(ByVal Botao As Object, ByVal Atalho As Shortcut)
        Try

            Botao.Enabled = True
            Botao.Shortcut = Atalho
            Botao.Visible = True

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Module
