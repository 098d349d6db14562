' Cancels and restores the sales receipts listed in the form's grid, adds rows to that grid's
' dataset and prints the grid. CupomRestauro reopens the receipt's table or card number through
' ComCLS.CupomRestauraMesa and then calls CupomDelete with Restauracao set to True. In that mode
' CupomDelete skips its own checks, password prompt and CupomPega call, and uses the operator and
' reason it is given. Both methods therefore depend on the form-level Cupom* fields that CupomPega
' fills for the selected receipt. After a cancellation CupomDelete reloads the grid through
' GradePreenche. ImprimeRelatorio sets the shared TituloRelatorio and Figura values before the
' print document is built.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes
Imports Util.Texto

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis da Tela"

#End Region

#Region "Cancela ou Deleta o Cupom"
    ''' <summary>
    ''' Returns True only when every step up to the grid reload succeeds; any refusal or exception
    ''' gives False. With Restauracao False, the selected receipt is loaded and checked, and the
    ''' user must pass the password and explanation dialogs. With Restauracao True, those steps are
    ''' skipped and ArmazenaOpRestaura and ArmazenaMotivoRestaura become the operator and reason.
    ''' Both paths then run the NFC-e, SAT, cancellation record and loyalty-point steps, in that
    ''' order.
    ''' </summary>
    Private Function CupomDelete(ByVal Restauracao As Boolean, ByVal ArmazenaOpRestaura As String, ByVal ArmazenaMotivoRestaura As String) As Boolean
        Dim varEcfLogComando As String
        Dim varTelaTP As String
        Dim varMotivoDeleta As Boolean
        Dim VariavelOpDelete As String
        Try
            ' ----------> VERIFICA SE PERMITE CANCELAMENTO
            If Not btnMenuEliminaCupom.Enabled Then Return False
            ' Cancellation is refused without a message when an ECF is in use and the configured
            ' state is MG, BA, SC, ES or AL. CupomRestauro repeats this same test before it
            ' reopens anything.
            If ComCLS.UsandoECF AndAlso (Config.ConfigEstado = "MG" Or Config.ConfigEstado = "BA" Or Config.ConfigEstado = "SC" Or Config.ConfigEstado = "ES" Or Config.ConfigEstado = "AL") Then Return False


            ' Now is turned into text once here, so the same timestamp reaches CupomDeleteBNF
            ' whichever path is taken.
            Dim DataDoCancelamento As String = Now
            Dim varExpliRazao As String
            Dim varOperadorCaixa As String
            If Not Restauracao Then
                ' CupomPega fills the Cupom* fields that every check below reads, so it must run
                ' first.
                If Not CupomPega() Then Return False

                If CupomExcluido Then
                    MsgBox("Esse cupom já está cancelado !", 48, Config.paf_nome)
                    Return False

                ElseIf CDbl2(CupomCOO) <> 0 And Not CupomSAT Then
                    MsgBox("Esse cupom não pode ser cancelado !", 48, Config.paf_nome)
                    Return False

                ElseIf CupomSAT And arzTipo = "CUPONS LOCAL" Then
                    ' The COO is looked up in the local log by the SAT key and overwrites
                    ' CupomCOO. An empty result means this machine has no record of the receipt,
                    ' and the message then treats it as issued on another computer.
                    Dim sql As String = "SELECT COO FROM [ECF LOG LOCAL] WHERE chaveCFe = " & banco(ChaveCFe, 0, False)
                    ComCLS.CampoOptional(Config.ConexaoDadosLocal, sql, False, False, "COO")
                    CupomCOO = ComCLS.Retorno1

                    If String.IsNullOrEmpty(CupomCOO) Then
                        MsgBox("Não é possível cancelar o SAT emitido em outro computador!", 48, Config.paf_nome)
                        Return False
                    End If
                End If

                If CupomNFCe Then
                    If String.IsNullOrWhiteSpace(CupomGuidNFe) Then
                        MsgBox("Esse cupom não pode ser cancelado !", 16, Config.paf_nome)
                        Return False
                    End If

                    ' The FiscalManager online check is skipped only for status code 4. Because it
                    ' runs first, an offline FiscalManager is reported even for status 2, which is
                    ' refused just below.
                    If (CupomCodigoStatusNFCe <> 4) Then

                        If Not VerificarStatusFiscalManager() Then
                            MsgBox("FiscalManager OffLine, não é possível cancelar a NFC-e !", 48, Config.paf_nome)
                            Return False
                        End If
                    End If
                    If (CupomCodigoStatusNFCe = 2) Then
                        MsgBox("NFC-e em Contigência, não é possível cancelar !", 48, Config.paf_nome)
                        Return False
                    End If

                    ' This is the same local-log rule as for SAT, but the lookup is by the NFC-e
                    ' GUID.
                    If arzTipo = "CUPONS LOCAL" Then
                        Dim sql As String = "SELECT COO FROM [ECF LOG LOCAL] WHERE GuidNFe = " & banco(CupomGuidNFe, 0, False)
                        ComCLS.CampoOptional(Config.ConexaoDadosLocal, sql, False, False, "COO")
                        CupomCOO = ComCLS.Retorno1

                        If String.IsNullOrEmpty(CupomCOO) Then
                            MsgBox("Não é possível cancelar a NFC-e emitida em outro computador!", 48, Config.paf_nome)
                            Return False
                        End If
                    End If
                End If

                ' Only the "CUPONS LOCAL" listing can go on. "ULTIMO CUPOM" and any other type
                ' return False without a message.
                If arzTipo = "ULTIMO CUPOM" Then
                    Return False
                ElseIf arzTipo = "CUPONS LOCAL" Then
                    varTelaTP = "Caixa Local"
                    VariavelOpDelete = "Produto Local"
                    varMotivoDeleta = True
                    varEcfLogComando = Config.ConexaoDadosLocal
                    If Not TelaPassword(False, "DELETAR CUPOM", "Visualizar", True) Then Return False
                    If Not TelaExpliquePadrao("Cancelamentos", "", "") Then Return False
                Else
                    Return False
                End If

                varOperadorCaixa = Config.ConfigUsuarioNomeProvisorio
                varExpliRazao = ClasseFuncoesGerais.arzExpliquePadrao
            Else
                ' In the restore path CupomPega is not called here. The caller must already have
                ' loaded the receipt fields, as CupomRestauro does.
                varTelaTP = "Caixa Local"
                VariavelOpDelete = "Produto Local"
                varMotivoDeleta = True
                varOperadorCaixa = ArmazenaOpRestaura
                varExpliRazao = ArmazenaMotivoRestaura
                varEcfLogComando = Config.ConexaoDadosLocal
            End If

            If CupomNFCe Then
                Dim sql As String = "SELECT COO FROM [ECF LOG LOCAL] WHERE GuidNFe = " & banco(CupomGuidNFe, 0, False)
                ComCLS.CampoOptional(Config.ConexaoDadosLocal, sql, False, False, "COO")
                CupomCOO = ComCLS.Retorno1

                If CupomCodigoStatusNFCe <> 4 Then

                    ' The cancellation data comes from the local database. Store data comes from
                    ' the central connection, or from the local one when the terminal is offline.
                    Dim arzComandoNFCe As String = "Retorna_NFCe_Cancelamento " & Util.Numero.banco(ComCLS.Retorno1, False)
                    Dim ds As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, arzComandoNFCe, False, False)
                    Dim varconfig As String = Config.ConexaoDados
                    If ComCLS.TerminalOffLine Then varconfig = Config.ConexaoDadosLocal
                    arzComandoNFCe = "p_Obter_Loja_Por_ID " & Util.Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
                    Dim dsLoja As DataSet = ComCLS.RetornaDataSet(varconfig, arzComandoNFCe, False, False)

                    ' If either query returns no row, the method stops with False and no message,
                    ' before anything is sent or recorded.
                    If ds.Tables(0).Rows.Count = 0 Or dsLoja.Tables(0).Rows.Count = 0 Then
                        Return False
                    End If

                    Dim Cancelamento As New CancelamentoNFCe()
                    Cancelamento.ChaveAcesso = ds.Tables(0).Rows(0).Item("chave_nfe").ToString()
                    Cancelamento.Protocolo = ds.Tables(0).Rows(0).Item("ProtocoloSefaz").ToString()
                    Cancelamento.CNPJ = dsLoja.Tables(0).Rows(0).Item("CNPJ").ToString()
                    ' CInt throws on a non-numeric state code. The outer Catch then shows the
                    ' error and returns False.
                    Cancelamento.UFCodigoIBGE = CInt(dsLoja.Tables(0).Rows(0).Item("IBGE Estado").ToString())

                    Dim notaFiscal As New NotaFiscalNFCe(ComCLS)

                    Dim NFCeResultado As EmissorEletronico.NFCeCommunicator.ResultadoEventoNFCe
                    NFCeResultado = notaFiscal.CancelarNFCe(Cancelamento)

                    ' When the tax authority rejects the cancellation, its error text is shown.
                    ' The method stops before the log is updated or the cancellation is recorded.
                    If Not NFCeResultado.DadosSefaz.Sucesso Then
                        MessageBox.Show(NFCeResultado.DadosSefaz.MensagemErro, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                ' The log update for CupomCOO runs for every NFC-e that reaches this point,
                ' including status 4, which never made the online cancellation call.
                ComCLS.UpdateLogECF(Config.ConexaoDadosLocal, False, "", "", CupomCOO, "S", False, False, True, False)

            End If

            If (CupomSAT) Then
                ' A SAT receipt without a key is refused here. In the restore path this happens
                ' after CupomRestauraMesa has already run.
                If String.IsNullOrWhiteSpace(ChaveCFe) Then
                    MsgBox("Esse cupom não pode ser cancelado !", 16, Config.paf_nome)
                    Return False
                End If

                Dim cupomFiscal As New CupomFiscalSAT(ComCLS)
                cupomFiscal.CancelarUltimoCFe(ChaveCFe)
            End If

            ' The NFC-e GUID is passed only for NFC-e receipts; otherwise Nothing is passed. The
            ' timestamp, operator and reason are the values collected by whichever path ran above.
            CupomDeleteBNF(varEcfLogComando, CupomBNF, CupomNumero, varExpliRazao, varOperadorCaixa, DataDoCancelamento, _
                           CupoData, CupomCaixa, varTelaTP, VariavelOpDelete, varMotivoDeleta, CupomGuidVenda.ToString, IIf(CupomNFCe, CupomGuidNFe, Nothing))

            ' Loyalty points are reversed only when both the configuration flag and the license
            ' flag are set. The outcome is only shown to the user and never changes the value
            ' returned.
            If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                Dim retorno As FidelidadeWebClasses.TipoRetornoEnum = FidelidadeWeb.EstornoPontoFidelidade(CupomGuidVenda, CupomCPFConsumidor)

                Select Case retorno
                    Case FidelidadeWebClasses.TipoRetornoEnum.Estorno_Pontos_Pontos_Ja_Utilizado
                        MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos já resgatados !", 16, Config.paf_nome)
                    Case FidelidadeWebClasses.TipoRetornoEnum.Estorno_Pontos_Pontos_Vencido
                        MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos estão vencidos !", 16, Config.paf_nome)
                    Case FidelidadeWebClasses.TipoRetornoEnum.Estorno_Pontos_Enviado_Para_Fila_Envio
                        MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Estorno será enviado para a fila de envio!", 16, Config.paf_nome)

                        ' The GUID is written straight into the quoted SQL text. The CCF read here
                        ' reaches GravarFilaReenvio through ComCLS.Retorno1.
                        Dim sql As String = String.Format("SELECT [CCF] FROM [Ecf Log Local] WHERE [GuidVenda] = '{0}'", CupomGuidVenda)
                        ComCLS.ProcuraCampoBD1("CCF", Config.ConexaoDadosLocal, sql, Config.TemWEB, True)

                        ' Convert.ToDateTime throws if CupomHora is not a valid date. The outer
                        ' Catch would then return False, although CupomDeleteBNF has already run.
                        FidelidadeWeb.GravarFilaReenvio(CupomCPFConsumidor, ComCLS.Retorno1, CupomGuidVenda, Convert.ToDateTime(CupomHora), DateTime.Now, varExpliRazao, FidelidadeWebClasses.TipoLancamentoEnum.Controle_Estornar_Ponto, 0)

                    Case FidelidadeWebClasses.TipoRetornoEnum.Estorno_Pontos_Realizado_Com_Sucesso
                        MsgBox("Ponto(s) de fidelidade estornado(s) com sucesso !", 64, Config.paf_nome)
                End Select
            End If

            ' A failed grid reload makes the method return False even though the cancellation
            ' steps above have completed.
            If Not GradePreenche(False) Then Return False

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
#End Region

#Region "Restaurar Cupom"
    ''' <summary>
    ''' Reopens a received table or card sale under its own number, or under another number the user
    ''' chooses, and then cancels the original receipt through CupomDelete in restore mode. The
    ''' reason is fixed as "CUPOM RESTAURADO" and the operator is the current provisional user. The
    ''' Catch has no Return, so an exception leads to the default False.
    ''' </summary>
    Private Function CupomRestauro() As Boolean
        Dim ArmazenaExpliRestaura As String
        Dim ArmazenaOpRestaura As String
        Dim varLckRegistro As Boolean
        Try
            If Licenca_Terminal_Lancamento Then
                MsgBox("Esta licença não permite esse tipo de operação !", 64, Config.paf_nome)
                Return False
            End If

            If Not btnMenuRestauraMesa.Enabled Then Return False
            ' CupomDelete refuses under these same conditions, so they are checked before the
            ' table is reopened.
            If Not btnMenuEliminaCupom.Enabled Then Return False
            If ComCLS.UsandoECF AndAlso (Config.ConfigEstado = "MG" Or Config.ConfigEstado = "BA" Or Config.ConfigEstado = "SC" Or Config.ConfigEstado = "ES" Or Config.ConfigEstado = "AL") Then Return False
            ' These receipt fields are also what the later CupomDelete(True, ...) call relies on,
            ' because restore mode does not reload them.
            If Not CupomPega() Then Return False

            ' Unlike CupomDelete, any nonzero COO blocks a restore, SAT or not. The checks run in
            ' order: COO, already cancelled, sale type, then password.
            If CDbl2(CupomCOO) <> 0 Then
                MsgBox("Esse cupom não pode ser restaurado !", 48, Config.paf_nome)
                Return False
            ElseIf CupomExcluido Then
                MsgBox("Esse cupom está cancelado e não pode ser restaurado !", 48, Config.paf_nome)
                Return False
            ElseIf UCase(TelaTP) <> "CARTÃO" And UCase(TelaTP) <> "MESA" Then
                MsgBox("Só é possível restaurar cupons de mesa ou cartão !", 48, Config.paf_nome)
                Return False
            ElseIf Not TelaPassword(False, "RESTAURAR CUPOM RECEBIDO", "Visualizar", True) Then
                Return False
            End If

            ArmazenaOpRestaura = Config.ConfigUsuarioNomeProvisorio
            ArmazenaExpliRestaura = "CUPOM RESTAURADO"

M:
            ' This is the start of the number-selection loop. The code returns to M after every
            ' new number until that number is free and its status check succeeds, or until the
            ' user cancels an input dialog.
            If Not ComCLS.ValidaNumeroAberto(Config.ConexaoDados, CupomMesa) Then Return False

            ' A positive NumeroInteiro means the number is taken, and the user is asked for
            ' another one.
            If CDbl2(ComCLS.NumeroInteiro) > 0 Then
                If UCase(TelaTP) = "MESA" Then
                    MsgBox("A mesa " & CupomMesa & " encontra-se ocupada no momento, informe outro número para qual deseja efetuar a restauração !", 48, Config.paf_nome)
                Else
                    MsgBox("O cartão " & CupomMesa & " encontra-se ocupado no momento, informe outro número para qual deseja efetuar a restauração !", 48, Config.paf_nome)
                End If

R:
                If Not TelaInputDados("Restaurar", False, "") Then Return False
                ' OrElse means ValidaNumeroPago is only consulted for cards when post-sale card
                ' blocking is on. A table number, or any card while blocking is off, is accepted
                ' and checked again at M. A card already paid sends the user back to R.
                If UCase(TelaTP) = "MESA" OrElse _
                   Not Config.Config_Cartao_Bloquear_Apos_Venda OrElse _
                   Not ComCLS.ValidaNumeroPago(Config.ConexaoDados, C_dblCampo(VariavelInputPadrao)) Then
                    CupomMesa = VariavelInputPadrao
                    GoTo M
                Else
                    MsgBox("Cartão já utilizado !" & vbNewLine & "Tente outro cartão...", 48, Config.paf_nome)
                    GoTo R
                End If
            Else
                ' If the status check fails, the user picks another number, which is validated
                ' again from M.
                If Not ComCLS.ValidaStatusNumero(Config.ConexaoDados, CupomMesa, Config.TerminalNumero, ComCLS.FrmVenda, True, False) Then
                    MsgBox("Informe outro número para qual deseja efetuar a restauração !", 64, Config.paf_nome)
                    If Not TelaInputDados("Restaurar", False, "") Then Return False
                    CupomMesa = VariavelInputPadrao
                    GoTo M
                End If
            End If

            ' From here on, the Finally block calls StatusNumeroDelete for CupomMesa, so this
            ' number's status entry is removed however the method ends.
            varLckRegistro = True
            ' The table or card is reopened first and the receipt is cancelled second. A failure
            ' in either step returns False.
            If Not ComCLS.CupomRestauraMesa(Config.ConexaoDados, _
                                            Config.ConexaoDadosLocal, CupomNumero, CupomMesa, _
                                            Config.Config_Data_Movimento_ECF, _
                                            True, _
                                            Config.Config_Cartao_Happy_Hour, _
                                            Config.Config_Vendas_Cobrar_Servico) Then Return False
            If Not CupomDelete(True, ArmazenaOpRestaura, ArmazenaExpliRestaura) Then Return False

            ' For cards with post-sale blocking on, the paid record for the card number is deleted
            ' after the restore. Tables skip this step.
            If UCase(TelaTP) <> "MESA" AndAlso Config.Config_Cartao_Bloquear_Apos_Venda Then
                ComCLS.CartaoPagoDelete(Config.ConexaoDados, crtNumero(CupomMesa), ClasseFuncoesGerais.ConfigLoja)
            End If

            If UCase(TelaTP) = "MESA" Then
                MsgBox("Mesa restaurada com sucesso !", 64, Config.paf_nome)
                Return True
            Else
                MsgBox("Cartão restaurado com sucesso !", 64, Config.paf_nome)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If varLckRegistro Then
                ComCLS.StatusNumeroDelete(Config.ConexaoDados, CupomMesa, Config.TerminalNumero, ComCLS.FrmVenda, False, False)
            End If
        End Try
    End Function
#End Region

#Region "KeyDowns"
    ''' <summary>
    ''' Enter or F2 in the RG box reloads the grid through GradePreenche(True). Errors are swallowed
    ''' silently, and e.Handled stays False so the key is still processed further.
    ''' </summary>
    Private Sub txtRG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRG.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F2 Then
                GradePreenche(True)
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Funções Auxiliares Ao Grid"
    ''' <summary>
    ''' Builds one row for dsV.Tables(0) from text values and appends it. It returns True after
    ''' Rows.Add. On any error it reports and logs the message and returns the default False, so a
    ''' bad value adds no row.
    ''' </summary>
    Private Function NewRowDataset(ByVal Cupom As String, _
                                   ByVal Caixa As String, _
                                   ByVal Setor As String, _
                                   ByVal OperacaoDt As String, _
                                   ByVal Operador As String, _
                                   ByVal CPF As String, _
                                   ByVal Coo As String, _
                                   ByVal NumeroBNF As String, _
                                   ByVal SerieBNF As String, _
                                   ByVal SubserieBFN As String, _
                                   ByVal CaixaDt As String, _
                                   ByVal Mesa As String, _
                                   ByVal Cliente As String, _
                                   ByVal ClienteLj As String, _
                                   ByVal Nome As String, _
                                   ByVal RG As String, _
                                   ByVal Total As String, _
                                   ByVal Cancelado As String, _
                                   ByVal NomeClienteBalcao As String, _
                                   ByVal arzNFCe As Boolean, _
                                   ByVal arzNumNFCe As String, _
                                   ByVal arzCodigoStatusNFCe As String, _
                                   ByVal arzStatusNFCe As String, _
                                   ByVal arzMotivoRejeicaoNFCe As String, _
                                   ByVal arzchave_nfe As String, _
                                   ByVal arzNum_Serie_NF As String, _
                                   ByVal arzProtocoloSefaz As String, _
                                   ByVal arzCPFConsumidor As String, _
                                   ByVal arzGuidVenda As Guid, _
                                   ByVal arzChaveCFe As String, _
                                   ByVal arzIntegracao As String, _
                                   ByVal arzCodigoExterno As String, _
                                   ByVal arzPagoOnline As Boolean, _
                                   ByVal SAT As Boolean) As Boolean
        Dim RowItem As DataRow

        Try
            RowItem = dsV.Tables(0).NewRow

            RowItem("Nº Cupom") = Cupom
            RowItem("Nº Caixa") = Caixa
            RowItem("Setor") = Setor
            RowItem("Data Operação") = OperacaoDt
            RowItem("Operador") = Operador
            RowItem("CPF ou CNPJ Consumidor") = CPF

            ' COO, Mesa, Código Cliente and Loja Cliente are set only when non-empty, so an empty
            ' value leaves the column at DBNull. Other text columns receive "" as given.
            If Coo <> "" Then RowItem("COO") = Coo

            RowItem("Ordem Nota Fiscal") = NumeroBNF
            RowItem("Serie Nota Fiscal") = SerieBNF
            RowItem("Subserie Nota Fiscal") = SubserieBFN
            RowItem("Data Caixa") = CaixaDt
            If Mesa <> "" Then RowItem("Mesa") = Mesa
            If Cliente <> "" Then RowItem("Código Cliente") = Cliente
            If ClienteLj <> "" Then RowItem("Loja Cliente") = ClienteLj
            RowItem("Nome Cliente") = Nome
            RowItem("RG") = RG
            RowItem("Total") = Total
            RowItem("Cancelado") = Cancelado
            RowItem("nome_cliente_balcao") = NomeClienteBalcao


            RowItem("NFCe") = arzNFCe
            RowItem("NumNFCe") = arzNumNFCe
            ' Val turns the status text into a number, so "2" becomes 2 and "" or non-numeric text
            ' becomes 0.
            RowItem("CodigoStatusNFCe") = Val(arzCodigoStatusNFCe)
            RowItem("StatusNFCe") = arzStatusNFCe
            RowItem("MotivoRejeicaoNFCe") = arzMotivoRejeicaoNFCe
            RowItem("chave_nfe") = arzchave_nfe
            RowItem("Num_Serie_NF") = arzNum_Serie_NF
            RowItem("ProtocoloSefaz") = arzProtocoloSefaz
            RowItem("CPFConsumidor") = arzCPFConsumidor
            RowItem("GuidVenda") = arzGuidVenda
            RowItem("ChaveCFe") = arzChaveCFe
            RowItem("SAT") = SAT
            RowItem("NomeIntegracao") = arzIntegracao
            RowItem("CodigoExterno") = arzCodigoExterno
            RowItem("PagoOnline") = arzPagoOnline
            dsV.Tables(0).Rows.Add(RowItem)
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Relatorio Especifico"
    ''' <summary>
    ''' Shows a landscape print preview of GridControl2. An empty grid returns False with a message.
    ''' Exceptions show a message and return the default False, and Finally always restores the
    ''' default cursor.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", 48, Config.paf_nome)
                Return False
            End If

            Cursor = Cursors.WaitCursor

            ' TituloRelatorio and Figura are set before CreateDocument, so they are in place when
            ' the document is built.
            FrmCabeçalho("Visualiza Cupons")

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl2

            AddHandler link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = phf

            link.Margins.Left = 27
            link.Margins.Right = 27
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Landscape = True
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the preview window closes.
            link.PrintingSystem.Dispose()
            link.Dispose()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Sets TituloRelatorio through Converters.crtTextoFixo(text, 86, 3). With the multi-store
    ''' license, " - Loja: " and the store code are appended first; for store "3", the text becomes
    ''' "Visualiza Cupons - Loja: 3". Errors are shown in a message box.
    ''' </summary>
    Private Sub FrmCabeçalho(Relatorio As String)
        Try
            If Not Licenca_Multilojas Then
                TituloRelatorio = Converters.crtTextoFixo(Relatorio, 86, 3)
            Else
                TituloRelatorio = Converters.crtTextoFixo(Relatorio + " - Loja: " + ClasseFuncoesGerais.ConfigLoja, 86, 3)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
End Class
