' Helpers for terminal shortcut INI setup, cash opening, cash-book (Livro Caixa) balance and
' control updates, receivables calendar updates, access checks, print-release passwords, ECF print
' decisions and customer photo storage. Most methods build an "Execute procedure arg,..." string
' with the Formata_* or crt* formatters, pass it to InserirAtualizaRegistro, and return True only
' when that call succeeds. Errors are reported through MontaMsgErro and MontaInsertErro, or
' through a MsgBox. Several methods read their results back from the shared Retorno1 to Retorno5
' fields after a ProcuraCampoBD* lookup, so call order matters: each later lookup replaces what an
' earlier one left there. CalendarioInsertFinanceiro calls FinanceiroProcuraSaldo or
' FinanceiroMudaControle before LivroCaixaInserir, and PasswordEsperaPRT ends by calling
' ChecaDireitoAcesso.
Imports Util.Conversoes.Converters
Imports ElroTor
Imports Util.Conversoes
Imports Util
Imports System.Xml.Serialization
Imports System.IO
Imports DevExpress.XtraPrinting
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Script.Serialization
Imports System.Web.Caching
Imports System

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
    ''' <summary>
    ''' When set, VerificaImprimirECF treats the terminal the way it treats a store configured for
    ''' state SC or AL.
    ''' </summary>
    Public comTempECF As Boolean

    ''' <summary>
    ''' Creates TerminaisAtalhos.ini only if it is absent, then writes one shortcut section per
    ''' terminal. Existing shortcut settings are therefore never overwritten.
    ''' </summary>
    Public Function GerarTerminaisAtalhosINI(ByVal Terminais) As Boolean
        Dim ValorRetorno As Boolean = False
        Try
            ' An existing file ends the method with False and no writes, so the caller can tell
            ' "already there" apart from "created".
            If System.IO.File.Exists("c:\ms\misterchefnet\TerminaisAtalhos.ini") Then
                ValorRetorno = False
                Exit Try
            Else
                ' Creates the file empty first, so the INI writes below have a file to add
                ' sections to.
                Util.FileIO.Grava_Arquivo_Texto("c:\ms\misterchefnet\TerminaisAtalhos.ini", "")
            End If
            ' Sections are numbered from 0. For Terminais = 3 this writes sections "TECLAS ATALHO
            ' TERMINAL 0" to "... 2". With 0, the loop body never runs, the file stays empty, and
            ' the result is True.
            For lnLinha As Integer = 0 To Terminais - 1
                ' Each letter key starts with an empty value; only these letters get entries.
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "A", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "B", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "C", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "D", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "E", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "H", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "I", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "J", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "K", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "L", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "O", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "P", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "Q", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "R", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "S", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "V", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "W", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "X", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "Y", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "Z", "", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                ' "Sem Quantidade" is the only key that starts with a value other than empty, "0".
                EscreveDadoArquivoIni("TECLAS ATALHO  TERMINAL " & lnLinha, "Sem Quantidade", "0", "c:\ms\misterchefnet\TerminaisAtalhos.ini")
                ' Writes a separator after each section, keeping terminal blocks apart in the
                ' file.
                GravaSeparadorTxt("c:\ms\misterchefnet\TerminaisAtalhos.ini")
            Next
            ValorRetorno = True
        Catch EX As Exception
            MontaMsgErro(EX.Message, True)
            MontaInsertErro(EX.Message)
        End Try
        Return ValorRetorno
    End Function
    ''' <summary>
    ''' Records a cash-register opening through Abertura_Caixa_Inserir. The procedure receives these
    ''' arguments in this exact order: opening date-time, balance, change float, operator, period,
    ''' register and PC name.
    ''' </summary>
    Public Function CaixaInsertAbertura(ByVal Conn As String, ByVal dtAbertura As String, ByVal Saldo As String, ByVal Troco As String, _
                                    ByVal Operador As String, ByVal Periodo As String, ByVal Caixa As String, _
                                    ByVal NomePC As String) As Boolean
        Dim InsertInto As String
        Dim retorno As Boolean = False
        Try

            InsertInto = "Execute Abertura_Caixa_Inserir "
            InsertInto = InsertInto & Converters.crtdtHora(dtAbertura)
            InsertInto = InsertInto & "," & crtNumero(Saldo)
            InsertInto = InsertInto & "," & crtNumero(Troco)
            InsertInto = InsertInto & "," & crtTexto(Operador)
            InsertInto = InsertInto & "," & crtNumero(Periodo)
            InsertInto = InsertInto & "," & crtNumero(Caixa)
            InsertInto = InsertInto & "," & crtTexto(NomePC)

            ' The third argument is always False here, while the cash-book methods below pass
            ' Configuracoes.Config.TemWEB.
            If InserirAtualizaRegistro(Conn, InsertInto, False) = True Then
                retorno = True
            Else
                retorno = False
            End If

        Catch EX As Exception
            ' A failure here only shows a message box; it is not logged through MontaInsertErro
            ' like the other methods.
            MsgBox(EX.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Runs Livro_Caixa_Update_Controle for one entry's Controle, account and store.
    ''' CalendarioInsertFinanceiro calls it when a later-dated entry exists.
    ''' </summary>
    Public Function FinanceiroMudaControle(ByVal strConn As String, ByVal Controle As String, ByVal CodigoConta As String, ByVal Loja As String) As Boolean
        Dim ValorRetorno As Boolean = False
        Try
            Dim TextoSQL As String = ""

            TextoSQL = TextoSQL & "Execute Livro_Caixa_Update_Controle "
            TextoSQL = TextoSQL & Formata_Numerico_Dados(Controle)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(CodigoConta)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Loja)

            If (InserirAtualizaRegistro(strConn, TextoSQL, Configuracoes.Config.TemWEB) = False) Then
                ValorRetorno = False
                Exit Try
            End If
            ValorRetorno = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
        Return ValorRetorno
    End Function

    ''' <summary>
    ''' Recalculates an account's running balance by ValorDiferenca, starting from a date. The date
    ''' is either given, or taken from the latest non-deleted entry matching Controle, account and
    ''' store.
    ''' </summary>
    Public Function FinanceiroAlteraSaldo(ByVal strConn As String, ByVal Controle As String, ByVal CodigoConta As String, _
                                          ByVal Loja As String, ByVal ValorDiferenca As String, Optional ByVal DataLancamento As String = "") As Boolean
        Dim ValorRetorno As Boolean = False
        Try
            ' AplicarAlteracaoSaldo reads its date from Retorno1, not from its DataLancamento
            ' argument, so Retorno1 must hold the date before either branch calls it.
            Retorno1 = DataLancamento
            If Retorno1 = "" Then

                Dim TextoSQL As String = String.Format("SELECT TOP 1 [Data Lançamento] FROM [Livro Caixa] where [Controle]  = {0} AND  [Código Conta]  = {1} AND  [Loja]  = {2} AND [Deletado] = 0 ORDER BY  [Controle] DESC",
                    Formata_Numerico_Dados(Controle), Formata_Numerico_Dados(CodigoConta), Formata_Numerico_Dados(Loja))

                ' After this lookup the date of the matching entry is expected in Retorno1. If no
                ' entry is found, the method returns False without recalculating.
                If (ProcuraCampoBD1("Data Lançamento", strConn, TextoSQL, False, True) = False) Then
                    ValorRetorno = False
                    Exit Try
                End If

                ' A False from AplicarAlteracaoSaldo leaves ValorRetorno False, because Exit Try
                ' skips the assignment below.
                If (AplicarAlteracaoSaldo(strConn, Controle, CodigoConta, Loja, ValorDiferenca, DataLancamento) = False) Then
                    Exit Try
                End If
            Else
                If (AplicarAlteracaoSaldo(strConn, Controle, CodigoConta, Loja, ValorDiferenca, DataLancamento) = False) Then
                    Exit Try
                End If
            End If

            ValorRetorno = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
        Return ValorRetorno
    End Function
    ''' <summary>
    ''' Builds Livro_Caixa_Recalcula_Saldo from the date held in Retorno1, plus account, store and
    ''' difference. Callers must set Retorno1 first, as FinanceiroAlteraSaldo does.
    ''' </summary>
    Public Function AplicarAlteracaoSaldo(ByVal strConn As String, ByVal Controle As String, ByVal CodigoConta As String, _
                                          ByVal Loja As String, ByVal ValorDiferenca As String, Optional ByVal DataLancamento As String = "") As Boolean

        Try
            Dim TextoSQL As String = "Execute Livro_Caixa_Recalcula_Saldo "
            TextoSQL = TextoSQL & Formata_DataHora_Dados_ST(Retorno1)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(CodigoConta)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Loja)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(ValorDiferenca)

            If Not InserirAtualizaRegistro(strConn, TextoSQL, Configuracoes.Config.TemWEB) Then
                Exit Try
            End If

            ' The function's result stays False unless this line is reached, so a failed update or
            ' an exception returns False.
            AplicarAlteracaoSaldo = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Decides whether a fiscal ECF print is needed. The checks run in order and the first match
    ''' returns True.
    ''' </summary>
    Public Function VerificaImprimirECF(Optional ByVal Obrigatorio As Boolean = False) As Boolean
        Dim ValorRetorno As Boolean = False

        Try
            ' Case 1 applies in state SC or AL, or when comTempECF is set. It needs either an
            ' active ECF outside the two contingency sale forms, or Obrigatorio. For example,
            ' state "SC" with Obrigatorio = True gives True even without an ECF or in
            ' "Contingência".
            If ((Configuracoes.Config.ConfigEstado = "SC" Or Configuracoes.Config.ConfigEstado = "AL" Or comTempECF) And
                UsandoECF And Not (FrmVenda = "Contingência" Or FrmVenda = "Contingência Touch")) Or
                ((Configuracoes.Config.ConfigEstado = "SC" Or Configuracoes.Config.ConfigEstado = "AL" Or comTempECF) And Obrigatorio) Then
                ValorRetorno = True
                Exit Try
            ElseIf Not Configuracoes.Config.Config_Perifericos_Imprimir_Conferencia_Produtos And
                UsandoECF And Not (FrmVenda = "Contingência" Or FrmVenda = "Contingência Touch") Then
                ValorRetorno = True
                Exit Try
            ElseIf Not UsandoECF And Configuracoes.Config.Config_Perifericos_GECF_Remoto Then
                ValorRetorno = True
                Exit Try
            End If
        Catch Ex As Exception
        End Try
        Return ValorRetorno
    End Function

    ''' <summary>
    ''' Marks a cash-book entry as cleared or not cleared through Livro_Caixa_Compensar, depending
    ''' on Compensar.
    ''' </summary>
    Public Function MovimentacaoFinanceiraQuita(ByVal strConn As String, ByVal Controle As String, ByVal CodigoConta As String,
                                                ByVal Loja As String, ByVal Compensar As Boolean) As Boolean
        Dim retorno As Boolean = False

        Try
            Dim InsertInto As String
            InsertInto = "Execute Livro_Caixa_Compensar "
            InsertInto = InsertInto & Formata_Numerico_Dados(Controle)
            InsertInto = InsertInto & "," & Formata_Numerico_Dados(CodigoConta)
            InsertInto = InsertInto & "," & Formata_Numerico_Dados(Loja)
            InsertInto = InsertInto & "," & Formata_Booelano_Dados(Compensar)

            If InserirAtualizaRegistro(strConn, InsertInto, Configuracoes.Config.TemWEB) = True Then
                retorno = True
            Else
                retorno = False
                Exit Try
            End If
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Resolves the four rights (include, save, delete, view) of an operator on a form. The rights
    ''' are left in Retorno1 to Retorno4 as "True"/other strings, and the method returns True if any
    ''' requested right is granted.
    ''' </summary>
    Public Function ChecaDireitoAcesso(ByVal Formulario As String, ByVal Operador As String, _
                                       Optional ByVal GUID As String = "", Optional ByVal Insert As String = "0", _
                                       Optional ByVal Update As String = "0", Optional ByVal Delete As String = "0", _
                                       Optional ByVal Visualiza As String = "1") As Boolean
        Dim RetornoInc As String
        Dim RetornoGra As String
        Dim RetornoExc As String
        Dim RetornoVis As String
        Dim ValorRetorno As Boolean = False
        Dim CodigoPerfil As String
        Try
            ValorRetorno = False

            ' Operator "9999" skips every lookup: all four rights are set to "True" and access is
            ' granted.
            If Operador = "9999" Then
                ValorRetorno = True
                Retorno1 = "True"
                Retorno2 = "True"
                Retorno3 = "True"
                Retorno4 = "True"
                Exit Try
            End If

            ' A failed lookup returns False at once; Retorno1 to Retorno4 then hold whatever the
            ' lookup left there.
            If ProcuraCampoBD1("Membro de Perfil", Configuracoes.Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Formata_Numerico_Dados(Operador) & " AND [Loja] = " & Formata_Numerico_Dados(ConfigUsuarioLoja), False, True) = False Then
                Return False
            End If

            ' A non-zero profile membership means the rights come from that profile first;
            ' otherwise the operator's own code is used. For example, operator 12 in profile 3
            ' reads profile 3's rights.
            If (CDbl2(Retorno1) <> 0) Then
                CodigoPerfil = Retorno1
            Else
                CodigoPerfil = Operador
            End If

            If ProcuraCampoBD5("Incluir", "Gravar", "Excluir", "Visualizar", Nothing, Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Formata_Numerico_Dados(CodigoPerfil) & "," & Formata_Texto_Dados(Formulario) & "," & Formata_Numerico_Dados(ConfigUsuarioLoja) & "," & Texto.banco(Configuracoes.Config.MODO_SISTEMA.ToString, 0, False) & "", False) = False Then
                Return False
            End If

            ' The profile's rights are copied out here, because the second lookup below overwrites
            ' Retorno1 to Retorno4.
            RetornoInc = Retorno1
            RetornoGra = Retorno2
            RetornoExc = Retorno3
            RetornoVis = Retorno4

            ' This runs only when a profile was used. It fetches the operator's own rights,
            ' including the "Tela" column, which can replace the profile's rights.
            If CDbl2(CodigoPerfil) <> CDbl2(Operador) Then
                If ProcuraCampoBD5("Incluir", "Gravar", "Excluir", "Visualizar", "Tela", Configuracoes.Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Formata_Numerico_Dados(Operador) & "," & Formata_Texto_Dados(Formulario) & "," & Formata_Numerico_Dados(ConfigUsuarioLoja) & "," & Texto.banco(Configuracoes.Config.MODO_SISTEMA.ToString, 0, False) & "", False) = False Then
                    Return False
                End If

                ' An empty "Tela" value restores the profile's rights. Otherwise the operator's
                ' own rights stay in Retorno1 to Retorno4 and decide the result.
                If Retorno5 = "" Then
                    Retorno1 = RetornoInc
                    Retorno2 = RetornoGra
                    Retorno3 = RetornoExc
                    Retorno4 = RetornoVis
                End If

            End If

            ' Access is granted if any one flag passed as "1" matches a right that reads "True";
            ' a caller that names no flags asks for Visualiza. With no flag set to "1", the result is False. Retorno1 to Retorno4 keep the resolved
            ' rights for the caller.
            If Insert = "1" And Retorno1 = "True" Then
                ValorRetorno = True
                Exit Try
            End If
            If Update = "1" And Retorno2 = "True" Then
                ValorRetorno = True
                Exit Try
            End If
            If Delete = "1" And Retorno3 = "True" Then
                ValorRetorno = True
                Exit Try
            End If
            If Visualiza = "1" And Retorno4 = "True" Then
                ValorRetorno = True
                Exit Try
            End If
        Catch EX As Exception
            MontaMsgErro(EX.Message, True)
            MontaInsertErro(EX.Message)
        End Try
        Return ValorRetorno
    End Function

    ' Libera a impressão de um número em espera pedida por um coletor (AdministradorComandas,
    ' pedido "Impresso"/ESPERA): o operador e a senha enviados pelo coletor têm de conferir com
    ' o cadastro (9999 com a senha mestre) e o operador precisa de acesso ao módulo pedido.
    Public Function PasswordEsperaPRT(ByVal strConn As String, ByVal Operador As String, ByVal Password As String, _
                                      ByVal Modulo As String, ByVal Terminal As String, ByVal Numero As String, _
                                      ByVal Coletor As String, ByVal ModeloECF As String, ByVal Motivo As String) As Boolean
        Dim Cripto As ClasseSegurancaInterna
        PasswordEsperaPRT = False
        Try
            ' A non-numeric operator returns False without any lookup.
            If Not IsNumeric(Operador) Then Exit Function
            If Operador = "9999" Then
                ' The master operator is checked only against RetornaMasterPassword; no database
                ' lookup or access check follows.
                Return RetornaMasterPassword(Password)
            End If
            ' The stored password is read for the default store (ConfigLojaPadrao).
            ' ChecaDireitoAcesso below looks rights up with ConfigUsuarioLoja instead.
            If Not ProcuraCampoBD1("Senha", strConn, "Execute Funcionarios_Seleciona_Usuario " & Formata_Numerico_Dados(Operador) & "," & Formata_Numerico_Dados(ConfigLojaPadrao), False, True) Then
                Exit Function
            End If
            Cripto = New ClasseSegurancaInterna
            ' The stored value is passed through CriptografaMisterChef with False, and the result
            ' is compared with the sent password without regard to case.
            If Cripto.CriptografaMisterChef(Retorno1.Trim, False).ToUpper <> Password.ToUpper Then
                Exit Function
            End If
            ' With only the Modulo given, ChecaDireitoAcesso checks the view right.
            PasswordEsperaPRT = ChecaDireitoAcesso(Modulo, Operador)
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Updates one receivables-calendar record through Calendario_Recebimento_Update. The arguments
    ''' are appended in the order the procedure expects; the last ones are the net value, the
    ''' previous fee, the fee and the current time.
    ''' </summary>
    Public Function Calendario_Recebimento_Update(ByVal strConn As String, ByVal Controle As String, ByVal Loja As String, _
                                                  ByVal DataCaixa As String, ByVal Caixa As String, ByVal Fechamento As String, _
                                                  ByVal TipoPagamento As String, ByVal Compensado As Boolean, _
                                                  ByVal Operador As String, ByVal ContaDeposito As String, ByVal DataVencimento As String, _
                                                  ByVal ValorTotal As String, ByVal Taxa As String, ByVal TaxaAntiga As String, _
                                                  ByVal ValorLiquido As String) As Boolean
        Dim retorno As Boolean = False

        Try
            Dim TextoSQL As String = ""
            TextoSQL = TextoSQL & "Execute Calendario_Recebimento_Update "
            TextoSQL = TextoSQL & Formata_Numerico_Dados(Controle)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Loja)
            TextoSQL = TextoSQL & "," & Formata_Data_Dados_ST(DataCaixa)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Caixa)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Fechamento)
            TextoSQL = TextoSQL & "," & Formata_Texto_Dados(TipoPagamento)
            TextoSQL = TextoSQL & "," & Formata_Booelano_Dados(Compensado)
            TextoSQL = TextoSQL & "," & Formata_Texto_Dados(Operador)
            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(ContaDeposito)
            TextoSQL = TextoSQL & "," & Formata_Data_Dados_ST(DataVencimento)

            ' A changed fee recomputes the net value from the total and sends the previous fee
            ' along. For example, total 200, fee 3 and previous fee 2.5 give 200 - 200 * 0.03 =
            ' 194, so 194 and 2.5 are sent.
            If CDbl2(Taxa) <> CDbl2(TaxaAntiga) Then
                ValorLiquido = CDbl2(ValorTotal) - CDbl2(ValorTotal) * (CDbl2(Taxa) / 100)
                TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(ValorLiquido)
                TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(TaxaAntiga)
            Else
                ' An unchanged fee keeps the caller's net value and sends a null previous fee.
                TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(ValorLiquido)
                TextoSQL = TextoSQL & "," & Formata_Numerico_Nulo_Dados("")
            End If

            TextoSQL = TextoSQL & "," & Formata_Numerico_Dados(Taxa)
            ' Stamps the update with the local machine's current time.
            TextoSQL = TextoSQL & "," & Formata_DataHora_Dados_ST(Now)

            If Not InserirAtualizaRegistro(strConn, TextoSQL, Configuracoes.Config.TemWEB) Then
                retorno = False
                Exit Try
            End If
            retorno = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Sets or clears the cleared flag of a receivables-calendar record through
    ''' Calendario_Recebimento_Compensar, recording the operator and the clearing date-time.
    ''' </summary>
    Public Function CalendarioRealizaBaixa(ByVal strConn As String, ByVal Controle As String, ByVal Loja As String, _
    ByVal Compensado As Boolean, ByVal Operador As String, _
    ByVal DtCompensado As String) As Boolean
        CalendarioRealizaBaixa = False

        Try
            Dim InsertInto As String

            InsertInto = "Execute Calendario_Recebimento_Compensar "
            InsertInto = InsertInto & Formata_Numerico_Dados(Controle)
            InsertInto = InsertInto & "," & Formata_Numerico_Dados(Loja)
            InsertInto = InsertInto & "," & Formata_Booelano_Dados(Compensado)
            InsertInto = InsertInto & "," & Formata_Texto_Dados(Operador)
            InsertInto = InsertInto & "," & Formata_DataHora_Dados_ST(DtCompensado)

            If Not InserirAtualizaRegistro(strConn, InsertInto, Configuracoes.Config.TemWEB) Then
                CalendarioRealizaBaixa = False
                Exit Try
            End If
            CalendarioRealizaBaixa = True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Posts a calendar receipt or payment into the cash book, placing it correctly among entries
    ''' dated after dtAtual.
    ''' </summary>
    Public Function CalendarioInsertFinanceiro(ByVal Conn As String, ByVal CodigoConta As String, ByVal Loja As String, _
                                           ByVal dtCaixa As String, ByVal ValorLiquido As String, ByVal Cheque As String, _
                                           ByVal Operador As String, ByVal ValorTotal As String, _
                                           ByVal ControleRecebimento As String, ByVal TipoPagamento As String, _
                                           ByVal Fechamento As String, ByVal Caixa As String, _
                                           ByVal Plano1 As String, ByVal Plano2 As String, _
                                           ByVal ControleContaPaga As String, ByVal Historico As String, _
                                           ByVal dtAtual As String, ByVal dtVencimento As String, _
                                           ByVal Credor As String, Optional ByVal Recebimento As Boolean = False) As Boolean
        Dim ControleLivroCaixa As String
        Dim SaldoAnterior As String
        Dim Retorno As Boolean = False
        Try
            Dim TextoSQL As String
            ' Livro_Caixa_Verifica_Data_Superior returns a Controle and a Saldo, read back from
            ' Retorno1 and Retorno2. A non-zero Controle marks an existing entry dated after
            ' dtAtual.
            TextoSQL = "Execute Livro_Caixa_Verifica_Data_Superior "
            TextoSQL = TextoSQL & crtNumero(CodigoConta)
            TextoSQL = TextoSQL & "," & crtNumero(Loja)
            TextoSQL = TextoSQL & "," & crtdtHora(dtAtual)

            If ProcuraCampoBD("Controle", "Saldo", Conn, TextoSQL, Configuracoes.Config.TemWEB) = False Then
                Retorno = False
                Exit Try
            Else
                ControleLivroCaixa = Retorno1
                SaldoAnterior = Retorno2
            End If

            ' With no later entry, the opening balance comes from FinanceiroProcuraSaldo through
            ' Retorno1. Otherwise FinanceiroMudaControle runs first for that Controle, and the new
            ' entry is inserted with the same Controle and the balance from the lookup.
            If CDbl2(ControleLivroCaixa) = 0 Then
                If FinanceiroProcuraSaldo(Conn, CodigoConta, Loja, Configuracoes.Config.TemWEB) = True Then
                    SaldoAnterior = Retorno1
                Else
                    Retorno = False
                    Exit Try
                End If
            Else
                If FinanceiroMudaControle(Conn, ControleLivroCaixa, CodigoConta, Loja) = False Then
                    Retorno = False
                    Exit Try
                End If
            End If
            Dim Recebimento2, Pagamento2 As String
            ' A positive ControleRecebimento posts the net value as a receipt; anything else posts
            ' it as a payment. For example, ControleRecebimento 15 and ValorLiquido 97 give
            ' receipt 97 and payment 0.
            If CDbl2(ControleRecebimento) > 0 Then
                Pagamento2 = 0
                Recebimento2 = ValorLiquido
            Else
                Pagamento2 = ValorLiquido
                Recebimento2 = 0
            End If

            ' LivroCaixaInserir takes its arguments by position. Nullo fills the unused slots, and
            ' dtCaixa and Recebimento are passed last.
            If LivroCaixaInserir(Conn, False, ControleLivroCaixa, dtAtual, dtVencimento, Recebimento2, Pagamento2, SaldoAnterior, Nullo, Cheque, _
                                 Nullo, False, Operador, CodigoConta, _
                                 Historico, Nullo, Nullo, Nullo, Nullo, Nullo, _
                                 Loja, Plano1, Plano2, Nullo, True, ValorTotal, Credor, _
                                 False, ControleContaPaga, ControleRecebimento, True, False, dtCaixa, Recebimento) = False Then
                Retorno = False
                Exit Try

            End If

            Retorno = True
        Catch EX As Exception
            ' As in CaixaInsertAbertura, the error is only shown in a message box, not logged.
            MsgBox(EX.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Replaces a customer's photo in the photo database: the old row for that customer and store
    ''' is deleted, then the new bytes are inserted.
    ''' </summary>
    Public Function SalvaImagem(ByVal imagem As Byte(), ByVal CodigoClienteFoto As Integer, ByVal CodigoLojaFoto As Integer) As Boolean
        Dim sqlCmdIns As SqlCommand
        Dim sqlCmd As SqlCommand
        Dim sqlCon As SqlConnection
        Dim Retorno As Boolean = False
        ' Both commands share this one connection, and each command opens and closes it around its
        ' own statement.
        sqlCon = New SqlConnection(Configuracoes.Config.ConexaoDadosFotos)

        sqlCmd = New SqlCommand("Delete from Fotos Where [Código Cliente]=" & Formata_Numerico_Dados(CodigoClienteFoto) & " and Loja=" & Formata_Numerico_Dados(CodigoLojaFoto), sqlCon)
        ' A failed delete is swallowed and the insert still runs, so an old photo row can remain
        ' next to the new one.
        Try
            sqlCmd.Connection.Open()
            sqlCmd.ExecuteNonQuery()
            sqlCmd.Connection.Close()
        Catch ex As Exception
            sqlCmd.Connection.Close()
        End Try

        ' The insert uses parameters. The binary parameter is sized to the image length, and the
        ' integer codes are sent as VarChar values.
        sqlCmdIns = New SqlCommand("INSERT INTO Fotos([Código Cliente], Foto,Loja) VALUES (@Codigo,@Foto,@Loja)", sqlCon)
        Try
            sqlCmdIns.Parameters.Add("@Codigo", SqlDbType.VarChar, 255).Value = CodigoClienteFoto
            ' A Nothing image throws here and the method returns False, but the delete above has
            ' already removed the old photo.
            sqlCmdIns.Parameters.Add("@Foto", SqlDbType.Binary, imagem.Length).Value = imagem
            sqlCmdIns.Parameters.Add("@Loja", SqlDbType.VarChar, 255).Value = CodigoLojaFoto
            sqlCmdIns.Connection.Open()
            sqlCmdIns.ExecuteNonQuery()
            sqlCmdIns.Connection.Close()
            Retorno = True
        Catch EX As Exception
            MontaMsgErro(EX.Message, True)
            MontaInsertErro(EX.Message)
        Finally
            ' The connection is disposed whether the insert succeeds or fails.
            sqlCon.Dispose()
        End Try

        Return Retorno
    End Function


End Class
End Namespace
