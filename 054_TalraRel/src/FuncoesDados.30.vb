' Opens cadastre and lookup screens behind a shared guard sequence, and checks the terminal server
' table against the licence values held in the module's public fields. Each screen wrapper saves
' the logged user and optionally asks for a password and switches user. It then checks the access
' right, swaps the web flag and the default store, and runs a modal form. Afterwards it undoes
' those swaps before returning True. terminalServer drives terminalConta, terminalZera and
' terminalZeraCaixa: it first deletes terminals outside the licensed number range, then clears any
' licence column whose flagged count the licence does not allow. terminalSeletor puts the current
' terminal number for a user into NumeroPcExp.
Option Strict Off
Option Explicit On

Imports Util.Numero
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Data
Imports Stimulsoft.Report
Imports Stimulsoft.Controls
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Linq

Partial Module FuncoesDados
    ''' <summary>
    ''' Licence values read by terminalServer. The quantity strings are compared numerically through
    ''' c_double or reduced to yes or no with CBool, while the NFD Booleans only say whether that
    ''' option is licensed at all.
    ''' </summary>
    Public Licenca_Office_QTDE As String, Licenca_Terminal_Lancamento_QTDE As String, Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean, Licenca_CartaoNFD As Boolean, Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_Quantidade_NFe As String, Licenca_Monitoramento_QTDE As String, Licenca_Portaria_Quantidade As String
    Public Licenca_Vendas As String
    Public Licenca_Fidelidade_QTDE As String

    ''' <summary>
    ''' Returns True only when the whole sequence finishes; a failed step, a denied right or an
    ''' exception leaves the default False. The form's insert, save and delete permissions come from
    ''' ComCLS.Retorno1 to Retorno3 as they stand right after the access check.
    ''' </summary>
    Public Function TelaCadastroMotivosPontosFranquia(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try
            'FRANQUIA
            If UsuarioArmazenaLogado() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function

            If PedeSenha = True Then
                If TelaPassword(False, "CADASTRO DE MOTIVOS DE PONTOS DE FRANQUIAS", "Visualizar") = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function
                If UsuarioTrocaLogado() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function
            End If

            ' On denial the user switched in by the password step is restored before leaving, so
            ' the caller is not left running under the other login.
            If ComCLS.ChecaDireitoAcesso("CADASTRO DE MOTIVOS DE PONTOS DE FRANQUIAS", Configuracoes.Config.ConfigUsuarioCodigo) = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' The current web flag is saved before being overwritten with WebS, so
            ' VoltaTemOriginalWEB can put it back after the form closes.
            If ValorTemOriginalWEB() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function
            Configuracoes.Config.TemWEB = WebS

            ' TrocaLojaPadrao runs once before the form and once after it, bracketing the form
            ' with the same store swap.
            If TrocaLojaPadrao() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function

            Dim frmM As New FRM_Cadastro_Pontos_Franquias()
            frmM.Inserir = ComCLS.Retorno1
            frmM.Gravar = ComCLS.Retorno2
            frmM.Excluir = ComCLS.Retorno3
            frmM.ShowDialog()
            frmM.Dispose()

            ' The restores run in reverse order of setup: store, then web flag, then user.
            If TrocaLojaPadrao() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaCadastroMotivosPontosFranquia = False : Exit Function

            TelaCadastroMotivosPontosFranquia = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same guard and restore sequence as the franchise motives screen, under the access right for
    ''' the franchise points listing, opening the points entry form.
    ''' </summary>
    Public Function TelaLancamentoPontosFranquias(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try
            'FRANQUIA
            If UsuarioArmazenaLogado() = False Then TelaLancamentoPontosFranquias = False : Exit Function

            If PedeSenha = True Then
                If TelaPassword(False, "RELAÇÃO DE PONTOS DE FRANQUIAS", "Visualizar") = False Then TelaLancamentoPontosFranquias = False : Exit Function
                If UsuarioTrocaLogado() = False Then TelaLancamentoPontosFranquias = False : Exit Function
            End If

            If ComCLS.ChecaDireitoAcesso("RELAÇÃO DE PONTOS DE FRANQUIAS", Configuracoes.Config.ConfigUsuarioCodigo) = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then TelaLancamentoPontosFranquias = False : Exit Function
            Configuracoes.Config.TemWEB = WebS

            If TrocaLojaPadrao() = False Then TelaLancamentoPontosFranquias = False : Exit Function

            Dim frmM As New FRM_Lancamento_Pontos_Franquia
            frmM.Inserir = ComCLS.Retorno1
            frmM.Gravar = ComCLS.Retorno2
            frmM.Excluir = ComCLS.Retorno3
            frmM.ShowDialog()
            frmM.Dispose()

            If TrocaLojaPadrao() = False Then TelaLancamentoPontosFranquias = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaLancamentoPontosFranquias = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaLancamentoPontosFranquias = False : Exit Function

            TelaLancamentoPontosFranquias = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same sequence, with Servico as the web flag, and CloseFinalArz passed through to the street
    ''' form.
    ''' </summary>
    Public Function TelaCadastroRuasCEP(ByVal Password As Boolean, ByVal Servico As Boolean, ByVal CloseFinalArz As Boolean) As Boolean
        Try
            'RETAG
            If UsuarioArmazenaLogado() = False Then TelaCadastroRuasCEP = False : Exit Function

            If Password = True Then
                If TelaPassword(False, "CADASTRO DE RUAS E CEP", "Visualizar") = False Then TelaCadastroRuasCEP = False : Exit Function
                If UsuarioTrocaLogado() = False Then TelaCadastroRuasCEP = False : Exit Function
            End If

            If ComCLS.ChecaDireitoAcesso("CADASTRO DE RUAS E CEP", Configuracoes.Config.ConfigUsuarioCodigo) = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If
            If ValorTemOriginalWEB() = False Then TelaCadastroRuasCEP = False : Exit Function
            Configuracoes.Config.TemWEB = Servico

            If TrocaLojaPadrao() = False Then TelaCadastroRuasCEP = False : Exit Function

            Dim frmM As New FRM_Cadastro_Ruas()
            frmM.Inserir = ComCLS.Retorno1
            frmM.Gravar = ComCLS.Retorno2
            frmM.Excluir = ComCLS.Retorno3
            frmM.CloseFinalArz = CloseFinalArz
            frmM.ShowDialog()
            frmM.Dispose()

            If TrocaLojaPadrao() = False Then TelaCadastroRuasCEP = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaCadastroRuasCEP = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaCadastroRuasCEP = False : Exit Function

            TelaCadastroRuasCEP = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Runs without login or access checks. An empty selection returns False; otherwise the chosen
    ''' text is handed back in ComCLS.Retorno1 for the caller to read.
    ''' </summary>
    Public Function TelaPesquisaRuaCEP(ByVal Retaguarda As Boolean, ByVal Rua As String, ByVal Cidade As String) As Boolean
        Try
            Dim frmM = New FRM_Busca_Ruas()
            frmM.Retaguarda = Retaguarda
            frmM.Rua_Inicial = Rua
            frmM.Cidade_Inicial = Cidade
            frmM.ShowDialog()
            If frmM.TextoSelecionado = "" Then TelaPesquisaRuaCEP = False : Exit Function
            ComCLS.Retorno1 = frmM.TextoSelecionado
            TelaPesquisaRuaCEP = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Store selection text checked by TelaEscolheLoja; a non-empty value after the store dialog
    ''' closes counts as a choice.
    ''' </summary>
    Public TextoSelecaoLojas As String


    ''' <summary>
    ''' Resets the selection text and every slot of LojasEscolhidas. If the array is Nothing, the
    ''' exception is swallowed after the text has already been reset.
    ''' </summary>
    Public Sub ArrayLojaZera()
        Try
            TextoSelecaoLojas = Nullo
            Array.Clear(LojasEscolhidas, 0, LojasEscolhidas.Length)
        Catch ex As Exception

        End Try
    End Sub

    Public Function TelaEscolheLoja(ByVal WHERE As String, ByVal Tickado As Boolean, Optional ByVal NaoExibirOperacoes As Boolean = False) As Boolean
        TelaEscolheLoja = False
        ' The selection is cleared before the dialog, so a choice left over from an earlier call
        ' cannot make this one return True.
        ArrayLojaZera()
        Try
            Dim frmM As New FRM_Escolhe_Lojas()
            frmM.arzTudo = Tickado
            frmM.WHERE = WHERE
            If NaoExibirOperacoes = True Then
                ' With NaoExibirOperacoes the operations menu and the marked column are hidden,
                ' and the footer only offers F2 to continue.
                frmM.cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                frmM.ColunaMarcado.Visible = False
                frmM.lblBarraRodapé.Text = "F2 - Continuar"
            End If
            frmM.ShowDialog()

            ' True only when the dialog left selection text behind; closing without a choice keeps
            ' the initial False.
            If TextoSelecaoLojas <> "" Then TelaEscolheLoja = True : Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same sequence as the other screens, but the price adjustment form receives no insert, save
    ''' or delete flags, and errors are only shown in a message box, not logged.
    ''' </summary>
    Public Function TelaReajustePrecoProduto(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Try
            If UsuarioArmazenaLogado() = False Then TelaReajustePrecoProduto = False : Exit Function

            If PedeSenha = True Then
                If TelaPassword(False, "REAJUSTE DE PREÇO DOS PRODUTOS", "Visualizar") = False Then TelaReajustePrecoProduto = False : Exit Function
                If UsuarioTrocaLogado() = False Then TelaReajustePrecoProduto = False : Exit Function
            End If

            If ComCLS.ChecaDireitoAcesso("REAJUSTE DE PREÇO DOS PRODUTOS", Configuracoes.Config.ConfigUsuarioCodigo) = False Then
                MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            If ValorTemOriginalWEB() = False Then TelaReajustePrecoProduto = False : Exit Function

            Configuracoes.Config.TemWEB = WebS

            If TrocaLojaPadrao() = False Then TelaReajustePrecoProduto = False : Exit Function

            Dim frmM As New FRM_Ajuste_Preco_Produto()
            frmM.ShowDialog()
            frmM.Dispose()

            If TrocaLojaPadrao() = False Then TelaReajustePrecoProduto = False : Exit Function
            If VoltaTemOriginalWEB() = False Then TelaReajustePrecoProduto = False : Exit Function
            If VoltaUsuarioLogado() = False Then TelaReajustePrecoProduto = False : Exit Function

            TelaReajustePrecoProduto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Brings the terminal server table within the licence. Example: with CaixaNumero 10 and
    ''' Licenca_TerminalServer 5 the kept range is 10 to 14, so terminals 9 and 15 are deleted. Flag
    ''' counts are then compared per licence; an over-limit column is cleared on every terminal and
    ''' the check ends with False.
    ''' </summary>
    Public Function terminalServer(ByVal StringConnR As String) As Boolean
        terminalServer = False
        Try
            ' CampoOptional reads the Terminal field of this query into Retorno1; only a nonzero
            ' value there triggers the delete below.
            If ComCLS.CampoOptional(StringConnR, "select * from [terminal server] where [terminal] < " & crtNumero(Config.CaixaNumero), False, True, _
            "Terminal") = False Then terminalServer = False : Exit Function

            If c_double(ComCLS.Retorno1) <> 0 Then
                If DBUtil.QueryExecuteBD(StringConnR, "delete from [terminal server] where [terminal] < " & crtNumero(Config.CaixaNumero), False, True) = False Then terminalServer = False : Exit Function
                MsgBox("Os Terminais com numeração abaixo do permitido foram deletados do cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
            ' The upper bound is CaixaNumero plus the licensed terminal count, so numbers from
            ' that sum upward are out of range.
            If ComCLS.CampoOptional(StringConnR, "select * from [terminal server] where [terminal] >= " & crtNumero(c_double(Config.CaixaNumero) + c_double(Licenca_TerminalServer)), False, True, _
            "Terminal") = False Then terminalServer = False : Exit Function

            If c_double(ComCLS.Retorno1) <> 0 Then
                If DBUtil.QueryExecuteBD(StringConnR, "delete from [terminal server] where [terminal] >= " & c_double(Config.CaixaNumero) + c_double(Licenca_TerminalServer), False, True) = False Then terminalServer = False : Exit Function
                MsgBox("Os terminais com numeração acima do permitido foram deletados do cadastro !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
            ' Counts terminals with any of the ten cash columns set. These column names, including
            ' entega nfd, must stay identical to those in terminalZeraCaixa and the NFD checks
            ' below.
            If ComCLS.CampoOptional(StringConnR, "select count([terminal]) as [vendas] from [terminal server] where [balcão nfd] = 1 or" & _
            " [balcão ecf] = 1 or [mesa nfd] = 1 or [mesa ecf] = 1 or [cartão nfd] = 1 or [cartão ecf] = 1 or [entega nfd] = 1 or [entrega ecf] = 1 or [touch nfd] = 1 or [touch ecf] = 1", False, True, "vendas") = False Then terminalServer = False : Exit Function
            ' Above Licenca_Vendas, all ten cash flags are cleared on every terminal and the
            ' function returns False without the remaining checks. Example: Licenca_Vendas 3 and
            ' four flagged terminals clears all four.
            If c_double(ComCLS.Retorno1) > c_double(Licenca_Vendas) Then
                MsgBox("O numero de licenças de caixa cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                terminalZeraCaixa(StringConnR)
                Exit Function
            End If

            ' getPed decides which licence set applies. One case checks the NFD columns. The other
            ' checks office, Portaria, ECF, launch terminal and NFe.
            If getPed() = True Then
                If terminalConta(StringConnR, "balcão nfd", Licenca_BalcaoNFD) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "mesa nfd", Licenca_MesaNFD) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "cartão nfd", Licenca_CartaoNFD) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "entega nfd", Licenca_EntregaNFD) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "touch nfd", Licenca_TouchNFD) = False Then terminalServer = False : Exit Function
            Else
                ' Office and Portaria are compared by count against their quantity strings rather
                ' than going through terminalConta.
                If ComCLS.CampoOptional(StringConnR, "select count([terminal]) as [office] from [terminal server] where [office] = 1", False, True, "office") = False Then terminalServer = False : Exit Function
                If c_double(ComCLS.Retorno1) > c_double(Licenca_Office_QTDE) Then
                    MsgBox("O numero de licenças office cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    terminalZera(StringConnR, "Office")
                    Exit Function
                End If
                If ComCLS.CampoOptional(StringConnR, "select count([terminal]) as [Portaria] from [terminal server] where [Portaria] = 1", False, True, "Portaria") = False Then terminalServer = False : Exit Function
                If c_double(ComCLS.Retorno1) > c_double(Licenca_Portaria_Quantidade) Then
                    MsgBox("O número de licenças de Portaria cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    terminalZera(StringConnR, "Portaria")
                    Exit Function
                End If

                If terminalConta(StringConnR, "balcão ecf", Licenca_BalcaoECF) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "mesa ecf", Licenca_MesaECF) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "cartão ecf", Licenca_CartaoECF) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "entrega ecf", Licenca_EntregaECF) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "touch ecf", Licenca_TouchECF) = False Then terminalServer = False : Exit Function
                ' CBool turns the quantity string into yes or no, so a nonzero quantity allows any
                ' number of flagged terminals and zero allows none. A text CBool cannot convert
                ' raises and ends in the catch with False.
                If terminalConta(StringConnR, "Terminal de Lançamento", CBool(Licenca_Terminal_Lancamento_QTDE)) = False Then terminalServer = False : Exit Function
                If terminalConta(StringConnR, "nfe", CBool(Licenca_Quantidade_NFe)) = False Then terminalServer = False : Exit Function
            End If

            ' Loyalty and monitoring are checked in both branches.
            If terminalConta(StringConnR, "fidelidade", CBool(Licenca_Fidelidade_QTDE)) = False Then terminalServer = False : Exit Function
            If terminalConta(StringConnR, "monitoramento", CBool(Licenca_Monitoramento_QTDE)) = False Then terminalServer = False : Exit Function

            terminalServer = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fails only when the column has flagged terminals while nomeLicenca is False; it then clears
    ''' the column on all terminals and returns False. Example: campo mesa nfd, two flagged
    ''' terminals and no licence clears both. campo is placed in brackets as a column name, so it
    ''' must be a real column of the table.
    ''' </summary>
    Public Function terminalConta(ByVal StringConnR As String, ByVal campo As String, ByVal nomeLicenca As Boolean) As Boolean
        terminalConta = False
        Try
            If ComCLS.CampoOptional(StringConnR, "select count([terminal]) as [" & campo & "] from [terminal server] where [" & campo & "] = 1", False, True, campo) = False Then terminalConta = False : Exit Function
            If c_double(ComCLS.Retorno1) > 0 And nomeLicenca = False Then
                MsgBox("O numero de licenças " & campo & " cadastradas para terminal server é maior que o permitido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                terminalZera(StringConnR, campo)
                Exit Function
            End If
            terminalConta = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The update has no WHERE clause, so the column becomes 0 on every row, not only the excess
    ''' ones; the message asks the user to register them again.
    ''' </summary>
    Public Function terminalZera(ByVal StringConnR As String, ByVal campo As String) As Boolean
        terminalZera = False
        Try
            If DBUtil.QueryExecuteBD(StringConnR, "update [terminal server] set [" & campo & "] = 0", False, True) = False Then terminalZera = False : Exit Function
            MsgBox("O número de licenças " & campo & " foi zerado, se necessário cadastre novamente !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            terminalZera = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as terminalZera, over the ten cash columns at once.
    ''' </summary>
    Public Function terminalZeraCaixa(ByVal StringConnR As String) As Boolean
        terminalZeraCaixa = False
        Try
            If DBUtil.QueryExecuteBD(StringConnR, "update [terminal server] set [balcão nfd] = 0, [balcão ecf] = 0, [mesa nfd] = 0, [mesa ecf] = 0, [cartão nfd] = 0, [cartão ecf] = 0, [entega nfd] = 0, [entrega ecf] = 0, [touch nfd] = 0, [touch ecf] = 0", False, True) = False Then terminalZeraCaixa = False : Exit Function
            MsgBox("As licenças de caixa foram zeradas, se necessário cadastre-as novamente !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            terminalZeraCaixa = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sets NumeroPcExp after first resetting it to 0. A terminal bound to the user name is taken
    ''' directly. Otherwise the selection dialog runs, and the result is True only if NumeroPcExp is
    ''' nonzero afterwards.
    ''' </summary>
    Public Function terminalSeletor(ByVal StringConnR As String, ByVal usuario As String) As Boolean
        terminalSeletor = False
        NumeroPcExp = 0
        Try
            ' Single quotes in the user name are doubled so the name stays a valid SQL string
            ' literal.
            If ComCLS.ProcuraCampos1("terminal", StringConnR, "select [terminal] from [terminal server] where [usuario] = '" & Replace(usuario, "'", "''") & "'") = True Then
                NumeroPcExp = Trim(ComCLS.Retorno1)
            Else
                Dim frmM As New FRM_Escolhe_Terminal_Server()
                frmM.ShowDialog()
                If c_double(NumeroPcExp) = 0 Then terminalSeletor = False : Exit Function
            End If

            terminalSeletor = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Module
