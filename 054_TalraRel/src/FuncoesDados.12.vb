' Keeps one reusable instance of each of several sale and order windows and opens them modally for
' a caller. Before opening, it hides the other sale windows and recreates any instance that was
' disposed. It also checks per-screen licence flags to set ComCLS.UsandoECF, probes a URL over
' HTTP, and revalidates a licence online, saving the reply to a licence file. CampoLeUpdater reads
' an encrypted update-state file and, when that file requests licence authentication, runs
' RevalidaLicenca and rewrites the state as authenticated. The Licenca_ flags and retornoSeguranca
' are read here but never set in this module, so other code must fill them first.
Imports System.IO
Imports Vintasoft


Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.FuncoesBasicas
Imports ClassesMisterChefNet.Configuracoes


Partial Public Module FuncoesDados
    ''' <summary>
    ''' Used only by checkconnection, whose Finally block closes the response and resets it to
    ''' Nothing after every call.
    ''' </summary>
    Private webreq As System.Net.HttpWebRequest
    Private webresp As System.Net.HttpWebResponse

    ''' <summary>
    ''' Backing fields for the lazy properties below. Each stays Nothing until its property is first
    ''' read, which lets the show functions test for existence without creating a form.
    ''' </summary>
    Private FRM_Vendas_Balcao_MemoriaAux As FRM_Vendas_Balcao
    Private FRM_Vendas_Cartao_MemoriaAux As FRM_Vendas_Cartao_Consumo
    Private FRM_Vendas_Entregas_MemoriaAux As FRM_Vendas_Entrega
    Private FRM_PedidoAux As FRM_Pedido
    Private Frm_OrcamentoAux As FRM_Orcamento

    ''' <summary>
    ''' Returns the cached form, building a new one when none exists yet or the previous one was
    ''' disposed. A WinForms form closed after ShowDialog is hidden rather than disposed, so the
    ''' same instance and its state are reused on the next call.
    ''' </summary>
    Public ReadOnly Property FRM_Vendas_Balcao_Memoria As FRM_Vendas_Balcao
        Get
            If FRM_Vendas_Balcao_MemoriaAux Is Nothing OrElse FRM_Vendas_Balcao_MemoriaAux.IsDisposed Then FRM_Vendas_Balcao_MemoriaAux = New FRM_Vendas_Balcao
            Return FRM_Vendas_Balcao_MemoriaAux
        End Get
    End Property

    Public ReadOnly Property FRM_Vendas_Cartao_Memoria As FRM_Vendas_Cartao_Consumo
        Get
            If FRM_Vendas_Cartao_MemoriaAux Is Nothing OrElse FRM_Vendas_Cartao_MemoriaAux.IsDisposed Then FRM_Vendas_Cartao_MemoriaAux = New FRM_Vendas_Cartao_Consumo
            Return FRM_Vendas_Cartao_MemoriaAux
        End Get
    End Property

    Public ReadOnly Property FRM_Vendas_Entregas_Memoria As FRM_Vendas_Entrega
        Get
            If FRM_Vendas_Entregas_MemoriaAux Is Nothing OrElse FRM_Vendas_Entregas_MemoriaAux.IsDisposed Then FRM_Vendas_Entregas_MemoriaAux = New FRM_Vendas_Entrega
            Return FRM_Vendas_Entregas_MemoriaAux
        End Get
    End Property

    Public ReadOnly Property FRM_PedidoVenda_Memoria As FRM_Pedido
        Get
            If FRM_PedidoAux Is Nothing OrElse FRM_PedidoAux.IsDisposed Then FRM_PedidoAux = New FRM_Pedido
            Return FRM_PedidoAux
        End Get
    End Property

    Public ReadOnly Property FRM_Orcamento_Memoria As FRM_Orcamento
        Get
            If Frm_OrcamentoAux Is Nothing OrElse Frm_OrcamentoAux.IsDisposed Then Frm_OrcamentoAux = New FRM_Orcamento
            Return Frm_OrcamentoAux
        End Get
    End Property

    Public retornoSeguranca As String
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean

    'Coloquei aqui previndo alguma função ou rotina que queira alterar a interface assim que o formulario é chamado
    Function FrmVendaCartao(ByRef owner As Form, modoContingencia As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try

            ' These tests use the backing fields rather than the properties, so hiding a sibling
            ' never constructs a form that was not open.
            If FRM_Vendas_Cartao_MemoriaAux IsNot Nothing Then FRM_Vendas_Cartao_Memoria.Visible = False
            If FRM_Vendas_Entregas_MemoriaAux IsNot Nothing Then FRM_Vendas_Entregas_Memoria.Visible = False
            If FRM_Vendas_Balcao_MemoriaAux IsNot Nothing Then FRM_Vendas_Balcao_Memoria.Visible = False

            ' Clears any minimized or maximized state left from an earlier use of the reused
            ' instance.
            FRM_Vendas_Cartao_Memoria.WindowState = FormWindowState.Normal
            FRM_Vendas_Cartao_Memoria.TopLevel = True

            FRM_Vendas_Cartao_Memoria.ModoContingencia = modoContingencia

            ' Blocks until the user closes the form; owner keeps it above the calling window.
            FRM_Vendas_Cartao_Memoria.ShowDialog(owner)

            retorno = True

        Catch ex As Exception

            ' ShowDialog throws if the form is already visible or cannot be shown modally. The
            ' fallback then makes it visible non-modally and still reports True. False is returned
            ' only when this fallback also throws.
            Try

                FRM_Vendas_Cartao_Memoria.Visible = True
                retorno = True

            Catch ex2 As Exception

            End Try

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Opens the cached sales-order form modally, marking it as opened from the main screen.
    ''' </summary>
    Function FrmPedidoVenda(ByRef owner As Form) As Boolean
        Dim retorno As Boolean = False
        Try

            If FRM_PedidoAux IsNot Nothing Then FRM_PedidoVenda_Memoria.Visible = False

            ' FormCalled must be set before ShowDialog so the form knows which entry point opened
            ' it.
            FRM_PedidoVenda_Memoria.FormCalled = MovimentoUtil.FormCalled.AberturaPrincipal

            FRM_PedidoVenda_Memoria.TopLevel = True

            FRM_PedidoVenda_Memoria.ShowDialog(owner)

            retorno = True

        Catch ex As Exception

            ' The original exception is logged in both branches, whether the visible fallback
            ' works or not.
            Try

                FRM_PedidoVenda_Memoria.Visible = True
                retorno = True
                ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", False)

            Catch ex2 As Exception
                ComCLS.cErro.GravaLogErro(ex, "FuncoesDados", "", False)

            End Try

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Same flow as FrmPedidoVenda for the quote form. Here the error is logged only when the
    ''' visible fallback also fails.
    ''' </summary>
    Function FrmOrcamento(ByRef owner As Form) As Boolean
        Dim retorno As Boolean = False
        Try

            If Frm_OrcamentoAux IsNot Nothing Then FRM_Orcamento_Memoria.Visible = False

            FRM_Orcamento_Memoria.FormCalled = MovimentoUtil.FormCalled.AberturaPrincipal

            FRM_Orcamento_Memoria.TopLevel = True

            FRM_Orcamento_Memoria.ShowDialog(owner)

            retorno = True

        Catch ex As Exception

            Try

                FRM_Orcamento_Memoria.Visible = True
                retorno = True

            Catch ex2 As Exception
                ComCLS.cErro.GravaLogErro(ex, "FuncoesDados_FrmORcamento", "", False)

            End Try

        End Try

        Return retorno

    End Function
    ''' <summary>
    ''' Opens the cached delivery form modally. modoContingencia is passed ByRef but only read.
    ''' </summary>
    Function FrmVendaEntrega(ByRef owner As Form, ByRef modoContingencia As Boolean) As Boolean

        Dim retorno As Boolean = False
        ' Runs outside the Try, so an exception thrown here reaches the caller instead of the
        ' visible fallback.
        ComCLS.ConfiguracaoMrCHEF(False, False)

        Try

            If FRM_Vendas_Entregas_MemoriaAux IsNot Nothing Then FRM_Vendas_Entregas_Memoria.Visible = False
            If FRM_Vendas_Cartao_MemoriaAux IsNot Nothing Then FRM_Vendas_Cartao_Memoria.Visible = False
            If FRM_Vendas_Balcao_MemoriaAux IsNot Nothing Then FRM_Vendas_Balcao_Memoria.Visible = False


            FRM_Vendas_Entregas_Memoria.TopLevel = True

            ' Reading the property on the line above has already filled the backing field, so the
            ' form receives a reference to its own instance here, not Nothing.
            FRM_Vendas_Entregas_Memoria.FRM_Venda = FRM_Vendas_Entregas_MemoriaAux

            FRM_Vendas_Entregas_Memoria.ModoContingencia = modoContingencia

            FRM_Vendas_Entregas_Memoria.ShowDialog(owner)

            retorno = True

        Catch ex As Exception

            Try

                FRM_Vendas_Entregas_Memoria.Visible = True
                retorno = True

            Catch ex2 As Exception

            End Try

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Opens the cached counter-sale form. A manual entry forces normal (non-contingency) mode and
    ''' marks the sale type and title.
    ''' </summary>
    Function FrmVendaBalcao(ByRef owner As Form, modoContingencia As Boolean, Optional SetorSelecionado As ClassesMisterChefNet.SetorTO = Nothing, Optional lancamentoManual As Boolean = False) As Boolean

        Dim retorno As Boolean = False

        Try

            If FRM_Vendas_Balcao_MemoriaAux IsNot Nothing Then FRM_Vendas_Balcao_Memoria.Visible = False
            If FRM_Vendas_Cartao_MemoriaAux IsNot Nothing Then FRM_Vendas_Cartao_Memoria.Visible = False
            If FRM_Vendas_Entregas_MemoriaAux IsNot Nothing Then FRM_Vendas_Entregas_Memoria.Visible = False
            FRM_Vendas_Balcao_Memoria.WindowState = FormWindowState.Normal


            FRM_Vendas_Balcao_Memoria.TopLevel = True

            ' In manual mode ComCLS.FrmVenda is set to the counter screen name, which makes the
            ' setor copy after closing apply.
            If lancamentoManual Then
                ComCLS.FrmVenda = "Balcão"
                FRM_Vendas_Balcao_Memoria.TipoVenda = "LancamentoManual"
                FRM_Vendas_Balcao_Memoria.ModoContingencia = False
                FRM_Vendas_Balcao_Memoria.Text = "*** Lançamento Manual *** " & FRM_Vendas_Balcao_Memoria.Text
            Else
                FRM_Vendas_Balcao_Memoria.TipoVenda = ""
                FRM_Vendas_Balcao_Memoria.ModoContingencia = modoContingencia
            End If
            FRM_Vendas_Balcao_Memoria.ShowDialog(owner)

            ' Contains is used, so both "Balcão" and "Balcão Touch" copy the setor chosen in the
            ' form into the global selection. A null FrmVenda skips the copy.
            If ComCLS.FrmVenda IsNot Nothing AndAlso ComCLS.FrmVenda.Contains("Balcão") Then
                ClassesMisterChefNet.GlobaisSetores.SetorSelecionado = FRM_Vendas_Balcao_Memoria.SetorSelecionado
            End If


            retorno = True

        Catch ex As Exception

            Try

                FRM_Vendas_Balcao_Memoria.Visible = True
                retorno = True

            Catch ex2 As Exception

            End Try

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Unlike the other screens, the touch counter form is built fresh on each attempt and disposed
    ''' after it closes.
    ''' </summary>
    Function FrmVendaScreen(ByRef owner As Form, Optional SetorSelecionado As ClassesMisterChefNet.SetorTO = Nothing, Optional modoContingencia As Boolean = False, Optional lancamentoManual As Boolean = False) As Boolean

        Dim retorno As Boolean = False
        Dim numtentativa As Integer = 0
        While True
            Try
                Dim FrmBalcaoTouch As New Frm_Balcao_Touch
                If lancamentoManual Then
                    ComCLS.FrmVenda = "Balcão Touch"
                    FrmBalcaoTouch.TipoVenda = "LancamentoManualTouch"
                    FrmBalcaoTouch.ModoContingencia = False
                    ' Reading FRM_Vendas_Balcao_Memoria here creates the cached counter form if it
                    ' does not exist yet, only to borrow its title.
                    FrmBalcaoTouch.Text = "*** Lançamento Manual *** " & FRM_Vendas_Balcao_Memoria.Text

                    FrmBalcaoTouch.ModoEmergencial = False
                    FrmBalcaoTouch.ModoContingencia = False
                Else
                    FrmBalcaoTouch.TipoVenda = ""

                    ' In normal mode the modoContingencia argument feeds ModoEmergencial.
                    ' ModoContingencia is instead True only when ComCLS.FrmVenda equals
                    ' "Contingência Touch".
                    FrmBalcaoTouch.ModoEmergencial = modoContingencia
                    FrmBalcaoTouch.ModoContingencia = ComCLS.FrmVenda = "Contingência Touch"

                End If
                FrmBalcaoTouch.TopLevel = True

                FrmBalcaoTouch.ShowDialog(owner)
                FrmBalcaoTouch.Dispose()

                retorno = True
                Exit While

            Catch ex As Exception
                ' Each failure is logged. The first one (numtentativa 0 to 1) retries with a new
                ' form, and the second (1 to 2) leaves the loop returning False.
                ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
                numtentativa = numtentativa + 1
                If numtentativa = 1 Then
                    Continue While
                Else
                    Exit While
                End If

            End Try
        End While


        Return retorno

    End Function

    ''' <summary>
    ''' Returns True only when Tela is a listed screen and its licence flag is set. In that case it
    ''' also sets ComCLS.UsandoECF. An unknown name or a cleared flag returns False and leaves
    ''' UsandoECF unchanged.
    ''' </summary>
    Function TemLicencaECF(Tela As String) As Boolean

        Dim retorno As Boolean = False
        Try
            Select Case Tela
                Case "Mesa"
                    If Licenca_MesaECF Then
                        ' Comparison binds tighter than Not, so this reads Not (mode = Bar) And
                        ' Not (mode = Screen). UsandoECF is True in any other system mode.
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If
                Case "Cartão"
                    If Licenca_CartaoECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If
                Case "Balcão"
                    If Licenca_BalcaoECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If
                Case "Balcão Touch"
                    If Licenca_TouchECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If

                Case "Entrega"
                    If Licenca_EntregaECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If

                ' The three touch screens all share Licenca_TouchECF, while quotes and sales
                ' orders share Config.Licenca_PedidoOrcamento.
                Case "Mesa Touch"
                    If Licenca_TouchECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If

                Case "Cartão Touch"
                    If Licenca_TouchECF Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If


                Case "Orçamento"
                    If Configuracoes.Config.Licenca_PedidoOrcamento Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If

                Case "Pedido Venda"
                    If Configuracoes.Config.Licenca_PedidoOrcamento Then
                        ComCLS.UsandoECF = Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Bar And Not Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Screen
                        retorno = True
                    End If


            End Select
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Returns True only when the URL answers with HTTP 200.
    ''' </summary>
    Function checkconnection(url As String) As Boolean

        Dim ret As Boolean
        Dim urlregex As String = url
        ret = False

        Try
            webreq = System.Net.HttpWebRequest.Create(urlregex)
            ' GetResponse throws a WebException for error statuses such as 404 or 500, which the
            ' Catch turns into False. The Else branch therefore only sees non-error codes other
            ' than OK.
            webresp = webreq.GetResponse
            If webresp.StatusCode = System.Net.HttpStatusCode.OK Then
                ret = True
            Else
                ret = False
                MsgBox("Status: " & webresp.StatusCode)
            End If
            ' Returning inside Try still runs the Finally block, so the response is always closed.
            Return ret


        Catch ex As Exception
            ret = False
            Return ret
        Finally
            If webresp IsNot Nothing Then webresp.Close()
            webresp = Nothing
        End Try

        Return ret

    End Function

    ''' <summary>
    ''' Fills the ECF model and serial when they are empty, then sends the licence data to the
    ''' online authenticator. The reply is saved as the licence file, and True means the reply
    ''' contained no error or denial marker.
    ''' </summary>
    Function RevalidaLicenca(Formulario As Object, txtSerie As String, txtComputador As String, Chave1 As String, Chave2 As String) As Boolean


        Dim retorno As Boolean = False
        Try

            Dim SegurancaInterna As New ClasseSegurancaInterna

            Dim SegurancaDados As String = ComSEG.VerificaSeguranca()

            ' The model comes first from the security data (Meio at 1890, 60, upper-cased).
            ' Failing that, it uses the peripheral model unless that contains "G-ECF"; otherwise
            ' it uses a fixed default model.
            If SeVazio(Config.Licenca_Modelo_ECF.Trim) Then
                'Coloquei o Uppercase para poder tratar os dados do Retorno
                Config.Licenca_Modelo_ECF = UCase(Meio(SegurancaDados, 1890, 60)).Trim
                If SeVazio(Config.Licenca_Modelo_ECF.Trim) Then

                    If Not SeVazio(Config.Config_Perifericos_Modelo_ECF.Trim) Then
                        If InStr(Config.Config_Perifericos_Modelo_ECF, "G-ECF") <= 0 Then
                            Config.Licenca_Modelo_ECF = Config.Config_Perifericos_Modelo_ECF
                        Else

                            Config.Licenca_Modelo_ECF = "BEMATECH MP2000"

                        End If
                    Else
                        Config.Licenca_Modelo_ECF = "BEMATECH MP2000"

                    End If

                End If

            End If

            ' The serial follows a similar chain: security data at 1950, 50; then the first 100
            ' characters of the file at Config.arqECFseg after CriptografaMisterChef with False;
            ' then the fixed all-zero serial.
            If SeVazio(Config.Licenca_Serie_ECF.Trim) Then

                'Coloquei o Uppercase para poder tratar os dados do Retorno
                Config.Licenca_Serie_ECF = UCase(Meio(SegurancaDados, 1950, 50)).Trim

                If SeVazio(Config.Licenca_Serie_ECF.Trim) Then

                    If System.IO.File.Exists(Config.arqECFseg) Then

                        Dim ConteudoECF As String
                        Dim strDescriptografado As String

                        ConteudoECF = Util.FileIO.ReaderFileIO(Config.arqECFseg, False)

                        strDescriptografado = SegurancaInterna.CriptografaMisterChef(ConteudoECF, False)

                        If Not SeVazio(strDescriptografado.Trim) Then
                            Config.Licenca_Serie_ECF = Trim((Mid(strDescriptografado, 1, 100)))
                            If Not SeVazio(Config.Licenca_Serie_ECF.Trim) Then
                                'Continuar se o arquivo existir
                            Else

                                Config.Licenca_Serie_ECF = "00000000000000000000"

                            End If

                        Else

                            Config.Licenca_Serie_ECF = "00000000000000000000"

                        End If

                    Else

                        Config.Licenca_Serie_ECF = "00000000000000000000"

                    End If

                End If

            End If


            Dim retornoEMail As String

            ' Repeats until a connection check succeeds. Answering No to the dial-up prompt leaves
            ' the function with retorno still False.
            While True


                Dim valorVerificado As Boolean = UsarNET.ValidaConexao("www.licenciamento.example", "<USUARIO>", "<SENHA>")

                If valorVerificado Then


                    FrmEvento()

                    ' Sends the serial, computer, both keys, today's short date, version,
                    ' release.build and the ECF model and serial filled above.
                    retornoEMail = UsarWEB.AutenticaSistemaMisterChefNovo("autenticador", "<SENHA_AUTENTICADOR>", txtSerie, txtComputador, Chave1, Chave2, Now.ToShortDateString, "0", "0", "", Config.ConfigVersao, Config.ConfigRelease & "." & Config.ConfigBuild, Config.Licenca_Modelo_ECF, Config.Licenca_Serie_ECF)


                    Exit While

                Else

                    If MsgBox("Não foi encontrada conexão com a internet, deseja abrir uma dial-up ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.ApplicationModal, "Internet") = MsgBoxResult.No Then
                        Exit Function
                    Else

                        Dim flags As Integer = 0
                        Dim connection As Integer = 0
                        Dim x As Integer = 0
                        ' Formulario is typed Object, so Handle is late-bound and the caller must
                        ' pass a form or control that has one.
                        Dim intHwnd As Integer = Formulario.Handle.ToInt32()

                        ' After dialing, the loop runs the connection check again.
                        x = ClassesInternet.InternetDial(intHwnd, "Comset", flags, connection, 0)

                    End If

                End If

            End While

            ' "ERRO" is matched case-insensitively, while "ACESSO NEGADO" must appear in upper
            ' case as written.
            If InStr(UCase(retornoEMail), UCase("ERRO")) Then

                MsgBox("Erro na autenticação:" & vbCr & retornoEMail, MsgBoxStyle.Critical, "Autenticador")

            ElseIf InStr(retornoEMail, "ACESSO NEGADO") Then

                MsgBox("Falha na autenticação:" & vbCr & retornoEMail, MsgBoxStyle.Critical, "Autenticador")

            Else

                ' retorno becomes True after this write attempt whatever its result; a failed
                ' write only shows a message.
                If Not ComCLS.WriteFileIO("C:\ms\misterchefnet\Licenca.seg", retornoEMail, True) Then
                    MsgBox("Erro ao gerar arquivo de licença !", MsgBoxStyle.Critical, "Autenticador")
                End If

                retorno = True

            End If


        Catch ex As Exception
            MsgBox("Erro na autenticação:" & vbCr & ex.Message)

        End Try

        Return retorno


    End Function

    ''' variaveis do Atualizador : 
    ''' ComCLS.REQAtualizador
    ''' ComCLS.AtualizacaoSeg
    ''' E chamar depois do inicializema
    Function CampoLeUpdater(ByVal EnvioConfirmacao As Boolean, ByVal TextoConfirmacao40Chr As String, tela As Object) As Boolean
        Dim retorno As Boolean = False
        Try

            Dim SEGCriptografia As New SegurancaMisterChef.ClasseCriptografia
            Dim SegurancaInterna As New ClassesMisterChefNet.ClasseSegurancaInterna


            ' Without the state file the function returns False at once, and ComCLS.AtualizacaoSeg
            ' and REQAtualizador keep their previous values.
            If File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") Then

                ComCLS.AtualizacaoSeg = SegurancaInterna.CriptografaMisterChef(Util.FileIO.Le_Arquivo_Texto_Completo("C:\Ms\MisterChefnet\Atualizacao.seg"), False)
                ComCLS.REQAtualizador = Trim(Mid(ComCLS.AtualizacaoSeg, 1, 40))
            Else
                Exit Function
            End If

            If EnvioConfirmacao Then

                If IO.File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") Then
                    File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                    ' The new state keeps the first 60 characters and appends the confirmation
                    ' text passed through crtTextoFixo with width 40. It is then encrypted and
                    ' written to the updater's path. This branch always returns False.
                    ComCLS.AtualizacaoSeg = Mid(ComCLS.AtualizacaoSeg, 1, 60) & Util.Conversoes.Converters.crtTextoFixo(TextoConfirmacao40Chr, 40, 1)
                    Util.FileIO.GravaArquivoTexto("C:\Ms\Atualizacao\Atualizador.exe", SegurancaInterna.CriptografaMisterChef(ComCLS.AtualizacaoSeg, True))
                End If

            Else

                ' A state already marked as authenticated returns True only when
                ' Util.File.trancado reports True for the updater text file. Otherwise the state
                ' file is deleted and False is returned.
                If InStr(ComCLS.AtualizacaoSeg, "AUTENTICADO COM SUCESSO") > 0 Then
                    If Util.File.trancado("c:\ms\misterchefnet\Atualizador.txt") Then
                        retorno = True
                    Else
                        File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")

                        retorno = False

                    End If
                Else

                    ' Only the "LICENCA AUTENTICAR" request is handled. Any other request returns
                    ' False.
                    Select Case ComCLS.REQAtualizador

                        Case "LICENCA AUTENTICAR"

                            ComCLS.ConfiguracaoMrCHEF(False, False)

                            ' retornoSeguranca is read here before it is refreshed on the next
                            ' line, so a caller must have filled it beforehand. Characters 1231 to
                            ' 1330 supply the second key.
                            If RevalidaLicenca(tela, Config.ConfigLicenca, Config.CaixaNumero, SEGCriptografia.RetornaSerialHD(), Trim(Meio(retornoSeguranca, 1231, 100))) Then


                                retornoSeguranca = ComSEG.VerificaSeguranca()

                                'Dados do Cliente

                                If Util.Conversoes.Converters.CDbl2(Mid(retornoSeguranca, 2111, 50).Trim) <> 0 Then

                                    ' The store value is written to the ini file only when it
                                    ' converts to a non-zero number through CDbl2.
                                    ComCLS.EscreveDadoArquivoIni("Dados do Cliente", "Loja", Mid(retornoSeguranca, 2111, 50).Trim, "C:\ms\misterchefnet\misterchefnet.ini")

                                End If

                                If File.Exists("C:\ms\misterchefnet\misterchefnet.ini") Then
                                    ' When the ini file has no Versao entry, GravaSeparadorTxt
                                    ' runs before the version is written as version.release.
                                    If Trim(ComCLS.CampoRetornoINI("Geral", "Versao", "", "C:\ms\misterchefnet\misterchefnet.ini")) = "" Then
                                        ComCLS.GravaSeparadorTxt("C:\ms\misterchefnet\misterchefnet.ini")
                                    End If
                                    ComCLS.EscreveDadoArquivoIni("Geral", "Versao", Config.ConfigVersao & "." & Config.ConfigRelease, "C:\ms\misterchefnet\misterchefnet.ini")
                                End If

                                If File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") Then
                                    File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                                    ComCLS.REQAtualizador = ""
                                    ' Rewrites the state with the same 60-character prefix and the
                                    ' success text in the 40-character slot. The next call then
                                    ' takes the authenticated branch at the InStr check above.
                                    ComCLS.AtualizacaoSeg = Mid(ComCLS.AtualizacaoSeg, 1, 60) & Util.Conversoes.Converters.crtTextoFixo("AUTENTICADO COM SUCESSO", 40, 1)

                                    Util.FileIO.GravaArquivoTexto("C:\Ms\MisterChefnet\Atualizacao.seg", SegurancaInterna.CriptografaMisterChef(ComCLS.AtualizacaoSeg, True))
                                End If

                                ' Same trancado rule as the authenticated branch: True only if it
                                ' reports True, otherwise the fresh state file is removed again.
                                If Util.File.trancado("c:\ms\misterchefnet\Atualizador.txt") Then
                                    retorno = True
                                Else
                                    File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                                End If


                            End If

                    End Select

                End If

            End If

        Catch ex As Exception

            ' Any exception shows this message and returns False.
            MsgBox("Erro ao executar Upgrade Atualizador !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Config.paf_nome)

        End Try

        Return retorno

    End Function


End Module
