' Loads email, fiscal and NF-e settings from the database into the shared Config object, and gives
' each group fixed defaults when its query returns no rows. It also resets the Retorno string
' fields and runs lookups that check the status of a card or table (mesa) through stored
' procedures. Most lookups go through ProcuraCampos1 and turn its True/False into their own
' result. ValidaNumeroAgrupada also reads Retorno1 after a successful lookup, so the Retorno
' fields act as shared state between these calls. Failures are either logged, shown in a message
' box, or reported through the error helpers, depending on the method.
Option Strict Off
Option Explicit On
Imports ICSharpCode.SharpZipLib
Imports System.Net.Mail
Imports Util.Conversoes
Imports ClassesSelleRioNet.Configuracoes
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Carregamento de Configurações Padrão"
    ''' <summary>
    ''' Reads only the first row of CONFIG_EMAIL_Filtrar. A column holding DBNull leaves the earlier
    ''' Config value as it was. Assignments run in order, so if a conversion such as Convert.ToInt32
    ''' on PORTA throws, the fields set before it keep their new values and the later ones keep
    ''' their old values.
    ''' </summary>
    Private Sub LerConfiguracoesEmail(ByVal ConexaoBD As String)
        Try
            ' Columns are looked up by name at run time, so a missing column only fails when the
            ' line runs.
            Using ds As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute CONFIG_EMAIL_Filtrar", False, True)
                ' An empty result clears every email setting. The port becomes 0 and the flags
                ' become False, so callers cannot tell "no row" from a row with those values.
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0)("SERVIDOR")) Then Config.Config_Email_SmtpServer = Convert.ToString(ds.Tables(0).Rows(0)("SERVIDOR"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("REMETENTE")) Then Config.Config_Email_SmtpRemetente = Convert.ToString(ds.Tables(0).Rows(0)("REMETENTE"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("USUARIO")) Then Config.Config_Email_SmtpUser = Convert.ToString(ds.Tables(0).Rows(0)("USUARIO"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("SENHA")) Then Config.Config_Email_SmtpPassword = Convert.ToString(ds.Tables(0).Rows(0)("SENHA"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("PORTA")) Then Config.Config_Email_SmtpPorta = Convert.ToInt32(ds.Tables(0).Rows(0)("PORTA"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("SSL")) Then Config.Config_Email_SmtpSSL = Convert.ToBoolean(ds.Tables(0).Rows(0)("SSL"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("EnviarCopiaEmailParaCentral")) Then Config.Config_Email_Enviar_Copia_Para_Central = Convert.ToBoolean(ds.Tables(0).Rows(0)("EnviarCopiaEmailParaCentral"))
                Else
                    Config.Config_Email_SmtpServer = String.Empty
                    Config.Config_Email_SmtpRemetente = String.Empty
                    Config.Config_Email_SmtpUser = String.Empty
                    Config.Config_Email_SmtpPassword = String.Empty
                    Config.Config_Email_SmtpPorta = 0
                    Config.Config_Email_SmtpSSL = False
                    Config.Config_Email_Enviar_Copia_Para_Central = False
                End If
            End Using
        Catch ex As Exception
            ' Errors are only logged, so the caller continues with whatever Config values were
            ' already set.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the email loader for the single flag that allows multiple
    ''' PIS/COFINS entries per product. It is False when no row exists, and unchanged when the
    ''' column is null.
    ''' </summary>
    Private Sub LerConfiguracoesFiscais(ByVal ConexaoBD As String)
        Try
            Using ds As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Fiscais_Seleciona", False, True)
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0)("MultiplosPISeCOFINSporProduto")) Then Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = Convert.ToBoolean(ds.Tables(0).Rows(0)("MultiplosPISeCOFINSporProduto"))
                Else
                    Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = False
                End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub LerConfiguracoesNFe(ByVal ConexaoBD As String)
        Try
            ' Reads the whole NFe table but uses only the first row's VersaoEmissor.
            Using ds As System.Data.DataSet = RetornaDataSet(ConexaoBD, "SELECT * FROM [NFe]", False, True)
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0)("VersaoEmissor")) Then Config.ConfigVersaoEmissorNFe = Convert.ToString(ds.Tables(0).Rows(0)("VersaoEmissor"))
                Else
                    ' The version falls back to "3.10" only when the table is empty. A row whose
                    ' VersaoEmissor is null leaves the current value unchanged.
                    Config.ConfigVersaoEmissorNFe = "3.10"
                End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Has no access modifier, so in this class it is Public. It always returns True after clearing
    ''' Retorno1.
    ''' </summary>
    Function ZeraRetorno1() As Boolean
        Retorno1 = ""
        ZeraRetorno1 = True
    End Function


   ''' <summary>
   ''' Clears Retorno1 through Retorno10. If any assignment throws, the empty Catch swallows it and
   ''' the function returns its default, False.
   ''' </summary>
   Public Function ZeraRetornos10() As Boolean
        Try
            Retorno1 = ""
            Retorno2 = ""
            Retorno3 = ""
            Retorno4 = ""
            Retorno5 = ""
            Retorno6 = ""
            Retorno7 = ""
            Retorno8 = ""
            Retorno9 = ""
            Retorno10 = ""
            ZeraRetornos10 = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Clears Retorno1 through Retorno66, which is more fields than the name suggests. It returns
    ''' True only if every assignment completes.
    ''' </summary>
    Public Function ZeraRetornos15() As Boolean
        Try
            Retorno1 = ""
            Retorno2 = ""
            Retorno3 = ""
            Retorno4 = ""
            Retorno5 = ""
            Retorno6 = ""
            Retorno7 = ""
            Retorno8 = ""
            Retorno9 = ""
            Retorno10 = ""
            Retorno11 = ""
            Retorno12 = ""
            Retorno13 = ""
            Retorno14 = ""
            Retorno15 = ""
            Retorno16 = ""
            Retorno17 = ""
            Retorno18 = ""
            Retorno19 = ""
            Retorno20 = ""
            Retorno21 = ""
            Retorno22 = ""
            Retorno23 = ""
            Retorno24 = ""
            Retorno25 = ""
            Retorno26 = ""
            Retorno27 = ""
            Retorno28 = ""
            Retorno29 = ""
            Retorno30 = ""
            Retorno31 = ""
            Retorno32 = ""
            Retorno33 = ""
            Retorno34 = ""
            Retorno35 = ""
            Retorno36 = ""
            Retorno37 = ""
            Retorno38 = ""
            Retorno39 = ""
            Retorno40 = ""
            Retorno41 = ""
            Retorno42 = ""
            Retorno43 = ""
            Retorno44 = ""
            Retorno45 = ""
            Retorno46 = ""
            Retorno47 = ""
            Retorno48 = ""
            Retorno49 = ""
            Retorno50 = ""
            Retorno51 = ""
            Retorno52 = ""
            Retorno53 = ""
            Retorno54 = ""
            Retorno55 = ""
            Retorno56 = ""
            Retorno57 = ""
            Retorno58 = ""
            Retorno59 = ""
            Retorno60 = ""
            Retorno61 = ""
            Retorno62 = ""
            Retorno63 = ""
            Retorno64 = ""
            Retorno65 = ""
            Retorno66 = ""
            ZeraRetornos15 = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Appends the crtNumero form of the card to the Vendas_Cartoes_Seleciona_Bloqueados call and
    ''' returns ProcuraCampos1's result. There is no Try block, so exceptions from the lookup reach
    ''' the caller, unlike in the sibling checks.
    ''' </summary>
    Public Function ValidaNumeroBloqueado(ByVal StringConnR As String, ByVal Cartao As String) As Boolean
        Dim retorno As Boolean = False
        If ProcuraCampos1("Cartão", StringConnR, "Execute Vendas_Cartoes_Seleciona_Bloqueados " & crtNumero(Cartao), False) = True Then
            retorno = True
        Else
            retorno = False
        End If
        Return retorno
    End Function
    ''' <summary>
    ''' On an exception it shows the message in a MsgBox and returns False.
    ''' </summary>
    Public Function ValidaNumeroPago(ByVal StringConnR As String, ByVal arzCartao As String) As Boolean
        Dim retorno As Boolean = False
        Try
            If ProcuraCampos1("Cartão", StringConnR, "Execute Vendas_Cartoes_Seleciona_Cartao_Pago " & crtNumero(arzCartao), False) = True Then
                retorno = True
            Else
                retorno = False
            End If

        Catch ex1 As Exception
            MsgBox(ex1.Message)
        Finally

        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Returns True when the stored procedure finds the card as generated.
    ''' </summary>
    Public Function ConsultaMesaGerada(ByVal Conn As String, ByVal Cartao As String) As Boolean
        Dim Liberado As Boolean = False
        Try
            If ProcuraCampos1("Liberado", Conn, "Execute Vendas_Cartao_Verifica_Cartao_Gerado " & crtNumero(Cartao), False) = True Then
                Liberado = True
            Else
                Liberado = False
                ' Leaving here returns the Boolean default, False, which matches Liberado.
                Exit Function
            End If
        Catch ex21 As Exception
            ' Errors are both shown and recorded, and the function then returns False.
            MontaMsgErro(ex21.Message, True)
            MontaInsertErro(ex21.Message)
        End Try
        Return Liberado
    End Function
    ''' <summary>
    ''' Returns Retorno1 after ProcuraCampos1 succeeds for MesasAgrupadasSelect, so it depends on
    ''' that call leaving the found value in Retorno1. The table number goes through C_numCampo
    ''' rather than crtNumero. If the lookup fails or throws, the result is whatever EmBranco left
    ''' in the return value.
    ''' </summary>
    Public Function ValidaNumeroAgrupada(ByVal StringConnR As String, ByVal mEsa As String) As String
        EmBranco(ValidaNumeroAgrupada)
        Try
            If ProcuraCampos1("Mesa Principal", StringConnR, "Execute MesasAgrupadasSelect " & C_numCampo(mEsa, False), False) = True Then
                ValidaNumeroAgrupada = Retorno1
            Else
                EmBranco(ValidaNumeroAgrupada)
            End If
        Catch ex1 As Exception
            MsgBox(ex1.Message)
        Finally

        End Try
    End Function
    Public Function ValidaNumeroAgrupamento(ByVal StringConnR As String, ByVal mEsa As String, ByVal TemWEB As Boolean) As Boolean
        Dim Bloqueada As Boolean = False
        Try
            ' Passes TemWEB and the single field name "Mesa Agrupada" to CampoOptional, followed
            ' by empty strings for its remaining field parameters. The result is True whenever
            ' CampoOptional reports a match for this principal table.
            If CampoOptional(StringConnR, "SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = " & C_numCampo(mEsa, False), TemWEB, False, "Mesa Agrupada", _
                             "", "", "", "", "", "", "", "", "", "", _
                             "", "", "", "", "", "", "", "", "", "", _
                             "", "", "", "", "", "", "", "", "", "", _
                             "", "", "", "", "", "", "", "", "", "", _
                             "", "", "", "", "", "", "", "", "", "", _
                             "", "", "", "", "", "", "", "", "") = True Then
                Bloqueada = True
            Else
                Bloqueada = False
                Exit Function
            End If
        Catch ex1 As Exception
            MsgBox(ex1.Message)
        Finally

        End Try
        Return Bloqueada
    End Function
    ''' <summary>
    ''' Returns True when ContasFechadasStatus finds the number through ProcuraCampos1. A False
    ''' lookup or an exception, which is shown in a MsgBox, both return False.
    ''' </summary>
    Public Function ValidaNumeroFechado(ByVal Conexao As String, ByVal Numero As String) As Boolean
        Dim Fechada As Boolean = False
        Try
            If ProcuraCampos1("Mesa", Conexao, "Execute ContasFechadasStatus " & crtNumero(Numero), False) = True Then
                Fechada = True
            Else
                Fechada = False
                Exit Function
            End If
        Catch ex1 As Exception
            MsgBox(ex1.Message)
        Finally

        End Try
        Return Fechada
    End Function
End Class
End Namespace
