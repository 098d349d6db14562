' Validates table and card numbers and email lists, and builds stored-procedure calls that create
' card sequences, insert and update door-registered clients, log card occurrences, delete cards
' and change a card's consumption. Each function starts with a False result and jumps to a label
' on the first failed step, so it returns True only when every step succeeds. The database helpers
' leave their values in the shared Retorno1 and Retorno2 variables, and the code reads them right
' after the lookup call that fills them. Most exceptions go to MontaMsgErro and MontaInsertErro,
' and they leave the result False.
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports Bematech.TerminalService
Imports System.Data.SqlClient
Imports System.Math
Imports System.DirectoryServices
Imports System.Security.Principal
Imports ClassesSelleRioNet.ModuloTransferencia
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Returns True only when the number passes every check that applies to the screen type. On a
    ''' failure, Valida holds a reason code. That code is shown in a message box when Exibe is True,
    ''' or put into MENSAGEM_ERRO for the caller when it is False.
    ''' </summary>
    Function ValidaNumeroMC(ByVal Numero As String, ByVal Exibe As Boolean, ByVal TelaTP As String) As Boolean
        ValidaNumeroMC = False

        Try
            Dim Valida As Double
            Dim bFechado As Boolean

            ' An empty string is treated as zero and rejected as code 1. Assigning CDbl back into
            ' the String parameter normalizes the text, so "007" becomes "7" in the later calls
            ' and messages.
            If Numero <> "" Then
                Numero = CDbl(Numero)
            Else
                Numero = 0
            End If

            If (Numero = 0) Then
                Valida = 1
            Else

                ' The comparison ignores case, so "mesa" and "Mesa" both get the table rule. Table
                ' numbers get only the range check, while every other screen type also gets the
                ' blocked, used and generated checks.
                If UCase(TelaTP) = "MESA" Then
                    ' The range is enforced only when the configured final number is above zero.
                    ' For example, with a range of 1 to 100, the number 150 fails with code 2,
                    ' while a final of 0 turns the range check off.
                    If CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_Numeracao_Final_Mesa) > 0 AndAlso (CDbl2(Numero) < CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_Numeracao_Inicial_Mesa) Or CDbl2(Numero) > CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_Numeracao_Final_Mesa)) Then
                        Valida = 2
                        GoTo Sair
                    End If
                Else
                    If CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Numeracao_Final) > 0 AndAlso (CDbl2(Numero) < CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Numeracao_Inicial) Or CDbl2(Numero) > CDbl2(ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Numeracao_Final)) Then
                        Valida = 2
                        GoTo Sair
                    End If

                    ' Blocked numbers are rejected with code 3 before any check for whether the
                    ' card was already paid.
                    If ValidaNumeroBloqueado(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Numero) = True Then
                        Valida = 3
                        GoTo Sair
                    End If

                    ' A card that was already paid is rejected only when the setting to block
                    ' cards after a sale is on.
                    If ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Bloquear_Apos_Venda = True AndAlso ValidaNumeroPago(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Numero) = True Then
                        Valida = 4
                        GoTo Sair
                    End If

                    ' When cards must be generated first, or must be registered at the door, the
                    ' number has to exist in the database. If it does not, the code is 5, and the
                    ' message for code 5 depends on which of the two settings is on.
                    If ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = True Or ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Then
                        If ConsultaMesaGerada(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Numero) = False Then
                            Valida = 5
                            GoTo Sair
                        Else

                            ' Retorno1 holds the flag read by ConsultaMesaGerada, so it has to be
                            ' read here, before any other lookup overwrites it.
                            bFechado = CBool(Retorno1)

                            ' With door registration or micro-terminal validation on, the card
                            ' must also carry that flag, or it is rejected as not released with
                            ' code 6.
                            If ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria = True Or ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Validar_Cartao_Micro_Terminal = True Then
                                If bFechado <> True Then
                                    Valida = 6
                                    GoTo Sair
                                End If
                            End If
                        End If
                    End If
                End If

                ValidaNumeroMC = True
                ' Success jumps past the Sair block and the Catch, so no message is produced and
                ' the True result is kept.
                GoTo Sair0
            End If

' This point is reached only through a failed check, with Valida already set.
Sair:
            If Exibe = True Then
                Select Case Valida
                    Case 1
                        MsgBox(TelaTP + " zero não é permitido !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 2
                        MsgBox(TelaTP + " fora da numeração permitida !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 3
                        MsgBox(TelaTP + " bloqueado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 4
                        MsgBox(TelaTP + " já utilizado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 5
                        If ClassesSelleRioNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                            MsgBox(TelaTP + Space(1) + Numero + " não foi gerado !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        Else
                            MsgBox(TelaTP + Space(1) + Numero + " não foi cadastrado na portaria ! ", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        End If
                    Case 6
                        MsgBox(TelaTP + " não liberado para o uso !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 7
                        MsgBox("Aguarde, a rotina de abatimento de produtos esta sendo feita neste momento !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 8
                        MsgBox("Aguarde, a rotina de abatimento de debito esta sendo feita neste momento !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    Case 9
                        MsgBox("Aguarde, a rotina de finalizacao de periodo esta sendo feita neste momento !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                End Select

            Else
                ' Each text is padded to 16 characters, so the message has the same width whatever
                ' the reason code.
                MENSAGEM_ERRO = VazioTxt
                Select Case Valida
                    Case 1
                        MENSAGEM_ERRO = "NAO PERMITIDO ! "
                    Case 2
                        MENSAGEM_ERRO = "NAO PERMITIDO ! "
                    Case 3
                        MENSAGEM_ERRO = "BLOQUEADO !     "
                    Case 4
                        MENSAGEM_ERRO = "JA UTILIZADO !  "
                    Case 5
                        MENSAGEM_ERRO = "NAO GERADO !    "
                    Case 6
                        MENSAGEM_ERRO = "NAO LIBERADO !  "
                    Case 7
                        MENSAGEM_ERRO = "AGUARDE !       "
                    Case 8
                        MENSAGEM_ERRO = "AGUARDE !       "
                    Case 9
                        MENSAGEM_ERRO = "AGUARDE !       "
                End Select
            End If

            ' Both the message-box path and the silent path end with a False result.
            ValidaNumeroMC = False
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair0:
    End Function

    ''' <summary>
    ''' Builds a positional EXECUTE call, so the order of the arguments must match the procedure's
    ''' parameter list. That order differs from this signature: VIP comes before Consumacao, and
    ''' Evento sits between ConsHomem and ConsMulher.
    ''' </summary>
    Function CartaoSequenciaInsert(ByVal Conn As String, ByVal CartaoInicio As String, ByVal CartaoFim As String, _
                         ByVal Operador As String, ByVal Homem As Boolean, ByVal Limite As String, Consumacao As Boolean, _
                         VIP As Boolean, ConsHomem As String, ConsMulher As String, Evento As String, _
                         Codigo As String, Produto As String) As Boolean

        Dim Query As String

        CartaoSequenciaInsert = False
        Try
            Query = "Execute Gera_Cartoes_Inserir_Sequencia "
            Query = Query & Formata_Texto_Dados(CartaoInicio)
            Query = Query & "," & Formata_Texto_Dados(CartaoFim)
            Query = Query & "," & Formata_Texto_Dados(Operador)
            Query = Query & "," & Formata_Booelano_Dados(Homem)
            Query = Query & "," & Formata_Numerico_Dados(Limite)
            Query = Query & "," & Formata_Booelano_Dados(VIP)
            Query = Query & "," & Formata_Booelano_Dados(Consumacao)
            Query = Query & "," & Formata_Numerico_Dados(ConsHomem)
            Query = Query & "," & Formata_Texto_Dados(Evento)
            Query = Query & "," & Formata_Numerico_Dados(ConsMulher)

            ' The code and product are sent only when both are filled in. For example, Codigo "12"
            ' with an empty Produto sends two empty texts, which keeps the parameter count fixed.
            If Codigo <> "" And Produto <> "" Then
                Query = Query & "," & Formata_Texto_Dados(Codigo)
                Query = Query & "," & Formata_Texto_Dados(Produto)
            Else
                Query = Query & "," & Formata_Texto_Dados("")
                Query = Query & "," & Formata_Texto_Dados("")
            End If

            ' The cash register number from Config is always the last argument.
            Query = Query & "," & Formata_Texto_Dados(Config.CaixaNumero)

            ' A failed insert returns False without a message of its own.
            If InserirAtualizaRegistro(Conn, Query, False) <> True Then
                CartaoSequenciaInsert = False
                GoTo Sair
            End If

            CartaoSequenciaInsert = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair:
    End Function
    'Função que atualiza o banco de dados com cliente que veio da tela
    Function ClientePortariaInsert(ByVal Nome As String, ByVal Operador As String, _
                                    ByVal DDD As String, ByVal Telefone As String, ByVal Email As String, _
                                    ByVal RG As String, ByVal DataNascimento As String, _
                                    ByVal MalaDireta As Boolean, ByVal Homem As Boolean, _
                                    ByVal Loja As String) As Boolean


        ' Inserts a door-registered client, finds its new client code again through a generated
        ' GUID and, when the photo setting is on, saves the photo file under that code.
        Dim Query, Gid As String

        ClientePortariaInsert = False

        Try
            ' The GUID goes into the insert and is then used to look the new row back up, which
            ' gives the client code the photo is saved under.
            Gid = System.Guid.NewGuid.ToString

            Query = "Execute Cadastro_Portaria_Inserir_Cliente "
            Query = Query & Formata_Texto_Dados(Nome)
            Query = Query & "," & Formata_Texto_Dados(Operador)
            Query = Query & "," & Formata_Texto_Dados(DDD)
            Query = Query & "," & Formata_Texto_Dados(Telefone)
            Query = Query & "," & Formata_Texto_Dados_Minusculo(Email)
            Query = Query & "," & Formata_Texto_Dados(RG)
            Query = Query & "," & Formata_Data_Dados_ST(DataNascimento)
            Query = Query & "," & Formata_Booelano_Dados(MalaDireta)
            Query = Query & "," & Formata_Booelano_Dados(Homem)
            Query = Query & "," & Formata_Texto_Dados(Loja)
            Query = Query & "," & Formata_Data_Dados_ST(Now)
            Query = Query & "," & Formata_Numerico_Dados(0)
            Query = Query & "," & Formata_Texto_Dados(Gid)
            Query = Query & "," & Formata_Booelano_Dados(False)

            ' This uses the global data connection from Config, not a connection passed in as a
            ' parameter.
            If InserirAtualizaRegistro(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Query, False) <> True Then
                ClientePortariaInsert = False
                GoTo Sair
            End If

            Query = "Execute Clientes_Seleciona_Registro_GUID "
            Query = Query & Formata_Texto_Dados(Gid)
            Query = Query & "," & Formata_Numerico_Dados(ConfigLoja)

            ' ProcuraCampos1 puts the "Código Cliente" column into Retorno1. The result becomes
            ' True here, before the optional photo step.
            If ProcuraCampos1("Código Cliente", ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, Query, False) Then
                ClientePortariaInsert = True
            Else
                ClientePortariaInsert = False
                GoTo Sair
            End If

            ' A missing photo file is not an error. The function still returns True, because the
            ' client row already exists.
            If Config.Config_Cartao_Foto_Portaria Then
                If Not File.Exists("C:\Ms\Sellerionet\foto.jpg") Then
                    ClientePortariaInsert = True
                    GoTo Sair
                End If

                ' When no client code comes back, a message is shown, but the result stays True
                ' from the lookup above.
                If Retorno1.Trim = "" Then
                    MontaMsgBox("Código do cliente não encontrado, a foto não foi gravada!", 2, Config.paf_nome)
                    GoTo Sair
                End If

                If Retorno1.Trim <> "" Then
                    ' Retorno1 must hold an integer text for CInt to succeed. If SalvaImagem
                    ' fails, the result still stays True.
                    If Not SalvaImagem("C:\Ms\Sellerionet\foto.jpg", CInt(Retorno1.Trim), ConfigLoja) Then
                        ClientePortariaInsert = True
                        GoTo Sair
                    End If
                End If
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Updates a door-registered client through a positional procedure call. Now is sent twice,
    ''' once as a date-time and once as a date, and Novo is passed as the last argument.
    ''' </summary>
    Function ClienteUpdatePortaria(ByVal strConn As String, ByVal Nome As String, ByVal Operador As String, _
                                ByVal DDD As String, ByVal Telefone As String, ByVal Email As String, _
                                ByVal RG As String, ByVal DataNascimento As String, _
                                    ByVal Codigo As String, ByVal Loja As String, ByVal Novo As Boolean) As Boolean


        Dim Query As String

        ClienteUpdatePortaria = False
        Try
            Query = "Execute Cadastro_Portaria_Update_Cliente "
            Query = Query & Formata_Texto_Dados(Nome)
            Query = Query & "," & Formata_DataHora_Dados_ST(Now)
            Query = Query & "," & Formata_Texto_Dados(Operador)
            Query = Query & "," & Formata_Texto_Dados(DDD)
            Query = Query & "," & Formata_Texto_Dados(Telefone)
            Query = Query & "," & Formata_Texto_Dados_Minusculo(Email)
            Query = Query & "," & Formata_Texto_Dados(RG)
            Query = Query & "," & Formata_Data_Dados_ST(DataNascimento)
            Query = Query & "," & Formata_Data_Dados_ST(Now)
            Query = Query & "," & Formata_Numerico_Dados(0)
            Query = Query & "," & Formata_Numerico_Dados(Codigo)
            Query = Query & "," & Formata_Numerico_Dados(Loja)
            Query = Query & "," & Formata_Booelano_Dados(Novo)

            ' The result simply mirrors whether InserirAtualizaRegistro succeeded.
            If InserirAtualizaRegistro(strConn, Query, False) Then
                ClienteUpdatePortaria = True
            Else
                ClienteUpdatePortaria = False
                GoTo Sair
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair:
    End Function
    'Função que valida se foi digitado o e-mail corretamente
    Function ValidaEMail(ByVal sEMail As String) As Boolean

        Dim Arroba As Integer = 0
        Dim Ponto As Integer = 0
        Dim MailArray() As String
        Dim Cont As Integer
        Dim Indice As Integer
        Dim caracter As String

        Try
            'Cria um vetor de emails separando-os pelo ponto e vírgula (;)
            MailArray = sEMail.Split(Convert.ToChar(";"))

            Cont = 0
            'Analisa o tamanho de cada email do vetor

            While Cont <= MailArray.GetUpperBound(0)
                sEMail = MailArray(Cont)

                'Verifica se tem menos de 5 caracteres
                If Len(sEMail) < 5 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail digitado tem menos de 5 caracteres!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                'Verifica qtde de arroba(s)
                Indice = 1
                ' Arroba builds up across this loop and is reset only at the end of each address,
                ' so the reset below is needed for the next address.
                While Indice <= Len(sEMail)
                    If Mid(sEMail, Indice, 1) = "@" Then
                        Arroba = Arroba + 1
                    End If
                    Indice = Indice + 1
                End While

                If Arroba <> 1 Then
                    ValidaEMail = False
                    MsgBox("O nº de arrobas (@) do (" & Cont + 1 & "º) e-mail é inválido!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                'Verifica se foi iniciado ou finalizado com arroba
                'InStr: Retorna o nº de 1º caracter de determianada string
                If InStr(sEMail, "@") = 1 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail foi iniciado com uma arroba (@)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                ' Because exactly one @ exists, InStr gives its only position. If that position
                ' equals the length, the address ends with @.
                If InStr(sEMail, "@") = Len(sEMail) Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail termina com uma arroba (@)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                'Verifica se possui um (.)
                Indice = 0
                Ponto = 0
                Indice = 1
                While Indice <= Len(sEMail)
                    If Mid(sEMail, Indice, 1) = "." Then
                        Ponto = Ponto + 1
                    End If
                    Indice = Indice + 1
                End While

                If Ponto < 1 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail é inválido, pois não contém pontos (.)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                If InStr(sEMail, ".") = 1 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail foi iniciado com um ponto (.)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                If Mid(sEMail, sEMail.Length, 1) = "." Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail termina com um ponto (.)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                ' The character right after the @ may not be a dot, so "a@.com" is rejected.
                If Mid(sEMail, InStr(sEMail, "@") + 1, 1) = "." Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail possui um (.) após a arroba (@)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                ' The search starts at the @ position, so a dot that appears only before the @, as
                ' in "a.b@com", still fails here.
                If InStr(InStr(sEMail, "@"), sEMail, ".") = 0 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail não tem nenhum ponto (.) após a arroba (@)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                'Verifica se existe um ponto após o outro
                Indice = 0
                Ponto = 0
                If InStr(InStr(sEMail, "@"), sEMail, "..") > 0 Then
                    ValidaEMail = False
                    MsgBox("O (" & Cont + 1 & "º) e-mail contém pontos consecutivos (..) após o arroba (@)!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                    GoTo Sair6
                End If

                'Verifica se existe um caracter inválido no email
                Indice = 1
                While Indice <= Len(sEMail)
                    caracter = Mid(sEMail, Indice, 1)
                    'Verifica se é letra
                    If Not LCase(caracter) Like "[a-z]" And _
                       caracter <> "@" And caracter <> "." And _
                       caracter <> "-" And caracter <> "_" And _
                       Not IsNumeric(caracter) Then
                        ValidaEMail = False
                        MsgBox("Foi digitado um caracter inválido no (" & Cont + 1 & "º) e-mail!!!", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
                        GoTo Sair6
                    End If
                    Indice = Indice + 1
                End While

                ' The counters are reset before the next address, so that address's @ count starts
                ' from zero.
                Cont = Cont + 1
                Indice = 0
                Ponto = 0
                Arroba = 0
                caracter = Nothing

            End While

            ' This point is reached only after every address has passed every check.
            ValidaEMail = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
' Failed checks and exceptions arrive here with the result still False.
Sair6:
        Exit Function
    End Function

    ''' <summary>
    ''' Records an operation on a card, with the cash register date, the provisional user name, the
    ''' register number, the store, and the old and new limit and consumption values.
    ''' </summary>
    Function OcorrenciaCartaoInsert(ByVal StringConnR As String, ByVal arzOperacao As String, ByVal arzCartao As String, _
                                    ByVal arzLimite As String, ByVal NovoLimite As String, ByVal arzConsumacao As String, _
                                    ByVal NovaConsumacao As String) As Boolean

        Dim sQuery As String
        OcorrenciaCartaoInsert = False
        Try
            ' sQuery starts as Nothing, and VB string concatenation treats Nothing as empty, so
            ' the text begins with the EXECUTE keyword.
            sQuery += "Execute Ocorrencias_Cartoes_Consumo " '1
            sQuery += crtData(ClassesSelleRioNet.Configuracoes.Config.ConfigDataCaixa) '2
            sQuery += "," & crtTexto(arzOperacao) '3
            sQuery += "," & crtTexto(ClassesSelleRioNet.Configuracoes.Config.ConfigUsuarioNomeProvisorio) '4
            sQuery += "," & crtTexto(arzCartao) '5
            sQuery += "," & crtTexto(ClassesSelleRioNet.Configuracoes.Config.CaixaNumero) '6
            sQuery += "," & crtNumero(arzLimite) '7
            sQuery += "," & crtNumero(NovoLimite) '8
            sQuery += "," & crtNumero(arzConsumacao) '9
            sQuery += "," & crtNumero(NovaConsumacao) '10
            sQuery += "," & crtTexto(ConfigLoja) '11
            ' The result follows the return value of DBUtil.QueryExecuteBD.
            If DBUtil.QueryExecuteBD(StringConnR, sQuery, False, True, False) Then
                OcorrenciaCartaoInsert = True
            Else
                OcorrenciaCartaoInsert = False
            End If
        Catch ex As Exception

            ' Unlike the other functions here, an exception is only shown in a message box and is
            ' not logged, and the result stays False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes a generated card that has no consumption, then records the deletion as an
    ''' occurrence.
    ''' </summary>
    Function EliminaCartao(ByVal strConn_Local As String, ByVal strConn_Serv As String, _
                           ByVal Cartao As String, ByVal TemWEB As Boolean) As Boolean
        EliminaCartao = False
        Try
            ' Any counter value above zero means the card already has consumption, so it is
            ' refused with a message.
            If CDbl2(ValidaContadorMaximo(strConn_Serv, Cartao)) > 0 Then
                MontaMsgBox("Este cartão já tem consumo e não pode ser eliminado!", 2, Config.paf_nome)
                GoTo Sair
            End If

            ' The limit and consumption are read into Retorno1 and Retorno2 before the delete,
            ' because they are needed afterwards for the occurrence record.
            If ProcuraCampos("Limite", "Valor Consumação", "", "", "", "", "", "", "", "", strConn_Serv, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & Formata_Texto_Dados(Cartao), False) = False Then
                EliminaCartao = False
                GoTo Sair
            End If

            Dim Limite, Consumacao As String
            Limite = Retorno1
            Consumacao = Retorno2

            ' The delete runs on the server connection, with TemWEB passed through to
            ' DeletaRegistro.
            If DeletaRegistro(strConn_Serv, "Execute Recebimento_Deleta_Cartao_Gerado " & Formata_Numerico_Dados(Cartao), TemWEB) = False Then
                EliminaCartao = False
                GoTo Sair
            End If

            ' The occurrence is written on the local connection, with the same value as both old
            ' and new limit and both old and new consumption. If this step fails, the result is
            ' False, but the delete above has already run.
            If OcorrenciaCartaoInsert(strConn_Local, "EXCLUSÕES", Cartao, Limite, Limite, Consumacao, Consumacao) = False Then
                EliminaCartao = False
                GoTo Sair
            End If

            EliminaCartao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Sends the card, the gender flag and the new consumption value to Muda_Consumacao, and
    ''' returns whether the execution succeeded. Exceptions are only shown in a message box.
    ''' </summary>
    Function TrocaConsumacao(ByVal StringConnR As String, ByVal arzCartao As String, _
                             ByVal arzHomem As Boolean, ByVal arzConsumacao As String) As Boolean

        Dim sQuery As String
        TrocaConsumacao = False
        Try
            sQuery = "Execute Muda_Consumacao "
            sQuery += crtTexto(arzCartao) '1
            sQuery += "," & crtBooleano(arzHomem) '2
            sQuery += "," & crtNumero(arzConsumacao) '3

            If DBUtil.QueryExecuteBD(StringConnR, sQuery, False, True, False) Then
                TrocaConsumacao = True
            Else
                TrocaConsumacao = False
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Function

End Class
End Namespace
