' Wraps fiscal printer (ECF) library calls for the point of sale. Nearly every function clears the
' display, calls one ECF_ routine and treats a return of 1 as success. On any other return it goes
' through SwedaRetornoECF and ErroLeve, and most results are handed back in the shared
' SwedaRetornoTexto rather than in the Boolean. The Z reduction chains several steps: a read of
' the previous reduction (SE only), the reduction, storage through SwedaRetornaUltimaZ, optional
' PAF file generation and, in SE, an MFD download. Management report setup loops until every
' wanted report name has a printer slot, with its index recorded in ECF.ini.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Management

Partial Module ClassesSweda

#Region "CÓDIGO COMUM"

    'Executa REDUÇÃO DA ECF
    Function SwedaReducaoZECF(ByVal NumeroCaixa As String, ByVal NumeroLoja As String, ByVal StringConnR As String, ByVal StringConnL As String, ByVal SerieECF As String, ByVal NumeroECF As String, ByVal comTempECF As Boolean, ByVal ModeloECF As String, ByVal UF As String, Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ' Returns True only when the reduction, its storage and, in SE, the MFD download all
        ' succeed, or when a failed reduction counts as a light error. An exception is shown and
        ' the preset False is returned.
        Dim CooReducaoZ As Integer
        Dim CooUltimaReducaoZ As Integer
        Dim arzDados As String
        SwedaReducaoZECF = False


        'Limpa display do ECF
        frmClear(-1)
        Try
            ' The 1278-space string is passed for ECF_DadosUltimaReducaoMFD to fill. CooReducaoZ
            ' takes the four characters from position 14, converted implicitly under Option Strict
            ' Off.
            arzDados = Space(1278)
            If Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then

                iRET = 0
                ' In SE the previous reduction must be read before ECF_ReducaoZ runs, because
                ' afterwards the last reduction would be the one just made. Its COO is the lower
                ' bound of the MFD download further down.
                iRET = ECF_DadosUltimaReducaoMFD(arzDados)

                If Not iRET = 1 Then
                    MsgBox("Erro ao ler os dados da ultima redução Z do ECF !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                ' pega o COO da redução anterior
                CooReducaoZ = Meio(arzDados, 14, 4)

            End If

            'executa Função do Ecf
            iRET = 0
            iRET = ECF_ReducaoZ("", "")

            If Not iRET = 1 Then
                ' ErroLeve is read right after SwedaRetornoECF. When it is set, the failed
                ' reduction still returns True so the caller carries on; otherwise False.
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                Dim Retorno1 As String
                Dim Retorno2 As String

                ' The stored reduction's values come back through ComCLS right after the call.
                ' Retorno1 feeds PAF file generation and Retorno3 is the COO of the new reduction.
                ' If storage fails the function exits with False even though the printer already
                ' ran the reduction.
                If SwedaRetornaUltimaZ(NumeroCaixa, NumeroLoja, StringConnR, StringConnL, Now, 0, True, False, ModoBackGround) Then
                    Retorno1 = ComCLS.Retorno1
                    Retorno2 = ComCLS.Retorno2
                    CooUltimaReducaoZ = ComCLS.Retorno3
                Else
                    MsgBox("Erro ao gravar os dados da redução Z", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ECF")
                    Exit Function
                End If

                ' gera arquivo pafecf
                If comTempECF Then
                    Dim Arquivo As String = ""
                    Dim Gerador As New Util.AsyncManager
                    Gerador.MessageProgressBar = "Gerando arquivo. Aguarde ..."
                    ' Arquivo is tested right after InvokeAsync, so this relies on the call having
                    ' run GeraArquivoPafEcf to the end. An empty or whitespace name is reported as not
                    ' enough data.
                    Gerador.InvokeAsync(Sub() Arquivo = GeraArquivoPafEcf(Retorno1, NumeroCaixa, StringConnR, SerieECF, ModeloECF, UF, True), True)
                    If Not String.IsNullOrWhiteSpace(Arquivo) Then
                        MsgBox("Arquivo PafEcf gerado com sucesso " + Arquivo + "!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                    Else
                        MsgBox("Não existem dados suficientes para a geração do arquivo PafEcf! ", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                    End If
                End If

                If Configuracoes.Config.ConfigEstado.ToUpper = "SE" Then
                    ' The download runs by range from the COO read before the reduction to the new
                    ' one. For example, 1200 and 1250 are passed as the strings "1200" and "1250".
                    ' A failed download ends the function with False.
                    If Not ComCLF.LeituraArquivoMFDECF(ModeloECF, CStr(CooReducaoZ), CStr(CooUltimaReducaoZ), ClassesFiscais.enumTipoDownload.Data, 2, False) Then
                        Exit Function
                    End If
                End If

                ' Reached also outside SE, where no COO was read and no download is attempted.
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ' Executa Demostrativo de Vendas
    Function SwedaRetornoVendaBruta() As Boolean
        ' On success the sales figure is left in SwedaRetornoTexto, trimmed and passed through
        ' ComCLS.VirgulaColoca, the same treatment the subtotal gets. The counter functions below
        ' only trim.
        SwedaRetornoVendaBruta = False
        'Limpa display do ECF
        frmClear(18)
        Try

            iRET = 0
            iRET = ECF_VendaBruta(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = ComCLS.VirgulaColoca(Trim(SwedaRetornoTexto))
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ' Imprime o Relatório 60M
    Function SwedaRelatorio60MECF() As Boolean
        Try
            'Limpa display do ECF
            frmClear(-1)

            'Relatório 60M


        Catch ex As Exception

        End Try


    End Function

    ' Imprime o Relatório 60A
    Function SwedaRelatorio60AECF() As Boolean
        Try
            'Limpa display do ECF
            frmClear(-1)

        Catch ex As Exception

        End Try

    End Function

    'Executa Função de totalização
    Function SwedaTotalizaECF(ByVal ValorAD As String, ByVal arzAD As Boolean, Optional ByVal MostraErro As Boolean = True) As Boolean
        ' Starts closing the open receipt. AD holds the one-letter code sent to the printer.
        Dim AD As String

        SwedaTotalizaECF = False
        'Limpa display do ECF
        frmClear(-1)
        Try
            ' A zero value forces "A" whatever arzAD says. So ValorAD "0" gives "A", and only a
            ' nonzero value with arzAD False gives "D".
            If DARUMA32.CDbl2(ValorAD) = 0 Then arzAD = True
            If arzAD = True Then
                AD = "A"
            Else
                AD = "D"
            End If

            'inicia o fechamento do cupom
            iRET = 0
            ' The code letter, "$" and the value text are passed unchanged to the printer routine.
            iRET = ECF_IniciaFechamentoCupom(AD, "$", ValorAD)

            If Not iRET = 1 Then
                ' MostraErro is forwarded so callers can suppress the error display while still
                ' getting SwedaRetornoErro and the ErroLeve outcome.
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna Numero sequencial da ECF
    Function SwedaRetornaNumeroECF() As Boolean
        ' Reads the printer's sequential number into SwedaRetornoTexto; the display is cleared
        ' with code 4.
        SwedaRetornaNumeroECF = False
        'Limpa display do ECF
        frmClear(4)
        Try

            iRET = 0
            iRET = ECF_NumeroCaixa(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region


#Region "CÓDIGO NOVO"

    'Configura informacoes do usuario ( Nome do aplicativo, nome e razão social
    Function SwedaConfiguraSoftHouseECF(ByVal ModeloECF As String, ByVal CNPJ As String, ByVal IE As String, ByVal IM As String, ByVal IdAplicativo As String, ByVal Razao As String, ByVal Versao As String, ByVal UF As String) As Boolean
        Try
            ' Only the RFD key of the Sistema section in CONVERSOR.ini is written. True comes back
            ' when WriteConfig reports success; otherwise, or on an exception, the function falls
            ' through to the default False.
            If ComCLS.WriteConfig("Sistema", "RFD", "S", "C:\Sweda\CONVERSOR.ini") Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'Configura informacoes do usuario ( Nome do aplicativo, nome e razão social
    Function SwedaConfiguraAplicativoECF(ByVal aplTexto1 As String, ByVal Erro As Boolean) As Boolean
        Try


            ' The text is stored with a prefix: aplTexto1 "PDV" is written as "Aplicativo: PDV".
            ' Afterwards the port is opened and its failure turns the result into False.
            If ComCLS.WriteConfig("Sistema", "Aplicativo", "Aplicativo: " & aplTexto1, "C:\Sweda\CONVERSOR.ini") Then
                If SwedaAberturaPortaECF() = False Then Return False
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ' Aciona gaveta
    Function SwedaAbreGavetaECF() As Boolean
        SwedaAbreGavetaECF = False
        'Limpa display do ECF
        frmClear(-1)
        Try
            iRET = 0
            ' On failure this function shows its own message instead of calling SwedaRetornoECF,
            ' so SwedaRetornoErro is left as it was; ErroLeve is still consulted.
            iRET = ECF_AcionaGaveta()

            If Not iRET = 1 Then
                MsgBox("Erro na abertura de gaveta !", vbExclamation + vbOKOnly, Configuracoes.Config.paf_nome)
                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'Executa Estorno Vinculado
    Function SwedaEstornoVinculado() As Boolean
        SwedaEstornoVinculado = False
        'Limpa display do ECF
        frmClear(-1)
        Try
            iRET = 0
            ' Reverses the linked non-fiscal receipt with three empty arguments. After success the
            ' linked receipt is closed before True is returned.
            iRET = ECF_EstornoNaoFiscalVinculadoMFD("", "", "")

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                ECF_FechaComprovanteNaoFiscalVinculado()
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'Retorna o Contador de Cupom Fiscal
    Function SwedaChecaCCFECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        SwedaChecaCCFECF = False
        'Limpa display do ECF
        frmClear(6)
        Try

            iRET = 0
            ' The fiscal receipt counter lands in SwedaRetornoTexto; MostraErro controls whether
            ' the failure is displayed.
            iRET = ECF_ContadorCupomFiscalMFD(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(MostraErro)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            ' This catch, like the one in SwedaUltimoItemVendido, calls KeyBloqueado(False) before
            ' showing the message; the other catches only show it.
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna o Numero de Operações Não Fiscais
    Function SwedaNumeroOperacoesNaoFiscalECF() As Boolean
        SwedaNumeroOperacoesNaoFiscalECF = False
        'Limpa display do ECF
        frmClear(6)
        Try

            iRET = 0
            ' Non-fiscal operation count goes to SwedaRetornoTexto, trimmed.
            iRET = ECF_NumeroOperacoesNaoFiscais(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna numero de comprovantes de Créditos e Débitos ECF
    Function SwedaNumeroCreditoDebitoECF() As Boolean
        SwedaNumeroCreditoDebitoECF = False
        'Limpa display do ECF
        frmClear(4)
        Try

            iRET = 0
            ' Credit/debit receipt counter goes to SwedaRetornoTexto, trimmed.
            iRET = ECF_ContadorComprovantesCreditoMFD(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna Numero de Relatorios Gerenciais
    Function SwedaNumeroRelatorioGerencialECF() As Boolean
        SwedaNumeroRelatorioGerencialECF = False
        'Limpa display do ECF
        frmClear(6)
        Try

            iRET = 0
            ' Management report counter goes to SwedaRetornoTexto, trimmed.
            iRET = ECF_ContadorRelatoriosGerenciaisMFD(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna ultimo item Vendido
    Function SwedaUltimoItemVendido() As Boolean
        SwedaUltimoItemVendido = False
        'Limpa display do ECF
        frmClear(4)
        Try

            iRET = 0
            ' The last sold item's data goes to SwedaRetornoTexto, trimmed.
            iRET = ECF_UltimoItemVendido(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = Trim(SwedaRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    'Retorna SubTotal
    Function SwedaCupomSubtotal() As Boolean
        SwedaCupomSubtotal = False
        'Limpa display do ECF
        frmClear(14)
        Try

            iRET = 0
            ' The subtotal text is trimmed and passed through ComCLS.VirgulaColoca before being
            ' left in SwedaRetornoTexto.
            iRET = ECF_SubTotal(SwedaRetornoTexto)

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                SwedaRetornoTexto = ComCLS.VirgulaColoca(Trim(SwedaRetornoTexto))
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    'Imprime relatório Gerencial
    Function SwedaCarregaRelatorioGerencialECF() As Boolean
        ' Ensures each required management report name exists in the printer and has its index
        ' written to ECF.ini. Exceptions are logged through GravaLogErro rather than shown, and
        ' the default False is returned.
        Try
            frmClear(-1)
            ' The 659-character buffer receives the printer's report list.
            ' SwedaVerificaRelatorioGerencialECF reads it in 22-character slots.
            Dim arzRel As String = Space(659)
            Dim NewCadastro As Boolean = False
            Dim rg As New claRelGerencial
            Dim rg2 As New claRelGerencialProperty
            rg2 = rg.GetDados
            ' When GetDados yields Nothing a fresh property object is used, so the flag reads
            ' below do not fail on a null reference.
            If rg2 Is Nothing Then rg2 = New claRelGerencialProperty
            ' Each pass names at most one missing report, then jumps to Novo_Cad to restart. The
            ' list is then read again and the next missing name is found against current printer
            ' data.
            While True
                iRET = 0
                ' Read again on every pass so a slot named in the previous pass is seen as taken.
                iRET = ECF_VerificaRelatorioGerencialMFD(arzRel)
                If Not iRET = 1 Then
                    SwedaRetornoErro = SwedaRetornoECF(True)
                    If ErroLeve = True Then Return True
                    Return False
                Else
                    ' Reset each pass because the callee only ever sets NewCad to True, never back
                    ' to False.
                    NewCadastro = False
                    ' Outside AL every report is checked. In AL only reports whose flag is set in
                    ' rg2 are checked.
                    If rg2.RegVenda = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Reg. de Venda", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.MesasAberto = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Mesas em Aberto", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.TransfMesa = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Transf. de Mesa", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.ConfMesa = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Confer. de Mesa", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    ' Ident. PAF-ECF has no flag and is checked in every state.
                    If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Ident. PAF-ECF", NewCadastro) Then Exit Function
                    If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    If rg2.FechCaixa = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Fech. de Caixa", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.ContraVale = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Contra-Vale", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.ContaAssinada = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Conta Assinada", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.CredAssinada = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Cred. Assinada", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.MeiosPagto = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Meios de Pagto", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.CompPagto = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Comp. de Pagto", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.DocsEmergen = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Docs. Emergen.", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.AdmTef = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "ADM. TEF", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.Cancelamentos = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        ' Only the first 13 characters take part in matching and naming;
                        ' "Cancelament" is already shorter than that.
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Cancelament", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.Gerenciais = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Gerenciais", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.Informativos = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Informativos", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.Producao = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Producao", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.ConfClien = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        ' This name is cut to "Conf. Cta Cli" when searched, named and written to
                        ' ECF.ini.
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Conf. Cta Clien", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                    If rg2.PedidoVenda = True Or Configuracoes.Config.ConfigEstado <> "AL" Then
                        If Not SwedaVerificaRelatorioGerencialECF(arzRel, "Ped. de Venda", NewCadastro) Then Exit Function
                        If NewCadastro = True Then GoTo Novo_Cad ' caso haja encontrou e gravou no ECF.ini, o indice sera 1
                    End If
                End If
                ' Reached only after a full pass that named nothing new. Every name was found and
                ' its index rewritten, so setup is complete.
                Exit While
' The label sits at the end of the loop body, so each GoTo starts a new pass from the printer
' read.
Novo_Cad:
            End While
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Looks for the report name in the printer's list and writes its slot index to ECF.ini. If the
    ''' name is missing, it is given to the first empty slot and NewCad is set. Returns False when
    ''' naming or, for a found name, writing fails; an exception is shown and also gives False.
    ''' </summary>
    Function SwedaVerificaRelatorioGerencialECF(ByVal sRel As String, ByVal RG As String, ByRef NewCad As Boolean) As Boolean
        Dim I As Integer = 0
        Try

            ' The search is case-insensitive and uses only the first 13 characters of the name.
            ' InStr returns the 1-based position of the first match, or 0 when absent.
            I = InStr(UCase(sRel), UCase(Mid(RG, 1, 13)))
            If I = 0 Then
                ' Slot C's name field starts at C*22+5 and is 15 characters long. Slot 0 starts at
                ' position 5 and slot 2 at 49; the first all-blank field is the one used.
                For C As Integer = 0 To 30
                    If Trim(Mid(sRel, C * 22 + 5, 15)) = "" Then
                        ' Slot C maps to report index C+1, so slot 2 is named as index "3". A
                        ' naming failure exits with False before anything is written.
                        If Not SwedaNomeiaRelatorioGerencial(CStr(C + 1), Mid(RG, 1, 13)) Then Exit Function
                        ' The index is recorded under the uppercased 13-character name in the ECF
                        ' Gerencial section.
                        Util.ConfigFile.Gravar("ECF Gerencial", UCase(Mid(RG, 1, 13)), CStr(C + 1), "c:\ms\sellerionet\PDV\ECF.ini")
                        NewCad = True
                        Exit For
                    End If
                Next
            Else
                ' The match position is turned back into the index. A name found at 49 gives
                ' (49-5)/22+1 = 3, the same index the naming branch assigns to slot 2.
                If Not Util.ConfigFile.Gravar("ECF Gerencial", UCase(Mid(RG, 1, 13)), CStr((I - 5) / 22 + 1), "c:\ms\sellerionet\PDV\ECF.ini") Then Return False
            End If
            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ' Nomeia relatório Gerencial
    Function SwedaNomeiaRelatorioGerencial(ByVal arzIndex As String, ByVal NomeRelatorio As String) As Boolean
        ' Names printer management report slot arzIndex. Even when the call returns 1, the result
        ' is checked a second time before True is returned.
        SwedaNomeiaRelatorioGerencial = False
        'Limpa display do ECF
        frmClear(-1)
        Try
            iRET = 0
            ' The name is cut again to 13 characters, matching the length used for searching and
            ' for the ECF.ini keys.
            iRET = ECF_NomeiaRelatorioGerencialMFD(arzIndex, Mid(NomeRelatorio, 1, 13))

            If Not iRET = 1 Then
                SwedaRetornoErro = SwedaRetornoECF(True)

                If ErroLeve = True Then Return True
                Return False
            Else
                ' A return of 1 alone is not trusted. SwedaRetornoECF is queried without display,
                ' and a text containing "Comando não executado" makes the result False.
                If InStr(SwedaRetornoECF(False), "Comando não executado") = 0 Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Module
