Imports TorneVan

''' <summary>
''' The fiscal menu's report entry points (the menus of 036 and the order screens call them).
''' </summary>
Public Class claItensMenuFiscal
    Inherits claProcessosPAF

    Public Property UsarCLS As ClasseFuncoesGerais
        Get
            Return cComCLS
        End Get
        Set(value As ClasseFuncoesGerais)
            cComCLS = value
        End Set
    End Property

    Function RelatorioLeituraX(Optional ByVal Controle = Nothing) As Object

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Emitir a leitura x ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' Reached only after the user answers Yes. Either outcome is reported in a message
                ' box.
                If Not UsarECF.LeituraXECF(Config.Config_Perifericos_Modelo_ECF, False, Config.Config_Perifericos_Serie_ECF, UsarCLS.comTempECF, Config.ConfigEstado) Then
                    MsgBox("Erro ao imprimir leitura x !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                Else
                    MsgBox("Leitura x impressa no ECF !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "PAF-ECF")
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Like every report function here, this returns Nothing on all paths and does nothing unless
    ''' UsarCLS.UsandoECF is set.
    ''' </summary>
    Function RelatorioFiscalData(ByVal Controle As Object, ByVal Simples As Boolean, Optional ByVal ComMenu As Boolean = True) As Object
        Try

            If UsarCLS.UsandoECF Then

                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim Gravar As Boolean

                ' Yes means print only, so Gravar is False; No writes the file instead of
                ' printing.
                If MsgBox("Emitir a leitura na impressora (não gera em arquivo) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    Gravar = False
                    FrmEvento()
                Else
                    Gravar = True
                    FrmEvento()
                End If

                If UsarECF.LeituraMemoriaDataECF(Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Gravar, Simples, Config.Config_Perifericos_Serie_ECF, UsarCLS.comTempECF, Config.ConfigEstado) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    ' Gravar decides which of the two error messages is shown.
                    If Gravar = True Then
                        MsgBox("Erro ao gerar o arquivo da MF por data !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir o relatório da MF por data !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioFiscalReducao(ByVal Controle As Object, ByVal Simples As Boolean, Optional ByVal ComMenu As Boolean = True) As Object

        Try

            If UsarCLS.UsandoECF Then

                If TelaEscolheIntervalo(False) Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim Gravar As Boolean

                ' Yes means print only, so Gravar is False; No writes the file instead of
                ' printing.
                If MsgBox("Emitir a leitura na impressora (não gera em arquivo) ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    Gravar = False
                    FrmEvento()
                Else
                    Gravar = True
                    FrmEvento()
                End If

                If UsarECF.LeituraMemoriaReducoesECF(Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Gravar, Simples, Config.Config_Perifericos_Serie_ECF, UsarCLS.comTempECF, Config.ConfigEstado) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    If Gravar = True Then
                        MsgBox("Erro ao gerar o arquivo da MF por reduções !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir o relatório da MF por reduções !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioDownloadMFD(ByVal Controle As Object, ByVal eTipo As String, Optional ByVal Convenio As String = "") As Object

        Try

            If UsarCLS.UsandoECF Then

                ' CDbl throws on non-numeric text, and the Catch turns that into a message box.
                ' Any number other than 1 or 2 skips both prompts, so the download uses whatever
                ' period the module fields still hold.
                If CDbl(eTipo) = 1 Then
                    If TelaEscolhePeriodo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If CDbl(eTipo) = 2 Then
                    If TelaEscolheIntervalo(False) Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                ' The period bounds come from the module-level FuncaoPeriodoInicio and
                ' FuncaoPeriodoFinall, so they must hold the chosen range when this call runs.
                If UsarECF.DownloadMemoriaECF(eTipo, Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Config.Config_Perifericos_Serie_ECF, UsarCLS.comTempECF, Config.ConfigEstado, "", True, Convenio) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo espelho da MFD !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioArqMFD(ByVal Controle As Object, ByVal eTipo As String, Optional ByVal Teste As Boolean = False) As Object

        Try

            If UsarCLS.UsandoECF Then

                ' These are exact string comparisons, unlike the CDbl test in
                ' RelatorioDownloadMFD, so "01" or " 1" skips both prompts here.
                If eTipo = "1" Then
                    If TelaEscolhePeriodo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If eTipo = "2" Then
                    If TelaEscolheIntervalo(False) Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If UsarECF.GeraArquivoTipoE(Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, Config.Config_Perifericos_Serie_ECF, UsarCLS.comTempECF, Config.ConfigProprietarioLicenca, Config.ConfigEndereco, Config.ConfigEstado, eTipo, Config.ConexaoDadosLocal, Teste) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo MFD !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioTabelaProduto(ByVal Controle As Object, ByVal ComFile As Boolean) As Object

        Try

            If UsarCLS.UsandoECF Then

                If ComFile Then
                    If MsgBox("Gerar o arquivo tabela de produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                Else
                    If MsgBox("Imprimir a tabela de produtos ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                ' ComFile selects file or print output and also decides which error message is
                ' shown.
                If TabelaProdutoECF(Config.Config_Perifericos_Modelo_ECF, Config.ConfigCNPJ, Config.ConfigIE, UsarCLS.ConfigLoja, Config.ConfigProprietarioLicenca, ComFile, Config.ConfigEstado, UsarCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    If ComFile Then
                        MsgBox("Erro ao gerar arquivo da tabela de produtos !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    Else
                        MsgBox("Erro ao imprimir a tabela de produtos !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioTabelaEstoque(ByVal Controle As Object, ByVal Parcial As Boolean) As Object

        Try

            If UsarCLS.UsandoECF Then

                Dim Arquivo As Boolean
                Dim ProdutosParcial As String = ""
                If Parcial Then ProdutosParcial = SelecionaProdutoEstoque()

                ' Only Yes continues, so Arquivo is always True when the call below runs.
                If MsgBox("Gerar o arquivo tabela de estoque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                    Arquivo = True
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                If TabelaEstoqueECF(Config.Config_Perifericos_Modelo_ECF, Config.ConfigCNPJ, Config.ConfigIE, UsarCLS.ConfigLoja, Config.ConfigProprietarioLicenca, Config.ConexaoDados, Arquivo, Config.ConfigEstado, UsarCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.Config_Perifericos_Numero_ECF, ProdutosParcial) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    If Arquivo Then
                        MsgBox("Erro ao gerar arquivo da tabela de estoque !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    Else
                        MsgBox("Erro ao imprimir a tabela de estoque !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioMovimentoECF(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                ' Cancelling the printer choice leaves before any period is asked for.
                If Not TelaEscolheECF() Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' Copied at once because Retorno1 and Retorno2 are shared result fields that other
                ' UsarCLS calls overwrite, as ProcuraCampoBD1 does in VerificaLiquidaPonto.
                Dim Numero As String
                Numero = UsarCLS.Retorno1

                Dim Serie As String
                Serie = UsarCLS.Retorno2

                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' Serie goes before Numero in this call, the reverse of the order in which they
                ' were read.
                If UsarECF.ArquivoVendaECF(Serie, Numero, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, False, Config.CaixaNumero) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao gerar arquivo de movimento por ECF !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioTipoPagamento(ByVal Controle) As Object

        Dim Gravar As Boolean

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Imprimir o relatório de meios de pagamento ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' The period is asked for only after the print confirmation; cancelling either one
                ' leaves without printing.
                If TelaEscolhePeriodo() Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' The False argument selects printing, which matches the question asked above.
                If TabelaPagamentoECF(Config.Config_Perifericos_Modelo_ECF, Config.ConexaoDados, Config.CaixaNumero, FuncaoPeriodoInicio, FuncaoPeriodoFinall, UsarCLS.ConfigLoja, Config.ConfigEstado, False, UsarCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else

                    If Gravar = True Then
                        MsgBox("Erro ao gerar arquivo de meios de pagamento !", MsgBoxStyle.Critical, "PAF-ECF")
                        Exit Function
                    End If

                    MsgBox("Erro ao imprimir os meios de pagamento !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Function RelatorioTransferenciaECF(ByVal Controle) As Object

        Try

            If UsarCLS.UsandoECF Then

                If MsgBox("Imprimir o relatório de transferências ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PAF-ECF") = MsgBoxResult.Yes Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                ' The False argument selects printing, which matches the question asked above.
                If TransferidoEmiteECF(Config.ConexaoDados, Config.Config_Perifericos_Modelo_ECF, False, Config.ConfigEstado, Config.CaixaNumero, UsarCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, UsarCLS.ConfigLoja, Config.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                Else
                    MsgBox("Erro ao imprimir o relatório de transferências !", MsgBoxStyle.Critical, "PAF-ECF")
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function RelatorioMovimentoAbertoECF(ByVal Controle)

        Try
            If UsarCLS.UsandoECF = True Then
                ' 36 is Yes/No buttons plus the question icon, and 6 is the Yes answer. Declining
                ' clears the control's focus and prints nothing.
                If MsgBox("Imprimir o relatório de mesas em aberto ?", 36, "PAF-ECF") = 6 Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If


                If UsarECF.StampEmAbertoECF(Config.ConexaoDados, _
                                         Config.Config_Perifericos_Modelo_ECF, _
                                         Config.ConfigEstado, _
                                         Config.Config_Perifericos_Serie_ECF, _
                                         Config.ConexaoDadosLocal, _
                                         Config.Config_Data_Movimento_ECF, _
                                         Config.CaixaNumero, _
                                         UsarCLS.ConfigLoja, _
                                         Config.Config_Perifericos_Numero_ECF _
                                         ) = True Then

                    LimpaeFoco(Controle, False)

                Else
                    ' 16 is the critical icon. The control's focus is cleared only when printing
                    ' succeeds.
                    MsgBox("Erro ao imprimir relatório mesas em aberto !", 16, "PAF-ECF")

                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    Public Function RelatorioIdentificaPAF(ByVal Controle)

        Try

            If UsarCLS.UsandoECF = True Then
                ' Same prompt pattern as the open-tables report: 36 for Yes/No with a question
                ' icon, and 6 for Yes.
                If MsgBox("Imprimir o relatório de identificação do PAF-ECF ?", 36, "PAF-ECF") = 6 Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If


                If ImprimeIdentificaPAF(Config.ConexaoDados, _
                                                Config.Config_Perifericos_Modelo_ECF, _
                                                Config.ConfigEstado, _
                                                UsarCLS.comTempECF, _
                                                Config.Config_Perifericos_Serie_ECF, _
                                                Config.ConexaoDadosLocal, _
                                                Config.Config_Data_Movimento_ECF, _
                                                Config.CaixaNumero, _
                                                UsarCLS.ConfigLoja, _
                                                Config.Config_Perifericos_Numero_ECF, _
                                                Config.paf_md5 _
                                                ) = True Then

                    LimpaeFoco(Controle, False)

                Else
                    MsgBox("Erro ao imprimir relatório de identificação do PAF-ECF !", 16, "PAF-ECF")

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    Public Function RelatorioTabelaComposto(ByVal Controle As Object) As Boolean
        Try
            ' When UsandoECF is off, the method does nothing and returns False.
            If UsarCLS.UsandoECF = True Then

                If MsgBox("Gerar o arquivo de tabela de índices técnicos de produção ?", 36, "PAF-ECF") = MsgBoxResult.No Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                FrmEvento()
                ' The old file is deleted first. Its presence after FrmTexto then shows that this
                ' run produced it.
                FileClear("C:\Ms\SelleRioNet\TabComposto.txt")

                Dim ComposicoesRPT As New FRM_RelatorioComposicoesPAF
                ComposicoesRPT.ComVND = True
                ComposicoesRPT.FrmCarrega()
                ComposicoesRPT.FrmTexto()

                ' No file means nothing was generated. The method returns True without signing.
                If Not IO.File.Exists("C:\Ms\SelleRioNet\TabComposto.txt") Then
                    Return True
                End If

                Dim Ret As String = cSeg.PAFGeraEAD("C:\Ms\SelleRioNet\TabComposto.txt")

                ' PAFGeraEAD returns a non-empty string only when it has a message to show.
                If Ret <> "" Then MsgBox(Ret)

                RelatorioTabelaComposto = True
                MsgBox("O arquivo (C:\Ms\SelleRioNet\TabComposto.txt) foi gerado !", 64, Config.paf_nome)

                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    Public Function RelatorioVendasPeriodo(ByVal Controle As Object, ByVal itemEFD As Boolean) As Boolean
        Try
            If UsarCLS.UsandoECF = True Then

                If TelaEscolhePeriodo() = False Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                Dim ECF As String
                If itemEFD = True Then
                    FrmEvento()
                    Dim EFD As New Frm_Vendas_Periodo

                    EFD.FrmLoad()
                    EFD.FrmEFD(ECF)

                Else
                    FrmEvento()

                    Dim sint As New Frm_Vendas_Periodo

                    sint.FrmLoad()
                    sint.FrmSintegra(ECF)
                End If

                ' A missing file returns True without signing or the confirmation message.
                If Not IO.File.Exists(ECF) Then
                    Return True
                End If

                Dim Ret As String = cSeg.PAFGeraEAD(ECF)

                If Ret <> "" Then MsgBox(Ret)

                RelatorioVendasPeriodo = True
                MsgBox("O arquivo (" & ECF & ") foi gerado !", 64, Config.paf_nome)

                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    Public Function RelatorioArqMF(ByVal Controle As Object, ByVal eTipo As Integer) As Object
        Try
            If UsarCLS.UsandoECF Then
                If eTipo = 1 Then
                    If TelaEscolhePeriodo() Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If eTipo = 2 Then
                    If TelaEscolheIntervalo(False) Then
                        FrmEvento()
                    Else
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If

                If UsarECF.LeituraArquivoMFECF(Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, eTipo) Then
                    LimpaeFoco(Controle, False)
                Else
                    MsgBox("Erro ao gerar arquivo da MF !", MsgBoxStyle.Critical, "PAF-ECF")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function LeituraArquivoCOTEPE1704(ByVal Controle As Object, ByVal PorCOO As Boolean) As Object
        Try
            If UsarCLS.UsandoECF Then
                If PorCOO Then
                    If Not TelaEscolheIntervalo(False) Then
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                Else
                    If Not TelaEscolhePeriodo() Then
                        LimpaeFoco(Controle, False)
                        Exit Function
                    End If
                End If
                FrmEvento()

                If UsarECF.LeituraArquivoMFDECF(Config.Config_Perifericos_Modelo_ECF, FuncaoPeriodoInicio, FuncaoPeriodoFinall, If(PorCOO, ClassesFiscais.enumTipoDownload.COO, ClassesFiscais.enumTipoDownload.Data)) Then
                    LimpaeFoco(Controle, False)
                Else
                    MsgBox("Erro ao gerar arquivo da MFD (COTEPE 17/04) !", MsgBoxStyle.Critical, "PAF-ECF")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function RelatorioParametrosConfiguracaoPAF(ByVal Controle As Object) As Object
        Try
            If UsarCLS.UsandoECF Then
                If MsgBox("Imprimir o relatório de parâmetros de configuração do PAF-ECF ?", 36, "PAF-ECF") = 6 Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If

                If ImprimeParametrosConfiguracaoPAF(Config.ConexaoDados, Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, UsarCLS.ConfigLoja, Config.Config_Perifericos_Numero_ECF) Then
                    LimpaeFoco(Controle, False)
                Else
                    MsgBox("Erro ao imprimir relatório de parâmetros de configuração do PAF-ECF !", 16, "PAF-ECF")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Registro do PAF-ECF, total or partial stock: the stock records (E1/E2/E9) of the stock table
    ''' file, as the stock items of the menu give them.
    ''' </summary>
    Public Function RelatorioPAFECFEstoque(ByVal Controle As Object, ByVal Parcial As Boolean) As Object
        Return RelatorioTabelaEstoque(Controle, Parcial)
    End Function

    ''' <summary>
    ''' The DAVs issued in the chosen period, written to DAVEmitidos.txt and signed.
    ''' </summary>
    Public Function ArquivoDAVEmitidos(ByVal Controle As Object) As Boolean
        Try
            Dim Linhas As String = ""
            If Not TelaEscolhePeriodo() OrElse Not ListaDAVEmitidos(Linhas) Then
                LimpaeFoco(Controle, False)
                Exit Function
            End If
            FrmEvento()

            Dim ECF As String = "C:\Ms\SelleRioNet\DAVEmitidos.txt"
            If Not cComCLS.WriteFileIO(ECF, Linhas, True) Then
                MsgBox("Erro ao gerar arquivo de DAV emitidos !", MsgBoxStyle.Critical, "PAF-ECF")
                Exit Function
            End If

            Dim Ret As String = cSeg.PAFGeraEAD(ECF)
            If Ret <> "" Then MsgBox(Ret)

            ArquivoDAVEmitidos = True
            MsgBox("O arquivo (" & ECF & ") foi gerado !", 64, Config.paf_nome)
            LimpaeFoco(Controle, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The DAVs issued in the chosen period, printed on the ECF as a management report.
    ''' </summary>
    Public Function RelatorioDAVEmitidos(ByVal Controle As Object) As Boolean
        Try
            If UsarCLS.UsandoECF Then
                Dim Linhas As String = ""
                If Not TelaEscolhePeriodo() OrElse Not ListaDAVEmitidos(Linhas) Then
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If
                FrmEvento()

                If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, Linhas, "DAV EMITIDOS", Config.ConfigEstado, UsarCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, UsarCLS.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, False, True, "") Then
                    RelatorioDAVEmitidos = True
                    LimpaeFoco(Controle, False)
                Else
                    MsgBox("Erro ao imprimir relatório de DAV emitidos !", 16, "PAF-ECF")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' One line per DAV registered in [DAV_EMITIDOS] whose quote was made in the chosen period:
    ''' number, date, customer and value.
    ''' </summary>
    Private Function ListaDAVEmitidos(ByRef Linhas As String) As Boolean
        Try
            Using conn As New SqlClient.SqlConnection(Config.ConexaoDados)
                conn.Open()
                Using cmd As New SqlClient.SqlCommand("SELECT DISTINCT D.[id_dav], D.[NM_ADQUIRENTE], O.[DTCADASTRO], O.[TOTAL] FROM [DAV_EMITIDOS] D INNER JOIN [ORCAMENTO] O ON O.[ID_DAV] = D.[id_dav] WHERE O.[DTCADASTRO] >= @DataUm AND O.[DTCADASTRO] < @DataDois ORDER BY D.[id_dav]", conn)
                    cmd.Parameters.AddWithValue("@DataUm", CDate(FuncaoPeriodoInicio))
                    cmd.Parameters.AddWithValue("@DataDois", CDate(FuncaoPeriodoFinall).AddDays(1))
                    Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
                        Do While dr.Read()
                            Linhas += Format(dr("id_dav"), "0000000000") & " " & Format(dr("DTCADASTRO"), "dd/MM/yyyy") & " " & Left(dr("NM_ADQUIRENTE").ToString() & Space(20), 20) & " " & Format(dr("TOTAL"), "#,##0.00") & vbCrLf
                        Loop
                    End Using
                End Using
            End Using

            If Linhas = "" Then
                MsgBox("Nenhum DAV emitido no período !", MsgBoxStyle.Information, "PAF-ECF")
                Exit Function
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
