' Drives card and cheque payments through two channels: DPOSDRV.DLL calls when TipoTEF is
' "Dedicado", and otherwise a file exchange in which a request is written as intpos.tmp, renamed
' to intpos.<terminal> in the REQ folder, and answered by an external manager program with
' intpos.sts and intpos.<terminal> in the RESP folder. CaminhoTEF must run at the start of each
' operation, because every path is built from the fields it loads from sellerionet.ini. Grava_Tef
' copies a response line by line into the RetornoTEF table, and the approval, confirmation,
' non-confirmation and pending-recovery routines read it back field by field through
' Localiza_Conteudo_TEF, which reports a missing field as "NAO ENCONTRADO". Each request carries
' an identifier from Funcao_Gera_Identificacao, kept in Numero_Gerado so a reply can be matched to
' its request. Resposta_Negativa_TEF and MensagemClienteTEF carry the outcome text back to
' callers.
Imports System.Runtime.InteropServices
Imports Util.FileIO
Imports Util.Conversoes.Converters
Namespace ClassesMisterChefNet
Public Class ClasseTEF


    'API PARA LIMPAR BUFFER DO WINDOWS
    Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer
    Declare Function SwitchToThisWindow Lib "user32" (ByVal hWnd As Long, ByVal chState As Long) As Long

    'API PARA INSERIR OU ALTERAR ARQUIVOS INI DO WINDOWS
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    'API DO TEF DEDICADO (DPOS)
    Declare Function ConfiguraDPOS Lib "DPOSDRV.DLL" () As Integer
    Declare Function InicializaDPOS Lib "DPOSDRV.DLL" () As Integer
    Declare Function FinalizaDPOS Lib "DPOSDRV.DLL" () As Integer
    Declare Sub VersaoDPOS Lib "DPOSDRV.DLL" (<MarshalAs(UnmanagedType.AnsiBStr)> ByRef pVersao As String)
    ''' <summary>
    ''' Pagamento_Cartao_Tef treats a result of zero from the transaction entry points as success
    ''' and any other value as failure; the Confirma and FinalizaTransacao results are ignored by
    ''' their callers here.
    ''' </summary>
    Declare Function TransacaoCartaoCredito Lib "DPOSDRV.DLL" (ByVal pValorTransacao As String, ByVal pNumeroCupom As String, ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoCartaoDebito Lib "DPOSDRV.DLL" (ByVal pValorTransacao As String, ByVal pNumeroCupom As String, ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoCartaoVoucher Lib "DPOSDRV.DLL" (ByVal pValorTransacao As String, ByVal pNumeroCupom As String, ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoCheque Lib "DPOSDRV.DLL" (ByVal pValorTransacao As String, ByVal pNumeroCupom As String, ByVal pNumeroControle As String, ByVal pQuantidadeCheques As String, ByVal pPeriodicidadeCheques As String, ByVal pDataPrimeiroCheque As String, ByVal pCarenciaPrimeiroCheque As String) As Integer
    Declare Function TransacaoCancelamentoPagamento Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function ConfirmaCartaoCredito Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function ConfirmaCartaoDebito Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function ConfirmaCartaoVoucher Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function FinalizaTransacao Lib "DPOSDRV.DLL" () As Integer
    Declare Function TransacaoConsultaParcelas Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoPreAutorizacaoCartaoCredito Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoResumoVendas Lib "DPOSDRV.DLL" (ByVal pNumeroControle As String) As Integer
    Declare Function TransacaoReimpressaoCupom Lib "DPOSDRV.DLL" () As Integer
    ''' <summary>
    ''' DadosUltimoCartao passes a string preallocated to 257 characters as the buffer for this
    ''' call.
    ''' </summary>
    Declare Function ObtemLogUltimaTransacao Lib "DPOSDRV.DLL" (ByVal pLogUltimaTransacao As String) As Integer

    ''' <summary>
    ''' Set by Verifica_Pendencias to a reprint notice that includes the NSU when a pending
    ''' transaction was confirmed; it is never cleared here, so it keeps its last value between
    ''' calls.
    ''' </summary>
    Public Confirmacao_Pendencia_Tef As String = ""

    Dim EmBranco As String = ""
    ''' <summary>
    ''' Shared helper used for INI reads, database lookups, Insere_TEF log entries and file writes;
    ''' after ProcuraCampos1 the value is read from its Retorno1, so those two calls must stay
    ''' paired.
    ''' </summary>
    Dim ComCLS As New ClasseFuncoesGerais


    ''' <summary>
    ''' Text explaining the last refusal or failure; reset at the start of Verifica_TEF,
    ''' Verifica_Pendencias and Verifica_Resposta_ADM and filled by the confirm, non-confirm and
    ''' approval routines.
    ''' </summary>
    Public Resposta_Negativa_TEF As String
    ''' <summary>
    ''' Number of receipt copies from the Vias key, default 2; the INI text is converted to Short on
    ''' assignment, so a non-numeric value raises inside CaminhoTEF and is shown there.
    ''' </summary>
    Public Config_Vias_TEF As Short
    ''' <summary>
    ''' Joined directly with Config_TEF_REQ or Config_TEF_RESP and a backslash: with the GPDiscado
    ''' defaults the request file is C:\TEF_DIAL\req\intpos.001 and the response file
    ''' C:\TEF_DIAL\resp\intpos.001.
    ''' </summary>
    Public Config_Caminho_TEF As String
    Public Config_TEF_REQ As String
    Public Config_TEF_RESP As String
    ''' <summary>
    ''' Set to the 030-000 text when a reply is accepted by Verifica_Resposta_ADM or
    ''' Verifica_Aprovacao_TEF.
    ''' </summary>
    Public MensagemClienteTEF As String
    ''' <summary>
    ''' Identifier of the latest request as text, written by Funcao_Gera_Identificacao and compared
    ''' with the reply's 001-000 by Verifica_Identificador_TEF.
    ''' </summary>
    Public Numero_Gerado As String
    Public Terminal_TEF As String

    ''' <summary>
    ''' Executable name of the external manager; besides being launched with CaminhoAplicativo_TEF
    ''' prepended, its upper-cased name is tested for SITEF or INTEGRADORTEF-IP.EXE to choose
    ''' message and protocol variants throughout the class.
    ''' </summary>
    Public Aplicativo_TEF As String
    Public CaminhoAplicativo_TEF As String

    ''' <summary>
    ''' Blocks the calling thread; every wait in this class is built from it, so the UI stays
    ''' unresponsive during the polling loops.
    ''' </summary>
    Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Moves the finished temporary request to its final name, so the manager only ever sees a
    ''' complete file under intpos.&lt;terminal&gt;. An existing final file is deleted first; a
    ''' rename that throws is retried every 200 ms, and after 200 failures (about 40 seconds) the
    ''' function returns False.
    ''' </summary>
    Private Function Renomeia_Arquivo_TEF(ByRef Temporario As String, ByRef NomeFinal As String) As Boolean
        Renomeia_Arquivo_TEF = False

        Dim cont As Integer = 0
        Do
            Try
                ' Deletion errors are swallowed, since the rename attempt below decides whether to
                ' retry.
                If IO.File.Exists(NomeFinal) Then
                    Kill(NomeFinal)
                End If
            Catch ex As Exception
            End Try

            Try
                Rename(Temporario, NomeFinal)
            Catch ex As Exception
                cont = cont + 1
                Sleep(200)
                If cont >= 200 Then
                    Exit Function
                End If
                ' Continue Do also repeats the deletion, so a final file recreated in the meantime
                ' is removed again before the next rename.
                Continue Do
            End Try
            ' Reached only after a rename that did not throw.
            Exit Do
        Loop
        Renomeia_Arquivo_TEF = True
    End Function

    ''' <summary>
    ''' Loads the connection settings for the given mode from the fixed INI file into the public
    ''' fields. A TipoTEF other than the three listed changes nothing, leaving the values of the
    ''' previous call.
    ''' </summary>
    Public Sub CaminhoTEF(ByVal TipoTEF As String)
        Try
            Select Case TipoTEF
                Case "Dedicado" 'TEF DEDICADO
                    Config_Vias_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Vias", "2", "C:\ms\sellerionet\sellerionet.ini")
                    Config_Caminho_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Caminho", "C:\DPOS3x25\Cupons\", "C:\ms\sellerionet\sellerionet.ini")
                    ' With REQ and RESP empty, the paths built elsewhere become Config_Caminho_TEF
                    ' followed by "\intpos...", so the dedicated mode uses a single folder.
                    Config_TEF_REQ = EmBranco
                    Config_TEF_RESP = EmBranco
                    Terminal_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Terminal", "1", "C:\ms\sellerionet\sellerionet.ini")
                    Aplicativo_TEF = EmBranco
                    CaminhoAplicativo_TEF = EmBranco
                Case "GPDiscado"

                    Config_Vias_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Vias", "2", "C:\ms\sellerionet\sellerionet.ini")
                    Config_Caminho_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Caminho", "C:\TEF_DIAL\", "C:\ms\sellerionet\sellerionet.ini")
                    Config_TEF_REQ = ComCLS.CampoRetornoINI("TEF Padrao", "REQ", "req", "C:\ms\sellerionet\sellerionet.ini")
                    Config_TEF_RESP = ComCLS.CampoRetornoINI("TEF Padrao", "RESP", "resp", "C:\ms\sellerionet\sellerionet.ini")
                    Terminal_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Terminal", "001", "C:\ms\sellerionet\sellerionet.ini")
                    Aplicativo_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\sellerionet\sellerionet.ini")
                    ' The default here is the Caminho value read just above, so this line must
                    ' stay after it; with no key set the executable is looked for in the exchange
                    ' folder, e.g. C:\TEF_DIAL\tef_dial.exe.
                    CaminhoAplicativo_TEF = ComCLS.CampoRetornoINI("TEF Padrao", "CaminhoAplicativo", Config_Caminho_TEF, "C:\ms\sellerionet\sellerionet.ini")
                Case "Hipercard"

                    ' Same keys as GPDiscado but from a separate INI section, with its own folder
                    ' and executable defaults.
                    Config_Vias_TEF = ComCLS.CampoRetornoINI("TEF Hipercard", "Vias", "2", "C:\ms\sellerionet\sellerionet.ini")
                    Config_Caminho_TEF = ComCLS.CampoRetornoINI("TEF Hipercard", "Caminho", "C:\HiperTEF\", "C:\ms\sellerionet\sellerionet.ini")
                    Config_TEF_REQ = ComCLS.CampoRetornoINI("TEF Hipercard", "REQ", "req", "C:\ms\sellerionet\sellerionet.ini")
                    Config_TEF_RESP = ComCLS.CampoRetornoINI("TEF Hipercard", "RESP", "resp", "C:\ms\sellerionet\sellerionet.ini")
                    Terminal_TEF = ComCLS.CampoRetornoINI("TEF Hipercard", "Terminal", "001", "C:\ms\sellerionet\sellerionet.ini")
                    Aplicativo_TEF = ComCLS.CampoRetornoINI("TEF Hipercard", "Aplicativo", "HiperTEF.exe", "C:\ms\sellerionet\sellerionet.ini")
                    CaminhoAplicativo_TEF = ComCLS.CampoRetornoINI("TEF Hipercard", "CaminhoAplicativo", Config_Caminho_TEF, "C:\ms\sellerionet\sellerionet.ini")

            End Select

        Catch ex As Exception
            ' A failed read or conversion leaves the fields assigned before the failing line
            ' updated and the rest from the previous call.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the current transaction. In dedicated mode it calls the DLL confirmation that
    ''' matches TipoTransacao, using NSU as control number, then FinalizaTransacao. Otherwise it
    ''' builds a CNF request from the fields stored in RetornoTEF, sends it and waits for the
    ''' manager's status file. True means the confirmation went out; the table is then cleared, so
    ''' callers must read any response fields they still need before calling this.
    ''' </summary>
    Public Function Confirma_TEF(ByRef Gerencial As Boolean, ByVal TipoTEF As String, Optional ByVal TipoTransacao As String = "", Optional ByVal NSU As String = "") As Boolean
        Confirma_TEF = False
        ' Variavel para Comando de confirmação para GP (Goodcard)Confirma
        Dim REQCNF As String
        Dim Rede As String
        Dim NumeroDoc As String
        Dim CodigoDeslocamento As Integer
        Dim NumeroID As String
        Dim NumeroControle As String
        Dim Tempo As Integer

        ' Types not listed reach no DLL call, yet the table is still cleared and True returned.
        If TipoTEF = "Dedicado" Then
            Select Case TipoTransacao
                Case "CRÉDITO"
                    ConfirmaCartaoCredito(NSU)
                    FinalizaTransacao()
                Case "DÉBITO"
                    ConfirmaCartaoDebito(NSU)
                    FinalizaTransacao()
                Case "VOUCHER"
                    ConfirmaCartaoVoucher(NSU)
                    FinalizaTransacao()
                Case "CHEQUE"
                    FinalizaTransacao()
            End Select
            LimpaTabelaRetornoTEF()
            Confirma_TEF = True
            Exit Function
        Else


            ' Verifica_GP_Ativo's result is not checked here; a silent manager is handled later by
            ' the relaunch step after the status wait.
            Call CaminhoTEF(TipoTEF)
            ' Verifica se o GP está ativo
            Call Verifica_GP_Ativo(TipoTEF)


            '*******************************************************************
            '   Cria arquivo de confirmação do pagamento via cartão de credito
            '*******************************************************************
            REQCNF = ""
            REQCNF = REQCNF & "000-000 = CNF" & vbNewLine
            ' The CNF gets a fresh identifier of its own, which is also logged through Insere_TEF.
            NumeroID = Funcao_Gera_Identificacao.ToString
            REQCNF = REQCNF & "001-000 = " & NumeroID & vbNewLine


            Rede = Localiza_Conteudo_TEF("002-000")

            ' Without a stored 010-000 the CNF cannot be built, so the function returns False with
            ' the negative message.
            NumeroControle = Localiza_Conteudo_TEF("010-000")
            If NumeroControle = "NAO ENCONTRADO" Then
                Resposta_Negativa_TEF = "NÃO FOI POSSÍVEL ENVIAR CONFIRMAÇÃO..."
                Exit Function
            Else
                REQCNF = REQCNF & "010-000 = " & Localiza_Conteudo_TEF("010-000") & vbNewLine
            End If

            ' For a SITEF/INTEGRADORTEF-IP.EXE manager a missing 012-000 is tolerated when 009-000
            ' is "0" or the call is Gerencial; for any other manager only Gerencial allows it.
            ' Example: SITEF manager, Gerencial False, 009-000 "5", no 012-000 gives False.
            If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                If Localiza_Conteudo_TEF("012-000") = "NAO ENCONTRADO" Then
                    If Localiza_Conteudo_TEF("009-000") <> "0" AndAlso Not Gerencial Then 'Gerencial
                        Resposta_Negativa_TEF = "NÃO FOI POSSÍVEL ENVIAR CONFIRMAÇÃO..."
                        Exit Function
                    End If
                Else
                    REQCNF = REQCNF & "012-000 = " & Localiza_Conteudo_TEF("012-000") & vbNewLine
                End If
            Else
                If Localiza_Conteudo_TEF("012-000") = "NAO ENCONTRADO" Then
                    If Not Gerencial Then
                        Resposta_Negativa_TEF = "NÃO FOI POSSÍVEL ENVIAR CONFIRMAÇÃO..."
                        Exit Function
                    End If
                Else
                    REQCNF = REQCNF & "012-000 = " & Localiza_Conteudo_TEF("012-000") & vbNewLine
                End If
            End If


            ' 027-000 is written in every case, with an empty value when the response lacked it.
            If Localiza_Conteudo_TEF("027-000") = "NAO ENCONTRADO" Then
                REQCNF = REQCNF & "027-000 = " & vbNewLine
            Else
                REQCNF = REQCNF & "027-000 = " & Localiza_Conteudo_TEF("027-000") & vbNewLine
            End If

            REQCNF = REQCNF & "999-999 = 0"

            If Not ComCLS.Insere_TEF(NumeroControle, NumeroDoc, "CRIA CONFIRMACAO TEF", NumeroID) Then
                Exit Function
            End If

            ' Removing the old status file first makes the wait below react only to a status
            ' written for this request.
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts")

            CodigoDeslocamento = 0
' Re-entered once after the manager has been launched; CodigoDeslocamento set to 1 prevents a
' second relaunch.
SEGUE_PENDENCIA_CNF:

            If Not Util.FileIO.GravaArquivoTexto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQCNF) Then
                Exit Function
            End If
            Sleep(500)

            If Not Me.Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then
                Exit Function
            End If

            If Not ComCLS.Insere_TEF(NumeroControle, EmBranco, "CONSEGUIU RENOMEAR CONFIRMACAO TEF", NumeroID) Then
                Exit Function
            Else
                Tempo = 0
            End If


            ' Polls once a second for Tempo 0 through 7, so at most eight seconds for intpos.sts.
            While (Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") And Tempo <= 7)
                Sleep(1000)
                Tempo = Tempo + 1
            End While

            ' No status on the first pass: the executable is started minimized and the write,
            ' rename and wait are repeated; on the second pass, or if the executable is missing,
            ' the function returns False.
            If Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then
                Tempo = 0
                If CodigoDeslocamento > 0 Then Exit Function
                CodigoDeslocamento = 1
                If Not System.IO.File.Exists(CaminhoAplicativo_TEF & Aplicativo_TEF) Then
                    MsgBox("O gerenciador padrão não foi encontrado !", MsgBoxStyle.Critical, "TEF")
                    Exit Function
                Else
                    MsgBox("O gerenciador padrão não está ativo e será ativado automaticamente !", MsgBoxStyle.Information, "TEF")
                    Shell(CaminhoAplicativo_TEF & Aplicativo_TEF, AppWinStyle.MinimizedFocus, False)
                    Sleep(1000)
                End If
                GoTo SEGUE_PENDENCIA_CNF
            End If
            ' Status and response are removed in separate Try blocks so the next request does not
            ' take them for its own reply and a locked file does not stop the other deletion.
            Try
                If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts")
            Catch ex As Exception
            End Try
            Try
                If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
            Catch ex As Exception
            End Try
            ' True is returned even if clearing the table fails.
            LimpaTabelaRetornoTEF()
            Confirma_TEF = True
        End If
    End Function

    ''' <summary>
    ''' Sends a CNC request built entirely from the arguments, not from the RetornoTEF table. It
    ''' only writes and renames the request and returns True once the rename succeeds; it does not
    ''' wait for the manager's answer.
    ''' </summary>
    Public Function Funcao_Cancela_TEF(ByRef Valor_Tef As Decimal, ByRef Numero_Cupom_Fiscal As String, ByRef Nome_Rede As String, ByRef NSU As String, ByRef Data_TEF As String, ByRef Hora_Tef As String, ByVal TipoTef As String) As Boolean

        Funcao_Cancela_TEF = False

        CaminhoTEF(TipoTef)

        Dim REQCNC As String
        REQCNC = ""
        '---------------------------------------------------------------------------
        'Se o terminal no TEF Padrao for diferente de 001 então ele esta em rede tem que apagar o arquivo antes.
        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
        REQCNC &= "000-000 = CNC" & vbNewLine
        REQCNC &= "001-000 = " & NSU & vbNewLine
        ' The amount goes through Formata_Numero_Fixo with 11 and 2 and then loses its comma, so
        ' the field carries digits only.
        REQCNC &= "003-000 = " & Replace(Formata_Numero_Fixo((Valor_Tef.ToString), 11, 2), ",", "") & vbNewLine
        REQCNC &= "010-000 = " & Nome_Rede & vbNewLine
        REQCNC &= "012-000 = " & NSU & vbNewLine
        REQCNC &= "022-000 = " & Data_TEF & vbNewLine
        REQCNC &= "023-000 = " & Hora_Tef & vbNewLine
        REQCNC &= "027-000 = " & Numero_Cupom_Fiscal & vbNewLine
        REQCNC &= "999-999 = 0"

        ' GoTo Final leaves the result False.
        If Not Grava_Arquivo_Texto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQCNC) Then
            GoTo Final
        End If


        If Not Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then
            GoTo Final
        End If

        Funcao_Cancela_TEF = True

Final:

    End Function

    ''' <summary>
    ''' Runs the RetornoTEF_Delete procedure; returns False when DeletaRegistro reports failure,
    ''' otherwise True. Grava_Tef and the confirmation paths rely on it to drop one transaction's
    ''' fields before the next.
    ''' </summary>
    Public Function LimpaTabelaRetornoTEF() As Boolean
        If Not ComCLS.DeletaRegistro(Configuracoes.Config.ConexaoMDB, "Exec RetornoTEF_Delete", False) Then
            Return False
        End If
        LimpaTabelaRetornoTEF = True
    End Function

    ''' <summary>
    ''' Deletes leftover response and temporary files for the mode, each in its own Try so one
    ''' locked file does not stop the others, then clears the table.
    ''' </summary>
    Public Function Limpa_Arquivos_TEF(ByVal TipoTef As String) As Boolean
        Call CaminhoTEF(TipoTef)
        Try
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
        Catch ex As Exception
        End Try
        Try
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.tmp") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.tmp")
        Catch ex As Exception
        End Try
        Try
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp") Then Kill(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp")
        Catch ex As Exception
        End Try
        '-------------------------------

        LimpaTabelaRetornoTEF()
    End Function


    ''' <summary>
    ''' Produces the request identifier and stores it in Numero_Gerado. With Homologando "0" (the
    ''' default) it is Int(1000 * Rnd(1000)), a number from 0 to 999. Otherwise it is a counter kept
    ''' in Campo001.txt that is returned and then written back incremented: a file holding 600
    ''' returns 600 and leaves 601. If the folder or the file cannot be created, it falls back to
    ''' the random number.
    ''' </summary>
    Public Function Funcao_Gera_Identificacao() As Integer
        Dim PatchCampo001, PatchArquivo As String
        Dim NumeroSTR As String

        If ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\sellerionet\sellerionet.ini") = "0" Then
            Numero_Gerado = Int(1000 * Rnd(1000)).ToString
            Return CInt(Numero_Gerado)
        End If

        PatchCampo001 = "C:\Ms\SelleRioNet\TEF\Campo001.txt"
        PatchArquivo = "C:\Ms\SelleRioNet\TEF"

        ' The first call in counter mode creates the folder if needed and seeds the file with its
        ' starting value.
        If Not IO.File.Exists(PatchCampo001) Then

            If Not ComCLS.VerificaDiretorio(PatchArquivo) Then
                Numero_Gerado = Int(1000 * Rnd(1000)).ToString
                Return CInt(Numero_Gerado)
            End If

            If Not Grava_Arquivo_Texto(PatchCampo001, "593") Then
                Numero_Gerado = Int(1000 * Rnd(1000)).ToString
                Return CInt(Numero_Gerado)
            End If
        End If
        NumeroSTR = ReaderFileIO(PatchCampo001, True)

        ' The file text goes through Int by implicit conversion, so non-numeric content raises to
        ' the caller.
        Numero_Gerado = Int(NumeroSTR).ToString
        Funcao_Gera_Identificacao = CInt(Numero_Gerado)
        ' The incremented value is written after the return value is set, so the next call gets
        ' the next number.
        ComCLS.WriteFileIO(PatchCampo001, CStr(CDbl(Numero_Gerado) + 1), True)
    End Function

    ''' <summary>
    ''' Sends an ADM request and returns True once it is renamed into place, without waiting for the
    ''' reply. Any runtime error jumps to FINAL, which deletes the response file, waits 200 ms and
    ''' restarts at REESCREVE_ARQUIVO with a new identifier; after 51 errors it returns False.
    ''' </summary>
    Public Function Funcao_ADM_TEF(ByVal TipoTef As String) As Boolean

        Funcao_ADM_TEF = False

        Dim Tentativas As Integer = 0
        Call CaminhoTEF(TipoTef)
REESCREVE_ARQUIVO:
        On Error GoTo FINAL
        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)

        Dim REQCRT, AplicativoTEF As String

        REQCRT = ""
        REQCRT &= "000-000 = ADM" & vbNewLine
        REQCRT &= "001-000 = " & CStr(Funcao_Gera_Identificacao()) & vbNewLine

        ' The executable name is read again from the "TEF Padrao" section instead of
        ' Aplicativo_TEF, so the three extra fields depend on that section whatever TipoTef was
        ' passed.
        AplicativoTEF = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\sellerionet\sellerionet.ini")
        If UCase(AplicativoTEF) = UCase("tef_dial.exe") Then
            REQCRT &= "701-000 = " & "BEMATECH SELLERIO " & Configuracoes.Config.ConfigTextoVersao & vbNewLine
            REQCRT &= "706-000 = 2" & vbNewLine
            REQCRT &= "716-000 = Sellerio Sistemas de Automação Ltda " & vbNewLine
        End If

        REQCRT &= "999-999 = 0"

        If Not Grava_Arquivo_Texto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQCRT) Then
            Exit Function
        End If

        If Not Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then Exit Function
        Funcao_ADM_TEF = True
        Exit Function
FINAL:
        Tentativas += 1
        If Tentativas > 50 Then Exit Function
        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
        Sleep(200)
        Resume REESCREVE_ARQUIVO
    End Function

    ''' <summary>
    ''' Checks that the external manager answers by sending an ATV request and waiting up to eight
    ''' seconds for intpos.sts or Ativo.001; either file gives True. Otherwise, depending on whether
    ''' the executable exists and which one it is, it offers a retry or asks the user to start the
    ''' manager, and returns False. KeyBloqueado is set True on entry, released before each message
    ''' box, set again on retry, and released in Finally.
    ''' </summary>
    Public Function Verifica_GP_Ativo(ByVal TipoTEF As String) As Boolean

        Verifica_GP_Ativo = False


        Try
            ClasseFuncoesGerais.KeyBloqueado(True)
            Call CaminhoTEF(TipoTEF)

            Dim tempo As Integer
            Dim REQATV As String
            Dim TentativasKill As Integer = 0
            tempo = 0

' Clears a request still waiting in the REQ folder; if deletion throws it retries every 200 ms and
' gives up through FINAL after 200 failures (about 40 seconds).
REENVIO:        'A primeira vez manda para verificar se está no ar
            '------------------------------------------------------
            Try
                If IO.File.Exists(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF)
            Catch ex As Exception
                TentativasKill += 1
                If TentativasKill >= 200 Then GoTo FINAL
                Sleep(200)
                GoTo REENVIO
            End Try

TENTATIVA:
            Try
                ' Old status and Ativo.001 files are removed so that only files created after this
                ' ATV count as an answer; a failed deletion is retried at once.
                If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts")
                If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\Ativo.001") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\Ativo.001")
            Catch ex As Exception
                GoTo TENTATIVA
            End Try

            REQATV = "000-000 = ATV" & vbNewLine
            REQATV &= "001-000 = " & CStr(Funcao_Gera_Identificacao()) & vbNewLine
            REQATV &= "999-999 = 0"

            ' A failed write of the request is treated as the manager being down, and the user may
            ' restart from REENVIO.
            If Not ComCLS.WriteFileIO(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQATV, True) Then

                ClasseFuncoesGerais.KeyBloqueado(False)
                If MsgBox("Gerenciador Padrão não está ativo! Deseja tentar comunicar novamente?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TEF") = MsgBoxResult.Yes Then
                    ClasseFuncoesGerais.KeyBloqueado(True)
                    GoTo REENVIO
                Else
                    Return False
                End If

            Else
                ' The rename result is ignored; the status wait below still runs.
                Call Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF)
            End If
            While (Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") And tempo <= 7)
                Sleep(1000)
                tempo = tempo + 1
            End While

            ' Either file counts as proof that the manager is alive.
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Or IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\Ativo.001") Then
                Verifica_GP_Ativo = True
                GoTo FINAL
            Else
                If Not IO.File.Exists(CaminhoAplicativo_TEF & Aplicativo_TEF) Then

                    ClasseFuncoesGerais.KeyBloqueado(False)
                    If MsgBox("Gerenciador Padrão não está ativo! Deseja tentar comunicar novamente?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "TEF") = MsgBoxResult.Yes Then
                        ClasseFuncoesGerais.KeyBloqueado(True)
                        tempo = 0
                        GoTo REENVIO
                    Else
                        Verifica_GP_Ativo = False
                        GoTo FINAL
                    End If

                Else

                    'Caso Seja SITEF ( ClientSiTef.exe). Avisar o usário para ativar o gerenciador de pagto
                    If Aplicativo_TEF = "ClientSitef.exe" Then
                        ClasseFuncoesGerais.KeyBloqueado(False)
                        MsgBox("Erro de comunicação Client SiTef. Favor ativá-lo!", MsgBoxStyle.Information, "TEF")
                        GoTo FINAL
                    End If

                    If InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                        ClasseFuncoesGerais.KeyBloqueado(False)
                        MsgBox("Erro de comunicação Auttar. Favor ativá-lo!", MsgBoxStyle.Information, "TEF")
                        GoTo FINAL
                    End If

                    ClasseFuncoesGerais.KeyBloqueado(False)
                    MsgBox("O gerenciador padrão não está ativo, Ative-o e tente novamente!", MsgBoxStyle.Information, "TEF")
                    Verifica_GP_Ativo = False
                End If
            End If
' Jumping here leaves the Try body, so Finally still releases KeyBloqueado.
FINAL:
        Catch ex As Exception
            ' After an exception the function returns whatever value it held at that point,
            ' normally False.
            MsgBox(ex.Message)
        Finally
            ClasseFuncoesGerais.KeyBloqueado(False)
        End Try

    End Function


    ''' <summary>
    ''' Quotes a value for a stored-procedure call: commas, single quotes and double quotes are
    ''' removed and the text is upper-cased, so "ab'c, 5" becomes 'ABC 5'. Nothing or empty text
    ''' gives two single quotes.
    ''' </summary>
    Public Function crtTextoTEF(ByVal Texto As String) As String
        crtTextoTEF = Nothing
        Try
            ' In VB, comparing a String to Nothing with = also matches "", so both empty forms
            ' take this branch.
            If Texto = Nothing Then

                crtTextoTEF = "''"

            ElseIf Texto = "" Then

                crtTextoTEF = "''"

            Else

                Texto = Replace(Texto, ",", "")
                Texto = Replace(Texto, "'", "")
                Texto = Replace(Texto, Chr(34), "")
                crtTextoTEF = "'" & Convert.ToString(Texto).ToUpper & "'"
            End If

        Catch e As Exception

            MsgBox(e.Message)

        End Try
    End Function

    ''' <summary>
    ''' Loads the manager's response file into RetornoTEF, one row per line with the code and
    ''' content passed through crtTextoTEF. Returns False when the file is missing, when clearing
    ''' the table fails, or when any insert fails or throws.
    ''' </summary>
    Public Function Grava_Tef(ByVal TipoTef As String) As Boolean
        Call CaminhoTEF(TipoTef)

        Grava_Tef = False
        ' No response file: returns False without touching the table.
        If Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Exit Function

        Dim Saida, Linha As String

        Saida = LeArquivoTexto(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF, True)

        Linha = ""

        ' Clearing first leaves the table holding only this response's lines.
        If Not LimpaTabelaRetornoTEF() Then
            Exit Function
        End If

        Dim Codigo As String
        Dim Conteudo As String
        Dim Insert As String

        Try

            Dim Arquivo As IO.StringReader
            Arquivo = New IO.StringReader(Saida)

            Dim Continua As String = "inicio"
            ' The loop ends at the first empty line or at end of text, where ReadLine returns
            ' Nothing and that equals ""; lines after a blank line are not stored.
            While Continua <> ""

                Linha = Arquivo.ReadLine()

                If Linha = "" Then
                    Exit While
                End If

                ' Lines have the form "NNN-NNN = value": characters 1 to 7 are the code and the
                ' value starts at character 11, so "003-000 = 1500" stores code 003-000 with
                ' content 1500.
                Codigo = Mid(Linha, 1, 7)
                ' A line shorter than nine characters gives Mid a negative length, which throws
                ' and makes the function return False.
                Conteudo = Replace(Mid(Linha, 11, Len(Linha) - 10), Chr(34), "")

                If IsNothing(Conteudo) Then
                    Conteudo = ""
                End If

                Insert = "Execute RetornoTEF_Insert "

                Insert &= crtTextoTEF(Codigo)
                Insert &= "," & crtTextoTEF(Conteudo)

                ' A failed insert returns False and leaves the table only partly filled.
                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, Insert, False) Then
                    Exit Function
                End If

            End While
            Arquivo.Close()

        Catch ex As Exception
            Grava_Tef = False
            Exit Function
        End Try

        Grava_Tef = True

    End Function

    ''' <summary>
    ''' Fetches the stored content of a field code through RetornoTEF_Select; when ProcuraCampos1
    ''' finds no row it returns the text "NAO ENCONTRADO", which the callers test for instead of
    ''' Nothing.
    ''' </summary>
    Public Function Localiza_Conteudo_TEF(ByRef comando As String) As String
        If Not ComCLS.ProcuraCampos1("Conteudo", Configuracoes.Config.ConexaoMDB, "RetornoTEF_Select " & Formata_Texto_Dados(comando), False) Then
            Localiza_Conteudo_TEF = "NAO ENCONTRADO"
        Else
            Localiza_Conteudo_TEF = ComCLS.Retorno1
        End If

    End Function


    Public Function Texto_TEF() As String
    End Function

    ''' <summary>
    ''' Declines the current transaction. In dedicated mode it only calls FinalizaTransacao.
    ''' Otherwise it builds the message for the user from stored fields, then sends an NCN request
    ''' and waits for the status file as Confirma_TEF does. Several early exits return True without
    ''' sending anything, with only Resposta_Negativa_TEF explaining why.
    ''' </summary>
    Public Function Nao_Confirma_TEF(ByVal TipoTEF As String, Optional ByVal TipoTransacao As String = "", Optional ByVal NSU As String = "") As Boolean
        Nao_Confirma_TEF = False
        ' Variavel para Comando de confirmação para GP (Goodcard)Confirma
        Dim Rede As String
        Dim NumeroDoc As String
        Dim ValorTransacao As String
        Dim ValorFormatado As String
        Dim REQCNF As String
        Dim CodigoDeslocamento As Integer
        Dim Tempo As String

        ' Every type gets the same FinalizaTransacao call, and NSU is not used.
        If TipoTEF = "Dedicado" Then
            Select Case TipoTransacao
                Case "CRÉDITO"
                    FinalizaTransacao()
                Case "DÉBITO"
                    FinalizaTransacao()
                Case "VOUCHER"
                    FinalizaTransacao()
                Case Else
                    FinalizaTransacao()
            End Select

            Nao_Confirma_TEF = True
            Exit Function

        Else
            Call CaminhoTEF(TipoTEF)
            'configuração para não confirmar, divide por cem o valor da transação e envia o codigo de negação
            ' Verifica se o GP está ativo
            Call Verifica_GP_Ativo(TipoTEF)
            Rede = Localiza_Conteudo_TEF("010-000")
            NumeroDoc = Localiza_Conteudo_TEF("012-000")


            ' The stored amount is divided by 100 and kept as text: "1500" becomes "15", shown
            ' further down as 15 with two decimals.
            ValorTransacao = Localiza_Conteudo_TEF("003-000")

            If ValorTransacao <> "" Then
                If ValorTransacao <> "NAO ENCONTRADO" Then
                    ValorTransacao = CDbl(ValorTransacao) / 100
                End If
            End If

            ' A SITEF/INTEGRADORTEF-IP.EXE manager always gets the same keep-the-receipt text; any
            ' other manager gets the network, document number and, when known, the amount.
            If ValorTransacao = "" Then
                If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                   InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                    Resposta_Negativa_TEF = "Transação não efetuada. Favor reter o Cupom."
                Else
                    Resposta_Negativa_TEF = "Cancelada a Transação:" & Chr(13) & "Rede: " & Rede & Chr(13) & "Doc. No.: " & NumeroDoc
                End If
            ElseIf ValorTransacao <> "NAO ENCONTRADO" Then
                ValorFormatado = FormatNumber(CDbl(ValorTransacao), 2)
                If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                   InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                    Resposta_Negativa_TEF = "Transação não efetuada. Favor reter o Cupom."
                Else
                    Resposta_Negativa_TEF = "Cancelada a Transação:" & Chr(13) & "Rede: " & Localiza_Conteudo_TEF("010-000") & Chr(13) & "Doc. No.: " & Localiza_Conteudo_TEF("012-000") & Chr(13) & "Valor: " & ValorFormatado
                End If
            Else
                If Localiza_Conteudo_TEF("012-000") = "NAO ENCONTRADO" Or Localiza_Conteudo_TEF("012-000") = "" Then
                    If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                          InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                        Resposta_Negativa_TEF = "Transação não efetuada. Favor reter o Cupom."
                    Else
                        Resposta_Negativa_TEF = "Cancelada a Última Transação:" & Chr(13) & "Rede: " & Localiza_Conteudo_TEF("010-000")
                    End If
                Else
                    If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                          InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                        Resposta_Negativa_TEF = "Transação não efetuada. Favor reter o Cupom."
                    Else
                        Resposta_Negativa_TEF = "Cancelada a Transação:" & Chr(13) & "Rede: " & Localiza_Conteudo_TEF("010-000") & Chr(13) & "Doc. No.: " & Localiza_Conteudo_TEF("012-000")
                    End If
                End If
            End If

            ' Old response and status files are deleted before the NCN so only a fresh status ends
            ' the wait below.
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts")

            'Enviar não confirma, colocando cod. 010 (Rede), 012 (Numero do documento) e
            'cód. 027 (Numero do cupom) se solicitado
            REQCNF = ""
            REQCNF &= "000-000 = NCN" & vbNewLine
            REQCNF &= "001-000 = " & CStr(Funcao_Gera_Identificacao()) & vbNewLine

            ' A missing 010-000, or a missing 012-000 outside an ADM operation, ends with True and
            ' the negative message but no NCN sent.
            If Localiza_Conteudo_TEF("010-000") <> "NAO ENCONTRADO" Then
                REQCNF &= "010-000 = " & Localiza_Conteudo_TEF("010-000") & vbNewLine
            Else
                Resposta_Negativa_TEF = "NÃO FOI POSSÍVEL ENVIAR NÃO CONFIRMAÇÃO..."
                Nao_Confirma_TEF = True
                Exit Function
            End If

            If Localiza_Conteudo_TEF("012-000") <> "NAO ENCONTRADO" Then
                REQCNF &= "012-000 = " & Localiza_Conteudo_TEF("012-000") & vbNewLine
            Else
                If Localiza_Conteudo_TEF("000-000") <> "ADM" Then
                    Resposta_Negativa_TEF = "NÃO FOI POSSÍVEL ENVIAR NÃO CONFIRMAÇÃO..."
                    Nao_Confirma_TEF = True
                    Exit Function
                End If
            End If

            If Localiza_Conteudo_TEF("027-000") <> "NAO ENCONTRADO" Then
                REQCNF &= "027-000 = " & Localiza_Conteudo_TEF("027-000") & vbNewLine
            End If

            REQCNF &= "999-999 = 0"

            ' For a SITEF/INTEGRADORTEF-IP.EXE manager a missing document number also ends here
            ' with True and nothing sent.
            If NumeroDoc = "NAO ENCONTRADO" And (InStr(UCase(Aplicativo_TEF), UCase("Sitef")) > 0 Or _
               InStr(UCase(Aplicativo_TEF), UCase("INTEGRADORTEF-IP.EXE")) > 0) Then
                Nao_Confirma_TEF = True
                Exit Function
            Else
                If Not ComCLS.Insere_TEF(Rede, ValorTransacao, "CRIA CONFIRMACAO TEF", NumeroDoc) Then
                    Exit Function
                End If
            End If
            CodigoDeslocamento = 0
' Re-entered once after launching the manager; the write and rename results below are ignored, and
' the status wait decides the outcome.
SEGUE_NCF:
            ' Reescreve o arquivo de não confirmação
            If Not GravaArquivoTexto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQCNF) Then
            End If

            'Renomeia cartão
            If Not Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then
            End If

            If Not ComCLS.Insere_TEF(EmBranco, EmBranco, "CONSEGUIU RENOMEAR CONFIRMACAO TEF", EmBranco) Then
                Nao_Confirma_TEF = False
                Exit Function
            End If

            ' The two-second pause gives the manager time to pick up the request before polling
            ' starts.
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
            Sleep(2000)

            Tempo = "0"
            ' Tempo is a String here; <= and + convert it to a number, giving the same eight
            ' one-second polls as elsewhere.
            While Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") And Tempo <= 7
                Sleep(1000)
                Tempo = Tempo + 1
            End While

            ' As in Confirma_TEF, the first missing status launches the manager and resends, and
            ' the second returns False.
            If Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then
                Tempo = "0"
                If CodigoDeslocamento > 0 Then Exit Function
                CodigoDeslocamento = 1
                If Not IO.File.Exists(CaminhoAplicativo_TEF & Aplicativo_TEF) Then
                    MsgBox("O gerenciador padrão não foi encontrado !", MsgBoxStyle.Critical, "TEF")
                    Exit Function
                Else
                    MsgBox("O gerenciador padrão não está ativo e será ativado automaticamente !", MsgBoxStyle.Information, "TEF")
                    Shell(CaminhoAplicativo_TEF & Aplicativo_TEF, AppWinStyle.MinimizedFocus, False)
                    Sleep(1000)
                End If
                GoTo SEGUE_NCF
            End If

            ' After clearing the table there is a four-second pause before returning True.
            LimpaTabelaRetornoTEF()
            Sleep(4000)
            Nao_Confirma_TEF = True
        End If
    End Function


    ''' <summary>
    ''' Sends an NCN whose 010, 012, 022 and 023 fields come from the stored response; a field
    ''' missing from the table is written with the text NAO ENCONTRADO as its value. Returns True
    ''' after polling, whether or not a status file appeared.
    ''' </summary>
    Public Function Cancela_Cartao_TEF(ByVal TipoTef As String) As Boolean
        '----------------------------------------
        Cancela_Cartao_TEF = False
        Call CaminhoTEF(TipoTef)

        Call Verifica_GP_Ativo(TipoTef)

        Dim REQCNF As String
        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)

        REQCNF = ""
        REQCNF &= "000-000 = NCN" & vbNewLine
        REQCNF &= "001-000 = " & CStr(Funcao_Gera_Identificacao()) & vbNewLine
        REQCNF &= "010-000 = " & Localiza_Conteudo_TEF("010-000") & vbNewLine
        REQCNF &= "012-000 = " & Localiza_Conteudo_TEF("012-000") & vbNewLine
        REQCNF &= "022-000 = " & Localiza_Conteudo_TEF("022-000") & vbNewLine
        REQCNF &= "023-000 = " & Localiza_Conteudo_TEF("023-000") & vbNewLine
        REQCNF &= "999-999 = 0"

        '--------------------------------------
        If Not Grava_Arquivo_Texto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", REQCNF) Then Exit Function

        If Not Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then Exit Function

        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)

        Dim TEMPO As Integer
        ' Polls at most eight times, one second apart, and leaves as soon as intpos.sts exists.
        For TEMPO = 0 To 7
            If Not (IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Or TEMPO > 7) Then
                Sleep(1000)
            Else
                Exit For
            End If
        Next TEMPO

        '--------------------------------------
        Cancela_Cartao_TEF = True
    End Function


    '***************************************************
    '* Verifica Arquivo de Retorno do Gerenciador Padrão
    '****************************************************
    Public Function Verifica_Identificador_TEF(ByRef Valor_Tef As String, ByVal TipoTef As String) As Boolean

        ' Compares the reply's 001-000 with Numero_Gerado by numeric value, so "0042" matches 42.
        ' On a mismatch the response file is deleted and False returned; a missing field has Val 0
        ' and fails unless the generated number was 0.
        Dim ValorRetorno As String
        Call CaminhoTEF(TipoTef)

        Verifica_Identificador_TEF = True

        ValorRetorno = Localiza_Conteudo_TEF("001-000")

        If ValorRetorno = "NAO ENCONTRADO" Then Verifica_Identificador_TEF = False

        '-----
        If CDbl(Val(ValorRetorno)) <> CDbl(Val(Numero_Gerado)) Then
            'RESTART, dá erro
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
            Verifica_Identificador_TEF = False
        End If

    End Function


    '****************************************************
    '* Verifica Resposta Negativa do Gerenciador Padrão
    '****************************************************
    Public Function Verifica_Resposta_ADM(ByRef Frm As Object) As Boolean

        ' An administrative reply counts as positive only when 028-000 exists and is numerically
        ' nonzero. If 030-000 has text and 028-000 is missing or zero, that text becomes
        ' Resposta_Negativa_TEF; with a nonzero 028-000 it goes to MensagemClienteTEF instead.
        Verifica_Resposta_ADM = True
        Resposta_Negativa_TEF = ""
        Dim RedeTEF, Resposta_Denegada As String
        Dim RespAdm As String = Localiza_Conteudo_TEF("030-000")
        If RespAdm <> "NAO ENCONTRADO" Then
            If RespAdm <> "" Then
                'TESTA VALOR DA TRANSACAO NEGADA
                Resposta_Denegada = Localiza_Conteudo_TEF("028-000")
                If Resposta_Denegada = "NAO ENCONTRADO" Then
                    Resposta_Negativa_TEF = RespAdm
                    Return False
                End If
                If Val(Resposta_Denegada) = 0 Then
                    Verifica_Resposta_ADM = False
                    Resposta_Negativa_TEF = RespAdm
                    Exit Function
                End If
                MensagemClienteTEF = RespAdm
                'FIM TESTE
            End If
        End If
        ' When 030-000 was missing or empty, Resposta_Denegada is still Nothing, which = treats as
        ' "", so 028-000 is read here instead.
        If Resposta_Denegada = "" Then
            RedeTEF = Localiza_Conteudo_TEF("028-000")
        Else
            RedeTEF = Resposta_Denegada
        End If
        If RedeTEF = "NAO ENCONTRADO" Then
            Verifica_Resposta_ADM = False
        Else
            If Val(RedeTEF) = 0 Then
                Verifica_Resposta_ADM = False
            End If
        End If


    End Function
    '****************************************************
    '* Verifica se Transação No TEF Foi Aprovada
    '****************************************************
    Public Function Verifica_Aprovacao_TEF(ByVal TipoTef As String) As Boolean
        ' Decides approval from the stored response. Example: 030-000 "APROVADA", 028-000 "1",
        ' 009-000 "0" gives True with the text in MensagemClienteTEF. A nonzero 028-000 with
        ' 009-000 not starting with "0" deletes the request and response files and gives False
        ' with an unauthorized message. A cheque (000-000 "CHQ") is judged by 009-000 alone.
        Dim RedeTEF, Resposta_Denegada As String
        Call CaminhoTEF(TipoTef)

        Dim MsgAprovacao As String = Localiza_Conteudo_TEF("030-000")
        If MsgAprovacao <> "NAO ENCONTRADO" Then
            If MsgAprovacao <> "" Then

                'TESTA VALOR DA TRANSACAO NEGADA
                Resposta_Denegada = Localiza_Conteudo_TEF("028-000")
                ' Missing 028-000: if 009-000 is not "0" it is treated as "0" and so denied; if
                ' 009-000 is "0" the function returns False at once without setting a message.
                If Resposta_Denegada = "NAO ENCONTRADO" Then
                    If Localiza_Conteudo_TEF("009-000") <> "0" Then
                        Resposta_Denegada = "0"
                    Else
                        Verifica_Aprovacao_TEF = False
                        Exit Function
                    End If
                End If

                ' For a SITEF/INTEGRADORTEF-IP.EXE manager a 009-000 other than "0" skips the
                ' 028-000 test and goes straight to the cheque check.
                If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                 InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                    If Localiza_Conteudo_TEF("009-000") <> "0" Then
                        GoTo CHEQUE
                    End If
                End If
                If Val(Resposta_Denegada) <> 0 Then
                    MensagemClienteTEF = MsgAprovacao
                    GoTo CONTUNUA
                End If

CHEQUE:
                'Testa para Cheque
                If Localiza_Conteudo_TEF("000-000") = "CHQ" Then
                    If Localiza_Conteudo_TEF("009-000") = "0" Then
                        Verifica_Aprovacao_TEF = True
                        MensagemClienteTEF = MsgAprovacao
                        Exit Function
                    Else
                        Verifica_Aprovacao_TEF = False
                        Resposta_Negativa_TEF = MsgAprovacao
                        Exit Function
                    End If
                End If

                ' Anything that is neither an accepted reply nor a cheque is refused, with the
                ' 030-000 text as the reason.
                Verifica_Aprovacao_TEF = False
                Resposta_Negativa_TEF = MsgAprovacao
                Exit Function
CONTUNUA:
                'FIM DO TESTE
            End If
        End If
        ' With no 030-000 text the decision rests only on 028-000 and 009-000 below.
        If Resposta_Denegada = "" Then
            RedeTEF = Localiza_Conteudo_TEF("028-000")
        Else
            RedeTEF = Resposta_Denegada
        End If
        If RedeTEF = "NAO ENCONTRADO" Then
            Verifica_Aprovacao_TEF = False
        Else
            If Val(RedeTEF) = 0 Then
                Verifica_Aprovacao_TEF = False
            Else
                Verifica_Aprovacao_TEF = True
                RedeTEF = Localiza_Conteudo_TEF("009-000")
                If RedeTEF = "NAO ENCONTRADO" Then
                    Verifica_Aprovacao_TEF = False
                Else
                    ' Only the first character of 009-000 is tested, so "00" and "0X" both count
                    ' as approved.
                    If Left(RedeTEF, 1) <> "0" Then
                        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF)
                        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
                        Resposta_Negativa_TEF = "OPERAÇÃO NÃO AUTORIZADA..."
                        Verifica_Aprovacao_TEF = False
                    Else
                        Verifica_Aprovacao_TEF = True
                    End If
                End If
            End If
        End If
    End Function

    '****************************************************
    '* Verifica se Deve Imprimir Cupom Gerado no SelleRio
    '****************************************************
    Public Function Verifica_Impressao_TEF() As Boolean
        ' True only when 028-000 exists and is numerically nonzero; the sentinel text also has Val
        ' 0, so a missing field gives False through either test.
        Try
            'TESTA IMPRIMIR CUPOM
            Verifica_Impressao_TEF = True
            Dim ImprimirCupom As String = Localiza_Conteudo_TEF("028-000")
            If ImprimirCupom = "NAO ENCONTRADO" Then Verifica_Impressao_TEF = False
            If Val(ImprimirCupom) = 0 Then Verifica_Impressao_TEF = False
            'FIM DOS TESTES DE IMPRESSÃO
        Catch ex As Exception

        End Try
    End Function

    '****************************************************
    '* Retorna os Dados da Última Transação Bemtec
    '****************************************************
    Public Function DadosUltimoCartao() As String
        ' Asks the DLL for the log of the last transaction and returns the buffer as filled,
        ' padding included; the DLL's result code is not checked.
        Dim RetryValue As String
        Dim iRetryValue As Integer
        RetryValue = Space(257)
        iRetryValue = ObtemLogUltimaTransacao(RetryValue)
        Return RetryValue
    End Function

    ''' <summary>
    ''' Starts a payment. In dedicated mode it calls the DLL transaction for TipoTransacao and
    ''' stores a marker row. Otherwise it writes a CRT or CHQ request whose optional fields depend
    ''' on the configured executable and on Homologando. It returns True once the request is handed
    ''' over, without waiting for the reply; Verifica_TEF does the waiting.
    ''' </summary>
    Public Function Pagamento_Cartao_Tef(ByRef Numero_Cupom_Tef As String, ByRef Valor_Tef As String, ByVal TipoTef As String, ByVal TipoTransacao As String) As Boolean
        Dim homologando As String = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\sellerionet\sellerionet.ini")
        Dim Valor_Tef_S As String
        Dim Numero_Cupom_Tef_s As String
        Dim Administracao_Tef_S As String
        Dim Aplicativo_TEF_A As String
        Dim Permite_Credito_Parcelado As String
        'Cód. 501/001 (1 CREDITO 0 PARCELADO) Se a string começar na posição 1 então é credito.
        Dim Comando_sql As String

        Pagamento_Cartao_Tef = False

        If TipoTef = "Dedicado" Then
            Dim Retorno As Integer

            ' Amount from Formata_Numero_Fixo with 10 and 2, comma removed; receipt number with 6
            ' and 0; control number fixed at "000000".
            Valor_Tef_S = Replace(Formata_Numero_Fixo(Valor_Tef, 10, 2), ",", "")
            Numero_Cupom_Tef_s = Formata_Numero_Fixo(Numero_Cupom_Tef, 6, 0)
            Administracao_Tef_S = "000000"

            ' An unlisted type calls no DLL function but still stores the marker row and returns
            ' True.
            Select Case UCase(TipoTransacao)

                Case "CRÉDITO"
                    Retorno = TransacaoCartaoCredito(Valor_Tef_S, Numero_Cupom_Tef_s, Administracao_Tef_S)
                    If Retorno <> 0 Then
                        Exit Function
                    End If
                Case "DÉBITO"
                    Retorno = TransacaoCartaoDebito(Valor_Tef_S, Numero_Cupom_Tef_s, Administracao_Tef_S)
                    If Retorno <> 0 Then
                        Exit Function
                    End If
                Case "VOUCHER"
                    Retorno = TransacaoCartaoVoucher(Valor_Tef_S, Numero_Cupom_Tef_s, Administracao_Tef_S)
                    If Retorno <> 0 Then
                        Exit Function
                    End If
                Case "CHEQUE"
                    Dim QuantidadeCheques As String = ""
                    Dim PeriodicidadeCheques As String = ""
                    Dim PrimeiroCheque As String = ""
                    Dim Carencia As String = ""
                    Retorno = TransacaoCheque(Valor_Tef_S, Numero_Cupom_Tef_s, Administracao_Tef_S, QuantidadeCheques, PeriodicidadeCheques, PrimeiroCheque, Carencia)
                    If Retorno <> 0 Then
                        Exit Function
                    End If
            End Select

            ' The row with Codigo "1" holding the control number is what Verifica_Pendencias looks
            ' up with Codigo=1 to find an unfinished dedicated transaction.
            Comando_sql = "Execute RetornoTEF_Insert "
            Comando_sql &= Formata_Texto_Dados("1")
            Comando_sql &= "," & Formata_Texto_Dados(Administracao_Tef_S)

            ' The table is cleared just before the insert, so the marker is its only row.
            LimpaTabelaRetornoTEF()
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, Comando_sql, False) Then
                Exit Function
            End If
            Pagamento_Cartao_Tef = True
        Else
            Valor_Tef_S = Valor_Tef
            Aplicativo_TEF_A = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\sellerionet\sellerionet.ini")
            Permite_Credito_Parcelado = ComCLS.CampoRetornoINI("TEF Padrao", "Permite Credito Parcelado", "0", "C:\ms\sellerionet\sellerionet.ini")

            Dim MeuSit(79) As Char


            Call CaminhoTEF(TipoTef)
            Comando_sql = ""
            If TipoTransacao = "CHEQUE" Then
                Comando_sql &= "000-000 = CHQ" & vbNewLine
            Else
                Comando_sql &= "000-000 = CRT" & vbNewLine
            End If
            Comando_sql &= "001-000 = " & CStr(Funcao_Gera_Identificacao()) & vbNewLine

            Comando_sql &= "002-000 = " & Numero_Cupom_Tef.Trim & vbNewLine

            ' Both separators are stripped: "10,50" or "10.50" becomes "1050".
            Valor_Tef_S = Replace(Valor_Tef_S, ",", "")
            Valor_Tef_S = Replace(Valor_Tef_S, ".", "")
            Comando_sql &= "003-000 = " & Valor_Tef_S & vbNewLine

            Comando_sql &= "004-000 = 0" & vbNewLine

            ' 018-000 = 1 is added only outside homologation, for credit, and when Permite Credito
            ' Parcelado is not "1".
            If UCase(Aplicativo_TEF_A) = UCase("ClientSitef.exe") Or InStr(UCase(Aplicativo_TEF_A), "INTEGRADORTEF-IP.EXE") > 0 Then
                If homologando = "0" Then
                    If TipoTransacao = "CRÉDITO" Then
                        If Not Permite_Credito_Parcelado = "1" Then
                            Comando_sql &= "018-000 = 1" & vbNewLine
                        End If
                    End If
                End If
            End If

            If UCase(Aplicativo_TEF_A) = UCase("ClientSitef.exe") Or InStr(UCase(Aplicativo_TEF_A), "INTEGRADORTEF-IP.EXE") > 0 Then
                Comando_sql &= "210-084 = SELLERIONET" & vbNewLine
            End If

            ' Builds an 80-character string of zeros with a "1" at index 4 for credit or index 10
            ' for debit, so a credit request sends "00001" followed by 75 zeros.
            If (UCase(Aplicativo_TEF_A) = UCase("ClientSitef.exe") Or InStr(UCase(Aplicativo_TEF_A), "INTEGRADORTEF-IP.EXE") > 0) And homologando = "0" Then
                Dim i As Short = 0
                For i = 0 To 79
                    If i = 4 And UCase(TipoTransacao) = "CRÉDITO" Then
                        MeuSit(i) = "1"c
                    ElseIf i = 10 And UCase(TipoTransacao) = "DÉBITO" Then
                        MeuSit(i) = "1"c
                    Else
                        MeuSit(i) = "0"c
                    End If
                Next

                Comando_sql &= "501-001 = " & New String(MeuSit) & vbNewLine
            End If

            If UCase(Aplicativo_TEF_A) = UCase("ClientSitef.exe") Or InStr(UCase(Aplicativo_TEF_A), "INTEGRADORTEF-IP.EXE") > 0 Then
                Comando_sql &= "701-034 = 4" & vbNewLine
            End If

            If UCase(Aplicativo_TEF_A) = UCase("tef_dial.exe") Then
                Comando_sql &= "701-000 = " & "BEMATECH SELLERIO " & Configuracoes.Config.ConfigTextoVersao & vbNewLine
                Comando_sql &= "706-000 = 2" & vbNewLine
                Comando_sql &= "716-000 = Sellerio Sistemas de Automação Ltda " & vbNewLine
            End If


            Comando_sql &= "999-999 = 0"
            ' The write result is ignored; a missing temporary file surfaces only through the
            ' rename.
            If Not Grava_Arquivo_Texto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Comando_sql) Then
            End If
            'Aguardar a atualização do arquivo ADM
            Dim Counter As Integer = 0
' A runtime error during the rename resumes here after 200 ms.
FINAL:
            On Error GoTo ERRO
            Renomeia_Arquivo_TEF(Config_Caminho_TEF & Config_TEF_REQ & "\intpos.tmp", Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF)

            Pagamento_Cartao_Tef = True

            Exit Function
ERRO:
            If Counter < 50 Then
                Sleep(200)
                Resume FINAL
            End If

        End If

    End Function

    ''' <summary>
    ''' Waits for the manager's answer to the request just sent: first up to eight seconds for
    ''' intpos.sts, then until intpos.&lt;terminal&gt; appears in RESP. A response whose 001-000
    ''' differs from the request's is deleted and awaited again. Finally the request file is removed
    ''' and True returned; no status file gives False with a negative message.
    ''' </summary>
    Public Function Verifica_TEF(ByVal TipoTEF As String) As Boolean

        Verifica_TEF = False

        Dim Tempo As Integer

        Call CaminhoTEF(TipoTEF)

        Resposta_Negativa_TEF = EmBranco
        Tempo = 0

        'aguarda até gerenciador padrão disponibilizar arquivo de retorno
        While (Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") And Tempo <= 7)
            Sleep(1000)
            Tempo = Tempo + 1
        End While

        If Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos.sts") Then
            Resposta_Negativa_TEF = "O gerenciador padrão não está ativo !"
            Verifica_TEF = False
            Exit Function
        End If

        'espera o gerenciador liberar o arquivo de resposta
        Do
            ' Polls every 200 ms until the response file exists.
            Do While Not IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
                Sleep(200)
                Tempo += 1
            Loop
            ' When both files exist the identifiers are compared; when the request is already gone
            ' there is nothing to compare, and the response is accepted.
            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) And IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then
                If Campo001000TEF(TipoTEF) Then Exit Do
                Kill(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF)
            Else
                Exit Do
            End If
        Loop

        If IO.File.Exists(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF) Then Kill(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF)

        'limpa requisição...
        Verifica_TEF = True


    End Function

    ''' <summary>
    ''' Recovers a transaction left unfinished. File mode: a response still on disk is loaded into
    ''' the table, then it is either confirmed (only when a SITEF/INTEGRADORTEF-IP.EXE manager and
    ''' the "Cupom Confirmado" flag allow it) or declined. Without a response file, table contents
    ''' from an earlier run can still trigger a decline. Dedicated mode: the Codigo=1 marker row is
    ''' finished through Nao_Confirma_TEF. True means something was confirmed or declined.
    ''' </summary>
    Public Function Verifica_Pendencias(ByVal TipoTEF As String) As Boolean
        'Para Discado.
        Dim Rede, CodADM, NumeroCupom As String
        Verifica_Pendencias = False

        Resposta_Negativa_TEF = EmBranco

        If TipoTEF <> "Dedicado" Then
            Call CaminhoTEF(TipoTEF)

            '----------------------------------------------------------
            'Aplicando a lógica do instalador de TEF
            Dim ConfigFile As String
            ConfigFile = Config_Caminho_TEF & "retorno.INI"

            ' The Sistema key is written to retorno.INI in the exchange folder before the pending
            ' check.
            WritePrivateProfileString("TEFDISC", "Sistema", "Windows", ConfigFile)
            '----------------------------------------------------------

            If IO.File.Exists(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF) Then

                ' Only a file whose first seven characters are "000-000" is treated as a complete
                ' response.
                If Mid(LeArquivoTexto(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF, False), 1, 7) = "000-000" Then

                    Grava_Tef(TipoTEF)
                    ' A stored CNF means the last step was already a confirmation, so nothing is
                    ' pending.
                    If Localiza_Conteudo_TEF("000-000") <> "CNF" Then
                        Rede = Localiza_Conteudo_TEF("028-000")
                        CodADM = Localiza_Conteudo_TEF("012-000")
                        If Rede <> "NAO ENCONTRADO" AndAlso Val(Rede) > 0 Then

REDO:
                            If Not Verifica_GP_Ativo(TipoTEF) Then Exit Function

                            If InStr(UCase(Aplicativo_TEF), "SITEF") > 0 Or _
                             InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then

                                ' Reading the flag defaults to "1", so a missing key lets the
                                ' pending transaction be confirmed.
                                If ConfirmaCupomTEF(True, True, TipoTEF) Then
                                    Confirma_TEF(False, TipoTEF, "", "")
                                    If InStr(UCase(Aplicativo_TEF), "INTEGRADORTEF-IP.EXE") > 0 Then
                                        Confirmacao_Pendencia_Tef = "Ultima Transação foi efetuada, Favor reimprimir ultimo cupom." & vbNewLine & "NSU = (" & CodADM & ")" & vbNewLine & "Caso seja CIELO utilize os seis (6) últimos dígito."

                                    Else
                                        ' Characters 4 to 9 of the document number form the NSU
                                        ' shown: "123456789012" gives "456789".
                                        Confirmacao_Pendencia_Tef = "Ultima Transação foi efetuada, Favor reimprimir ultimo cupom." & vbNewLine & "NSU = (" & Mid(CodADM, 4, 6) & ")"
                                    End If

                                    Verifica_Pendencias = True
                                    ' Recording "0" after the confirmation stops the next check
                                    ' from confirming again until the flag is set back to "1".
                                    ConfirmaCupomTEF(False, False, TipoTEF)
                                Else
                                    If Not Nao_Confirma_TEF(TipoTEF, "", "") Then
                                        If Resposta_Negativa_TEF = "ENCERRA APLICATIVO" Then
                                            MsgBox("O aplicativo será encerrado, ative o gerenciador padrão e tente novamente !", MsgBoxStyle.Information, "TEF")
                                        ElseIf Resposta_Negativa_TEF = "GP NAO ENCONTRADO" Then
                                            MsgBox("O gerenciador padrão não foi encontrado, o aplicativo será encerrado !", MsgBoxStyle.Critical, "TEF")
                                        End If
                                        Exit Function
                                    End If
                                End If


                            Else
                                Nao_Confirma_TEF(TipoTEF, "", "")
                                Verifica_Pendencias = True
                            End If
                        End If
                    End If
                    Exit Function
                End If
            End If

            ' o Gerenciador nao esta bem ativo sempre é chamada a NCN.
            If Localiza_Conteudo_TEF("000-000") <> "CNF" And Not UCase(Localiza_Conteudo_TEF("010-000")) = "HCARD" Then

                Rede = Localiza_Conteudo_TEF("028-000")

                If Rede <> "NAO ENCONTRADO" Then
                    If Val(Rede) > 0 Then
REGP:
                        If Not Verifica_GP_Ativo(TipoTEF) Then Exit Function
                        Nao_Confirma_TEF(TipoTEF, "", "")
                        Verifica_Pendencias = True

                    End If
                End If
            End If

        Else
            'Chamada para um TEF Dedicado
            If ComCLS.ProcuraCampos1("Conteudo", Configuracoes.Config.ConexaoMDB, "Select Conteudo from [Retorno TEF] where Codigo=1", False) Then
                ' The dedicated marker row holds the control number stored by
                ' Pagamento_Cartao_Tef; it is padded to six digits and passed as NSU before the
                ' table is cleared.
                If ComCLS.Retorno1 = "" Then
                    Exit Function
                Else
                    NumeroCupom = Formata_Numero_Fixo(ComCLS.Retorno1, 6, 0)
                    Nao_Confirma_TEF(TipoTEF, "", NumeroCupom)
                    LimpaTabelaRetornoTEF()
                End If
            Else
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True when the 001-000 value in the request file equals the one in the response file;
    ''' in dedicated mode it is always True. A file whose 001-000 is not found before its first
    ''' empty line counts as "0", so two files without it also match; an exception is shown and
    ''' gives False.
    ''' </summary>
    Public Function Campo001000TEF(ByVal TipoTEF As String) As Boolean
        Dim Saida1, Linha1, Campo001_Requisicao, Saida2, Linha2, Campo001_Resposta As String
        Dim Arquivo1, Arquivo2 As IO.StringReader
        Campo001000TEF = False

        Try
            If TipoTEF = "Dedicado" Then
                Campo001000TEF = True
                Exit Function
            Else
                Call CaminhoTEF(TipoTEF)

                'Carrega as saidas dos arquivos de requisicao e de resposta:
                Saida1 = LeArquivoTexto(Config_Caminho_TEF & Config_TEF_REQ & "\intpos." & Terminal_TEF, False)
                Linha1 = EmBranco
                Dim Continua As String = "Inicio"
                Arquivo1 = New IO.StringReader(Saida1)
                While Continua <> EmBranco
                    Linha1 = Arquivo1.ReadLine()

                    ' Stopping at the first empty line sets the value to "0" and closes the
                    ' reader.
                    If Linha1 = "" Then Campo001_Requisicao = "0" : Arquivo1.Close() : Exit While
                    If Mid(Linha1, 1, 7) = "001-000" Then
                        'Carrega os campos do arquivo de requisicao normalmente...
                        Campo001_Requisicao = Replace(Mid(Linha1, 11, Len(Linha1) - 10), Chr(34), "")
                        Arquivo1.Close()
                        Exit While
                    End If
                End While

                Saida2 = LeArquivoTexto(Config_Caminho_TEF & Config_TEF_RESP & "\intpos." & Terminal_TEF, False)
                Linha2 = EmBranco
                Continua = "Inicio"
                Arquivo2 = New IO.StringReader(Saida2)
                While Continua <> EmBranco
                    Linha2 = Arquivo2.ReadLine()
                    If Linha2 = "" Then Campo001_Resposta = "0" : Arquivo2.Close() : Exit While
                    If Mid(Linha2, 1, 7) = "001-000" Then
                        'Carrega os campos do arquivo de resposta normalmente...
                        Campo001_Resposta = Replace(Mid(Linha2, 11, Len(Linha2) - 10), Chr(34), "")
                        Arquivo2.Close()
                        Exit While
                    End If
                End While

                If Campo001_Requisicao = Campo001_Resposta Then
                    Campo001000TEF = True
                Else
                    Campo001000TEF = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' For GPDiscado only, reads or writes the "Cupom Confirmado" flag in the config file: with
    ''' Leitura it returns the stored value (default "1") converted to Boolean, otherwise it writes
    ''' "1" or "0" according to Confirma and returns True. Any other mode returns True at once; an
    ''' exception is shown and gives False.
    ''' </summary>
    Public Function ConfirmaCupomTEF(ByVal Leitura As Boolean, ByVal Confirma As Boolean, ByVal TipoTEF As String) As Boolean
        Try
            If TipoTEF = "GPDiscado" Then
                If Leitura Then
                    Return CBool(Util.ConfigFile.Ler("TEF Padrao", "Cupom Confirmado", "1", Util.ConfigFile.file))
                Else
                    If Confirma Then
                        Util.ConfigFile.Gravar("TEF Padrao", "Cupom Confirmado", "1", Util.ConfigFile.file)
                    Else
                        Util.ConfigFile.Gravar("TEF Padrao", "Cupom Confirmado", "0", Util.ConfigFile.file)
                    End If
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
End Namespace
