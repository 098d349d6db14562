' Wraps the Elgin_ printer routines in methods that report success as a Boolean, so callers can
' open the serial port, the drawer, coupons and management reports, cancel documents or items, and
' read tax rates. Each wrapper calls RetornoLimpo first, stores the routine's integer code in the
' shared iRET field and treats 1 as success. On other codes several wrappers pass through
' ElginRetornoECF, which queries the printer, turns the code into Portuguese text and can show it
' in a message box; that text is kept in ElginRetornoErro for ExibeErro. Printer output is kept in
' ElginRetornoTexto for ExibeRetorno. The public ErroLeve flag, when True, turns many failure
' paths into a True result.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports ClassesMisterChefNet
Imports Util.Conversoes

Partial Public Class ClassesElgin

    Private ElginTextoGerencial As String
    Private ElginRetornoErro As String = ""
    ''' <summary>
    ''' A 3000-space string that ElginRetornoTexto starts from, so ExibeRetorno returns padding
    ''' rather than Nothing before any call has stored printer output.
    ''' </summary>
    Private ElginRetornoTextoFixo As String = Space(3000)
    Private ElginRetornoTexto As String = ElginRetornoTextoFixo
    Dim ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Dim ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna
    Dim ComCLF As New ClassesFiscais
    ''' <summary>
    ''' Read once per instance from the ECF section of the ini file, with "0" as the default; VB
    ''' converts the value implicitly to Boolean, so "0" gives False and any other number gives
    ''' True.
    ''' </summary>
    Dim arzLogECF As Boolean = ComCLS.ReadConfig("ECF", "Log", "0", "C:\ms\misterchefnet\misterchefnet.ini")
    Dim Nullo As String = ""
    ''' <summary>
    ''' Both arrays are declared with upper bound 20, so each has 21 slots, indexed 0 to 20.
    ''' </summary>
    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public BASE_ICMS_Z(20) As BASE_ICMS_Z1
    ''' <summary>
    ''' VB names are case-insensitive, so the iRet assigned in the wrappers below is this iRET field
    ''' and is shared by every call on the instance; ElginRetornoECF declares its own local iRet
    ''' that hides it.
    ''' </summary>
    Public iACK, iST1, iST2, iRET, iValue As Integer
    Public shortValue As Short
    Public sRetorno, sBuffer, sBuffer2 As String
    ''' <summary>
    ''' When True, the wrappers that test it return True even after a failed routine call, after any
    ''' error text has already been stored or shown.
    ''' </summary>
    Public ErroLeve As Boolean

#Region "Declaração de Variáveis"
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The setter discards the value, so ElginRetornoErro changes only through the wrappers that
    ''' assign it.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            ExibeErro = ElginRetornoErro
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Gives the text last stored by a wrapper: trimmed on the success paths that call Trim, or the
    ''' raw 79-character buffer after ElginCarregaAliquotasECF.
    ''' </summary>
    Public Property ExibeRetorno() As String
        Get
            Return ElginRetornoTexto
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' The result reflects only whether DARUMA32.pathCreate finishes without an exception; the
    ''' exception is swallowed and the method returns False. Estado, Versao and Release are not read
    ''' by this code.
    ''' </summary>
    Public Function ElginAlteraRegistry(ByVal Estado As String, ByVal Versao As String, ByVal Release As String) As Boolean
        Dim iRI As Boolean = False
        Try
            DARUMA32.pathCreate("C:\Elgin\")
            iRI = True
        Catch ex As Exception
        End Try
        Return iRI
    End Function

    '-----------------------------------------------------------------------------------------------
    ' Esta função retorna o status da impressora
    ' Parâmetros de Entrada: Boolean padrão (True ou False)
    ' Parãmetros de Saida: Retorna string com status da impressora
    ' 15/02/2009: Corrigida as funções de retorno com 4 dígitos
    ' 02/12/2009: Mudada forma de passar a variável iRet para iRet (integer), pois estava dando erro de conversão
    Public Function ElginRetornoECF(ByVal Exibe As Boolean, Optional ByVal MostraErro As Boolean = True) As String
        ' Preset to "" so that the exception path below also returns "", which the callers that
        ' compare against "" read as no error.
        ElginRetornoECF = ""
        Try
            ' Preallocated as 1023 spaces for the routine to fill. The text is returned without
            ' Trim, so a nonzero iIdentificador gives a padded, non-empty string, which callers
            ' treat as a failure.
            Dim ElginRetornoStatus As String = Space(1023)
            Dim iIdentificador As Integer
            ' Local variable, separate from the class field iRET, so this status query does not
            ' overwrite the code stored by the wrapper that called it.
            Dim iRet As Integer = 0
            '20/08/09: Alterado de 2000 para 1023
            iRet = Elgin_RetornoImpressora(iIdentificador, ElginRetornoStatus)
            ' Status text is returned whenever iIdentificador is nonzero, and shown only when
            ' Exibe is True. With iRet = 1 and iIdentificador zero, the result is "".
            ' Callers read "" as no error.
            If iRet = 1 Then
                If iIdentificador <> 0 Then
                    ElginRetornoECF = ElginRetornoStatus.ToString
                    If Exibe Then
                        ComCLS.KeyBloqueado(False)
                        MsgBox(ElginRetornoECF, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Elgin")
                    End If
                Else
                    ElginRetornoECF = ""
                End If
            ElseIf iRet = 0 Then
                ' Each known failure code below gets a fixed message whether or not Exibe is set;
                ' Exibe only decides whether KeyBloqueado(False) runs and the box appears. For
                ' example, -5 with Exibe False returns the port-opening message with no dialog.
                If Exibe = True Then
                    ElginRetornoECF = "Erro na execução da função !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")
                Else
                    ElginRetornoECF = "Erro na execução da função !"
                End If
            ElseIf iRet = -1 Then
                If Exibe = True Then
                    ElginRetornoECF = "Erro de execução da função !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")
                Else
                    ElginRetornoECF = "Erro de execução da função !"
                End If
            ElseIf iRet = -4 Then
                If Exibe = True Then
                    ElginRetornoECF = "O arquivo de inicialização Elgin.ini não foi encontrado no diretório de sistema do Windows !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")
                Else
                    ElginRetornoECF = "O arquivo de inicialização Elgin.ini não foi encontrado no diretório de sistema do Windows !"
                End If
            ElseIf iRet = -5 Then
                If Exibe = True Then
                    ElginRetornoECF = "Erro ao abrir a porta de comunicação !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")
                Else
                    ElginRetornoECF = "Erro ao abrir a porta de comunicação !"
                End If
            ElseIf iRet = -8 Then
                If Exibe = True Then
                    ElginRetornoECF = "Erro ao criar ou gravar no arquivo STATUS.TXT ou RETORNO.TXT !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")   'Se quiser tirar a exibição da mensagem, troque para vbNo
                Else
                    ElginRetornoECF = "Erro ao criar ou gravar no arquivo STATUS.TXT ou RETORNO.TXT !"
                End If
            ElseIf iRet = -50 Then
                If Exibe = True Then
                    ElginRetornoECF = "Número de série inválido !"
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")   'Se quiser tirar a exibição da mensagem, troque para vbNo
                Else
                    ElginRetornoECF = "Número de série inválido !"
                End If
            Else
                ' Any code not listed above is appended to a generic message; for example, iRet =
                ' 7 gives "Erro na execução da função ! Código: 7".
                ElginRetornoECF = "Erro na execução da função ! Código: " & iRet.ToString
                If Exibe = True Then
                    ComCLS.KeyBloqueado(False)
                    MsgBox(ElginRetornoECF, vbCritical, "Elgin")
                End If
            End If
        Catch ex As Exception
            ' The exception message is shown, but the function still returns "", so the caller
            ' sees no error text.
            ComCLS.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function ConverteErroMsgElgin(ByVal ErroECF As String) As String
        ConverteErroMsgElgin = Nothing
        Try
            ' Val reads leading digits and stops at the first character that is not part of a
            ' number, so "12abc" selects case 12. Text with no leading number gives 0 and
            ' therefore the first message.
            Select Case Val(ErroECF)

                'Cod_Retorno_nao_fiscal - Elgin =================================================================================================
                Case 0
                    ConverteErroMsgElgin = "Em modo Manutenção. Foi ligada sem o Jumper de Operação"
                    Exit Function
                Case 1
                    ConverteErroMsgElgin = "Método disponível somente em modo Manutenção"
                    Exit Function
                Case 2
                    ConverteErroMsgElgin = "Erro durante a gravação da Memória Fisca"
                    Exit Function
                Case 3
                    ConverteErroMsgElgin = "Memória Fiscal esgotada"
                    Exit Function
                Case 4
                    ConverteErroMsgElgin = "Erro no relógio interno da I"
                    Exit Function
                Case 5
                    ConverteErroMsgElgin = "Falha mecânica na IF"
                    Exit Function
                Case 6
                    ConverteErroMsgElgin = "Erro durante a leitura da Memória Fiscal"
                    Exit Function

                ' The cases skip numbers such as 7 to 9, 26, 33 and 34; those codes fall to Case
                ' Else.
                Case 10
                    ConverteErroMsgElgin = "Documento sendo emitido"
                    Exit Function
                Case 11
                    ConverteErroMsgElgin = "Documento não foi aberto  "
                    Exit Function
                Case 12
                    ConverteErroMsgElgin = "Não existe documento a cancelar  "
                    Exit Function
                Case 13
                    ConverteErroMsgElgin = "Dígito não numérico não esperado foi encontrado nos Parâmetros do Método:s  "
                    Exit Function
                Case 14
                    ConverteErroMsgElgin = "Não há mais memória disponível para esta operação  "
                    Exit Function
                Case 15
                    ConverteErroMsgElgin = "Item a cancelar não foi encontrado  "
                    Exit Function
                Case 16
                    ConverteErroMsgElgin = "Erro de sintaxe no método  "
                    Exit Function
                Case 17
                    ConverteErroMsgElgin = "Estouro de capacidade numérica (overflow)  "
                    Exit Function
                Case 18
                    ConverteErroMsgElgin = "Selecionado totalizador tributado com alíquota de imposto não definida  "
                    Exit Function
                Case 19
                    ConverteErroMsgElgin = "Memória Fiscal vazia  "
                    Exit Function
                Case 20
                    ConverteErroMsgElgin = "Não existem campos que requerem atualização  "
                    Exit Function
                Case 21
                    ConverteErroMsgElgin = "Detectado proximidade do final da bobina de papel  "
                    Exit Function
                Case 22
                    ConverteErroMsgElgin = "Cupom de Redução Z já foi emitido. IF inoperante até 0:00h do próximo dia  "
                    Exit Function
                Case 23
                    ConverteErroMsgElgin = "Redução Z do período anterior ainda pendente. IF inoperante  "
                    Exit Function
                Case 24
                    ConverteErroMsgElgin = "Valor de desconto ou acréscimo inválido (limitado a 100%)  "
                    Exit Function
                Case 25
                    ConverteErroMsgElgin = "caráctere inválido foi encontrado nos Parâmetros do Método:s  "
                    Exit Function
                Case 27
                    ConverteErroMsgElgin = "Nenhum periférico conectado a interface auxiliar  "
                    Exit Function
                Case 28
                    ConverteErroMsgElgin = "Foi encontrado um campo em zero  "
                    Exit Function
                Case 29
                    ConverteErroMsgElgin = "Documento anterior não foi Cupom Fiscal. Não pode emitir Cupom Adicional  "
                    Exit Function
                Case 30
                    ConverteErroMsgElgin = "Acumulador Não Fiscal selecionado não é válido ou não está disponível  "
                    Exit Function
                Case 31
                    ConverteErroMsgElgin = "Não pode autenticar. Excedeu 4 repetições ou não é permitida nesta fase  "
                    Exit Function
                Case 32
                    ConverteErroMsgElgin = "Cupom adicional inibido por configuração  "
                    Exit Function
                Case 35
                    ConverteErroMsgElgin = "Relógio Interno Inoperante  "
                    Exit Function
                Case 36
                    ConverteErroMsgElgin = "Versão do firmware gravada na Memória Fiscal não é a esperada  "
                    Exit Function
                Case 37
                    ConverteErroMsgElgin = "Alíquota de imposto informada já está carregada na memória  "
                    Exit Function
                Case 38
                    ConverteErroMsgElgin = "Forma de pagamento selecionada não é válida  "
                    Exit Function
                Case 39
                    ConverteErroMsgElgin = "Erro na seqüência de fechamento do Cupom Fiscal  "
                    Exit Function
                Case 40
                    ConverteErroMsgElgin = "IF em Jornada Fiscal. Alteração da configuração não é permitida  "
                    Exit Function
                Case 41
                    ConverteErroMsgElgin = "Data inválida. Data fornecida é inferior à última gravada na Memória Fiscal  "
                    Exit Function
                Case 42
                    ConverteErroMsgElgin = "Leitura X inicial ainda não foi emitida  "
                    Exit Function
                Case 43
                    ConverteErroMsgElgin = "Não pode emitir Comprovante Vinculado  "
                    Exit Function
                Case 44
                    ConverteErroMsgElgin = "Cupom de Orçamento não permitido para este estabelecimento  "
                    Exit Function
                Case 45
                    ConverteErroMsgElgin = "Campo obrigatório em branco  "
                    Exit Function
                Case 48
                    ConverteErroMsgElgin = "Não pode estornar  "
                    Exit Function
                Case 49
                    ConverteErroMsgElgin = "Forma de pagamento indicada não encontrada  "
                    Exit Function
                Case 50
                    ConverteErroMsgElgin = "Fim da bobina de papel  "
                    Exit Function
                Case 51
                    ConverteErroMsgElgin = "Nenhum usuário cadastrado na MF  "
                    Exit Function
                Case 52
                    ConverteErroMsgElgin = "MF não instalada ou não inicializada  "
                    Exit Function
                Case 56
                    ConverteErroMsgElgin = "Documento já aberto  "
                    Exit Function
                Case 61
                    ConverteErroMsgElgin = "Queda de energia durante a emissão de Cupom Fiscal  "
                    Exit Function
                Case 76
                    ConverteErroMsgElgin = "Desconto em ISS não permitido (somente para versão 1.11 do Estado de Santa Catarina)  "
                    Exit Function
                Case 77
                    ConverteErroMsgElgin = "Acréscimo em IOF inibido  "
                    Exit Function
                Case 80
                    ConverteErroMsgElgin = "Periférico na interface auxiliar não pode ser reconhecido  "
                    Exit Function
                Case 81
                    ConverteErroMsgElgin = "Solicitado preenchimento de cheque de banco desconhecido  "
                    Exit Function
                Case 82
                    ConverteErroMsgElgin = "Solicitado transmissão de mensagem nula pela interface auxiliar  "
                    Exit Function
                Case 83
                    ConverteErroMsgElgin = "Extenso do cheque não cabe no espaço disponível  "
                    Exit Function
                Case 84
                    ConverteErroMsgElgin = "Erro na comunicação com a interface auxiliar  "
                    Exit Function
                Case 85
                    ConverteErroMsgElgin = "Erro no dígito verificador durante comunicação com a PertoCheck  "
                    Exit Function
                Case 86
                    ConverteErroMsgElgin = "Falha na carga de geometria de folha de cheque  "
                    Exit Function
                Case 87
                    ConverteErroMsgElgin = "Parâmetros do Método: invállido para o campo de data do cheque  "
                    Exit Function
                Case 90
                    ConverteErroMsgElgin = "Sequência de validação de número de série inválida  "
                    Exit Function

                ' Reached by unlisted whole numbers and by fractional input such as "12.5",
                ' because Val keeps the fraction and no Case matches it.
                Case Else
                    ConverteErroMsgElgin = "Erro desconnhecido"
            End Select

        Catch ex As Exception
            ' On an exception the message box appears and the function returns Nothing, the value
            ' set at the start.
            ComCLS.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function

    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    ' Esta função efetua a abertura da porta de comunicação
    ' Parãmetros de Saida: Retorna True caso tenha sucesso
    Public Function ElginAberturaPortaECF() As Boolean
        ElginAberturaPortaECF = False
        ' Every wrapper calls RetornoLimpo before talking to the printer; only
        ' ElginCarregaAliquotasECF passes 79, which matches the buffer it allocates, while the
        ' others pass -1.
        RetornoLimpo(-1)
        Try
            iRet = 0
            ' Stored in the shared iRET field, so the last routine code stays readable on the
            ' instance after the call.
            iRet = Elgin_AbrePortaSerial()
            If iRet <> 1 Then
                ' ElginRetornoECF(True) runs a second status query and may show its dialog; its
                ' text is kept in ElginRetornoErro for ExibeErro.
                ElginRetornoErro = ElginRetornoECF(True)
                If ErroLeve Then Return True Else Return False
            Else
                ' On success the stored text is trimmed, so ExibeRetorno returns "" when it holds
                ' only padding.
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            ' After an exception the function returns False, the value set at the start, because
            ' neither Return runs.
            MsgBox(ex.Message)
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------------------------
    ' Esta função executa abertura da gaveta
    ' Parãmetros de Saida: Retorna respostas positivas ou negativas se tiver efetuado a abertura da gaveta
    Public Function ElginAbreGavetaECF() As Boolean
        ElginAbreGavetaECF = False
        RetornoLimpo(-1)
        Try
            iRet = 0
            iRet = Elgin_AcionaGaveta()
            If iRet <> 1 Then
                ' This path shows a fixed message and does not call ElginRetornoECF, so
                ' ElginRetornoErro keeps whatever an earlier call left in it.
                MsgBox("Erro na abertura de gaveta !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Configuracoes.Config.paf_nome)
                If ErroLeve Then Return True Else Return False
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginAbreRelatorioGerencialECF(ByVal Nome As String, Optional ByVal MostraErro As Boolean = True) As Boolean
        ElginAbreRelatorioGerencialECF = False
        RetornoLimpo(-1)
        Try
            Dim Reducao09 As Integer = 0
            Dim vazio As Boolean = False
            iRet = 0
            ' Fills Reducao09 with an extended status value; the iRet from this call is
            ' overwritten before it is read.
            iRet = Elgin_StatusEstendidoMFD(Reducao09)
            ' Removing the 128, 64, 32, 16 and 8 bits leaves the low three bits, and the test at 4
            ' checks bit 2. For example, 68 becomes 4 after removing 64, so vazio is True; 13
            ' becomes 5, also True; 3 leaves vazio False.
            If Reducao09 >= 128 Then Reducao09 = Reducao09 - 128
            If Reducao09 >= 64 Then Reducao09 = Reducao09 - 64
            If Reducao09 >= 32 Then Reducao09 = Reducao09 - 32
            If Reducao09 >= 16 Then Reducao09 = Reducao09 - 16
            If Reducao09 >= 8 Then Reducao09 = Reducao09 - 8
            If Reducao09 >= 4 Then vazio = True

            ' With that bit set, no report is opened and iRet is forced to 1, so the method
            ' succeeds as long as the status query below returns "".
            If vazio Then
                iRet = 1
            Else
                ' Nome is the key in the "ECF Gerencial" section of ECF.ini, and its value is the
                ' report index on the printer. A blank value gives a warning and falls back to
                ' "0".
                Dim sArquivo As String = ComCLS.ReadConfig("ECF Gerencial", Nome, "", "c:\ms\misterchefnet\PDV\ECF.ini")
                If Trim(sArquivo) = "" Then
                    MsgBox("O tipo de Relatório Gerencial informado não foi encontrado no ECF: " & vbNewLine & vbNewLine & Nome & vbNewLine & vbNewLine & "Por favor, verifique!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    sArquivo = "0"
                End If
                iRet = 0
                ' The index is passed as two digits, so a configured "5" is sent as "05" and the
                ' fallback "0" as "00".
                iRet = Elgin_AbreRelatorioGerencialMFD(CDbl2(sArquivo).ToString("00"))
            End If
            ' And evaluates both sides, so the status query runs, and may show its dialog when
            ' MostraErro is True, even when iRet is not 1. Unlike the port and cancel wrappers,
            ' this method does not store the text in ElginRetornoErro.
            If iRet = 1 And ElginRetornoECF(MostraErro, True) = "" Then
                Return True
            Else
                If ErroLeve Then Return True Else Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function ElginAbreCupomECF(ByVal CNPJ_CPF As String, ByVal nome As String, ByVal endereco As String, ByVal UF As String, ByVal SerieECF As String, ByVal ComGTL As String, ByVal comTempECF As Boolean, Optional ByVal MostraErro As Boolean = True) As Boolean
        ElginAbreCupomECF = False
        RetornoLimpo(-1)
        Try
            ' VB's String comparison with Nothing is also True for "", so both null and empty
            ' reach the routine as "".
            If CNPJ_CPF = Nothing Then CNPJ_CPF = ""
            iRet = 0
            ' Only CNPJ_CPF, nome and endereco reach the routine; the other parameters are not
            ' read in this method.
            iRet = Elgin_AbreCupomMFD(CNPJ_CPF, nome, endereco)
            ' Success needs both a code of 1 and an empty status text. With ErroLeve True, a
            ' failure falls through to the success path below and returns True.
            If Not (iRet = 1 And ElginRetornoECF(MostraErro, True) = "") Then
                If Not ErroLeve Then Return False
            End If

            ElginRetornoTexto = Trim(ElginRetornoTexto)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginAbreCupomVinculadoECF(ByVal PagamentoECF As String, ByVal ValorECF As String, ByVal COOECF As String) As Boolean
        ElginAbreCupomVinculadoECF = False
        RetornoLimpo(-1)
        Try
            iRet = 0
            ' The three strings are passed exactly as the caller formatted them; this method does
            ' no conversion or validation.
            iRet = Elgin_AbreComprovanteNaoFiscalVinculado(PagamentoECF, ValorECF, COOECF)
            If iRet <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True)
                If ErroLeve Then Return True Else Return False
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    ' Esta função efetua o cancelamento do cupom
    Public Function ElginCancelaCupomECF() As Boolean
        ElginCancelaCupomECF = False
        RetornoLimpo(-1)
        Try
            iRet = 0
            ' Cancels through Elgin_CancelaCupom, using the same code check, ErroLeve fallback and
            ' error storage as ElginAberturaPortaECF.
            iRet = Elgin_CancelaCupom()
            If iRet <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True)
                If ErroLeve Then Return True Else Return False
            Else
                ElginRetornoTexto = Trim(ElginRetornoTexto)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ElginCancelaUltimoCupomECF() As Boolean
        Try
            RetornoLimpo(-1)
            ' The jump leaves the Try and lands at the label at the end. Nothing assigns the
            ' result, so the caller always receives False, and only RetornoLimpo has run.
            GoTo Item_NaEncontrado

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

Item_NaEncontrado:
    End Function

    Public Function ElginCancelaItemECF(ByVal ItemECF As String) As Boolean
        ElginCancelaItemECF = False
        RetornoLimpo(-1)
        Try
            iRet = 0
            ' ItemECF is passed as given. Unlike the other success paths, this one does not trim
            ' ElginRetornoTexto.
            iRet = Elgin_CancelaItemGenerico(ItemECF)
            If iRet <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True)
                If ErroLeve Then Return True Else Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    '-------------------------------------------------------------------------------------------------------------------------------------
    '-------------------------------------------------------------------------------------------------------------------------------------
    ' Esta função pega as aliquotas de ICMS
    Public Function ElginCarregaAliquotasECF() As Boolean
        ElginCarregaAliquotasECF = False
        RetornoLimpo(79)
        Try
            ' The stored text and the local buffer are both set to 79 spaces to match
            ' RetornoLimpo(79). The routine's output is copied into ElginRetornoTexto before the
            ' code check, so ExibeRetorno shows the raw, untrimmed buffer on both success and
            ' failure.
            ElginRetornoTexto = Space(79)
            iRet = 0
            Dim Buffer As String = Space(79)
            iRet = Elgin_RetornoAliquotas(Buffer)
            ElginRetornoTexto = Buffer.ToString
            If iRet <> 1 Then
                ElginRetornoErro = ElginRetornoECF(True)
                If ErroLeve Then Return True Else Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    Public Function ElginProgramaTruncamento() As Boolean
        ElginProgramaTruncamento = False
        RetornoLimpo(-1)
        Try
            iRet = 0
            ' Only the code is checked: there is no status query, no error text in
            ' ElginRetornoErro and no ErroLeve fallback, so any code other than 1 returns False.
            iRet = Elgin_ProgramaTruncamento()
            If iRet <> 1 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

End Class
