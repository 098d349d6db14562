' Deletes one period's billing and cash-closing data for one or more stores, re-links
' chart-of-accounts entries, and writes an encrypted one-day release flag for automatic Z
' validation to an INI file. The billing cleanup first checks the client's authorization and
' deadline in [Clientes] through ProcuraCampoBD5. It then takes the period and stores from the
' selection screens, which fill PeriodoInicial, PeriodoFinal and arzLoja, and deletes table by
' table before recording the cleanup with GravaLimpezaDado. Lookups return their columns through
' ComCLS.Retorno1 to Retorno4, so each value must be read before the next lookup overwrites it.
Imports System.Data
Imports System.Data.SqlClient
Imports Util.Conversoes.Converters
Imports System.IO.Ports
Imports System.Xml.Schema
Imports DevExpress.XtraReports.UI
Imports Stimulsoft.Report
Imports DevExpress.XtraSplashScreen
Imports ClassesMisterChefNet
Imports DevExpress.XtraBars
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Frm_FuncoesFerramentas  'Isto fica fora do nameSpace

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "Limpeza de Fechamento (Faturamento)"
    ''' <summary>
    ''' Returns False on every exit before the store loop reaches a store whose following arzLoja
    ''' slot is empty; exceptions are shown in a message box and also leave the result False.
    ''' </summary>
    Private Function FaturamentoLimpeza() As Boolean
        Try
            Dim CodigoEmpresaCliente As String
            Dim CodigoAtendimentoRevenda As String

            ' The four returned columns arrive in query order: Retorno1 is the company code,
            ' Retorno2 the authorization flag, Retorno3 the deadline date and Retorno4 the
            ' reseller attendance code; a failed lookup ends the routine with nothing deleted.
            If ProcuraCampoBD5("Código Empresa", _
                               "Autorizar Limpeza Dados", _
                               "Limpeza Dados Ate Dia", _
                               "Atendimento Revenda Código", _
                               "", _
                               "", _
                               "SELECT [Código Empresa], [Autorizar Limpeza Dados], [Limpeza Dados Ate Dia], [Atendimento Revenda Código] FROM [Clientes] WHERE [Licença] = " & C_Texto(Configuracoes.Config.ConfigLicenca), True) = False Then
                Exit Function
            Else
                ' Copied into locals here because the later ComCLS lookups in this form overwrite
                ' the Retorno fields, and both values are needed at the end for GravaLimpezaDado.
                CodigoEmpresaCliente = ComCLS.Retorno1
                CodigoAtendimentoRevenda = ComCLS.Retorno4

                ' A blank company code means no client row matched the configured licence, so
                ' cleanup is refused.
                If Trim(CodigoEmpresaCliente) = "" Then
                    MsgBox("Cliente não encontrado em nosso cadastro !", MsgBoxStyle.Exclamation, "Ferramentas")
                    Exit Function
                End If

                ' The authorization column must convert to True through CBool2; any other value
                ' blocks the cleanup.
                If CBool2(ComCLS.Retorno2) = False Then
                    MsgBox("Limpeza de dados não permitida, entre em contado com o suporte do MISTERCHEF !", MsgBoxStyle.Exclamation, "Ferramentas")
                    Exit Function
                End If

                ' Without a valid date in the deadline column the comparison below could not run,
                ' so the routine stops here.
                If IsDate(ComCLS.Retorno3) = False Then
                    MsgBox("O dia permitido para limpeza de dados não foi configurado, entre em contato com o suporte do MISTERCHEF !", MsgBoxStyle.Exclamation, "Ferramentas")
                    Exit Function
                End If

                ' Both sides pass through CDate2 with the same flag before comparing, and only a
                ' deadline strictly earlier than today's value is rejected; a deadline set to
                ' yesterday stops the routine.
                If CDate(CDate2(ComCLS.Retorno3, False)) < CDate(CDate2(Now, False)) Then
                    MsgBox("O dia permitido para limpeza de dados venceu, entre em contato com o suporte do MISTERCHEF !", MsgBoxStyle.Exclamation, "Ferramentas")
                    Exit Function
                End If

                ' Tela de escolha do Período de video e fechamento
                If TelaEscolhePeriodo() = True Then
                    FrmEvento()
                Else
                    Exit Function
                End If

                ' Tela de escolha da loja do fechamento 
                If Licenca_Multilojas = False Then
                    arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja
                Else
                    If TelaEscolheLoja() = True Then
                        FrmEvento()
                    Else
                        Exit Function
                    End If
                End If

                ' DefaultButton2 makes No the default answer, so pressing Enter does not start the
                ' deletion.
                If MsgBox("Essa rotina limpa toda parte de faturamento (recebimentos, comissões, descontos, etc.) e produtos vendidos !" & Chr(13) & "Continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Ferramentas") = MsgBoxResult.No Then
                    Exit Function
                End If
                btnAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                FrmEvento()
                ' Walks arzLoja from index 1, deleting 14 tables per store in a fixed order. The
                ' first failed DELETE ends the function, and tables already cleared for that store
                ' and for earlier stores stay cleared.
                For i As Integer = 1 To 1000

                    ' Caixa
                    btnAguarde.Text = "Limpando [Caixa] da Loja " & arzLoja(i).Numero & "..."
                    ' Tables keyed by [Data Caixa] are filtered with crtData date literals, so
                    ' both PeriodoInicial and PeriodoFinal days are included.
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Caixa] WHERE [Data Caixa] >= " & crtData(PeriodoInicial) & " AND [Data Caixa] <= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Cartões Ocorrencias
                    btnAguarde.Text = "Limpando [Cartões Ocorrencias] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Cartões Ocorrencias] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Cartões Pagos 
                    btnAguarde.Text = "Limpando [Cartões Pagos] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Cartões Pagos] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Comissões
                    btnAguarde.Text = "Limpando [Comissões] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Comissões] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Conciliação de Caixa
                    btnAguarde.Text = "Limpando [Conciliação de Caixa] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    ' [Data/Hora Abertura] holds a time, so the period is widened to whole days: a
                    ' period ending on day D keeps every opening up to D 23:59:59, which a bare
                    ' date bound would cut off at midnight.
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Conciliação de Caixa] WHERE [Data/Hora Abertura]>= " & crtdtHora(PeriodoInicial & " 00:00:00") & " AND [Data/Hora Abertura]<= " & crtdtHora(PeriodoFinal & " 23:59:59") & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Contas Canceladas
                    btnAguarde.Text = "Limpando [Contas Canceladas] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Contas Canceladas] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Contra Vales Emitidos 
                    btnAguarde.Text = "Limpando [Contra Vales Emitidos] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Contra Vales Emitidos] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Descontos
                    btnAguarde.Text = "Limpando [Descontos] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Descontos] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Diferenças de Caixa
                    btnAguarde.Text = "Limpando [Diferenças de Caixa] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Diferenças de Caixa] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Fechamento de Caixa
                    btnAguarde.Text = "Limpando [Fechamento de Caixa] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Fechamento de Caixa] WHERE [Data/Hora Abertura]>= " & crtdtHora(PeriodoInicial & " 00:00:00") & " AND [Data/Hora Abertura]<= " & crtdtHora(PeriodoFinal & " 23:59:59") & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Fechamentos Recebidos
                    btnAguarde.Text = "Limpando [Fechamentos Recebidos] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Fechamentos Recebidos] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Pedidos Cancelados
                    btnAguarde.Text = "Limpando [Pedidos Cancelados] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Pedidos Cancelados] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Produtos Vendidos
                    btnAguarde.Text = "Limpando [Produto] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Produto] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' Recebimentos
                    btnAguarde.Text = "Limpando [Recebimentos] da Loja " & arzLoja(i).Numero & "..."
                    FrmEvento()
                    If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "DELETE FROM [Recebimentos] WHERE [Data Caixa]>= " & crtData(PeriodoInicial) & " AND [Data Caixa]<= " & crtData(PeriodoFinal) & " AND [Loja] = " & crtNumero(arzLoja(i).Numero), False, True, False) = False Then
                        Exit Function
                    End If

                    ' AQUI INDICA FINALIZAÇÃO DE TODAS AS LOJAS
                    If arzLoja(i + 1).Numero = "" Then
                        FaturamentoLimpeza = True
                        Exit For
                    End If

                Next

                FrmEvento()
                ' The success message appears before the cleanup is recorded in the master, so it
                ' is shown whether or not GravaLimpezaDado succeeds afterwards.
                MsgBox("Limpeza realizada com sucesso !", MsgBoxStyle.Information, "Ferramentas")

                Me.Cursor = Cursors.WaitCursor
                btnAguarde.Text = "Atualizando informações no MASTER..."
                FrmEvento()

                ' Records the company, the current time, the reseller attendance code and the
                ' cleaned period; the trailing True is passed through to GravaLimpezaDado as
                ' given.
                If GravaLimpezaDado(CodigoEmpresaCliente, Now, "", CodigoAtendimentoRevenda, PeriodoInicial, PeriodoFinal, True) Then
                    'FIM DE TUDO
                    Return True
                Else
                    btnAguarde.Visible = True
                    Exit Function
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path, including the early exits before the wait button was shown,
            ' so the button is always hidden and the cursor restored.
            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
            FrmEvento()
        End Try
    End Function
#End Region


#Region "Ajustes"


#Region "Procedure: Ajuste_Vinculo_Plano_de_Contas()"

    ''' <summary>
    ''' For each pair of names read from three tables, finds the account named by column 2 and, if
    ''' its [Plano 1] is blank, sets it to the code of the account named by column 1. This links the
    ''' column-2 account under the column-1 account.
    ''' </summary>
    Private Function Ajuste_Vinculo_Plano_de_Contas() As Boolean
        Try

            Dim Sql As String
            Dim dsSql As DataSet
            Dim PlanoAtual As String
            Dim PlanoCodigoNovo As String
            Dim PlanoNovo As String
            Dim PlanoCodigoAtual As String

            ' Three SELECT statements go into one batch, so the DataSet holds three tables in
            ' order: [Formas de Pagamento], [contas a Pagar] and [Estoque]. The last two alias
            ' their columns to the names the loop reads.
            Sql = " SELECT " & vbCr
            Sql = Sql & "    distinct([Plano de Contas 1])," & vbCr
            Sql = Sql & " " & vbTab & "[Plano de Contas 2]" & vbCr
            Sql = Sql & " FROM " & vbCr
            Sql = Sql & " " & vbTab & "[Formas de Pagamento]" & vbCr


            Sql = Sql & " SELECT " & vbCr
            Sql = Sql & " " & vbTab & "DISTINCT([Plano de Contas]) 'Plano de Contas 1'," & vbCr
            Sql = Sql & " " & vbTab & "[Plano de Contas2] 'Plano de Contas 2'" & vbCr
            Sql = Sql & " FROM " & vbCr
            Sql = Sql & " " & vbTab & "[contas a Pagar]" & vbCr


            Sql = Sql & " SELECT " & vbCr
            Sql = Sql & " " & vbTab & "DISTINCT([Plano de Contas]) 'Plano de Contas 1'," & vbCr
            Sql = Sql & " " & vbTab & "[Plano de Contas2] 'Plano de Contas 2'" & vbCr
            Sql = Sql & " FROM " & vbCr
            Sql = Sql & " " & vbTab & "[Estoque]" & vbCr

            dsSql = RetornaDataSet(Configuracoes.Config.ConexaoDados, Sql, False)
            ' The bounds 0 To 2 match the three result tables produced by the batch above.
            For i As Integer = 0 To 2
                If dsSql.Tables(i).Rows.Count > 0 Then
                    ' Rows whose column-2 name equals that of the row before or after are skipped.
                    ' Trace rows A,A: at j=0 the next row matches, j becomes 1 and the For step
                    ' moves it to 2, so neither row is linked. Rows A,B are both processed.
                    For j As Integer = 0 To dsSql.Tables(i).Rows.Count - 1
                        If IsDBNull(dsSql.Tables(i).Rows(j).Item("Plano de Contas 2")) = False Then
                            PlanoNovo = dsSql.Tables(i).Rows(j).Item("Plano de Contas 2")
                            If j < dsSql.Tables(i).Rows.Count - 1 Then
                                If IsDBNull(dsSql.Tables(i).Rows(j + 1).Item("Plano de Contas 2")) = False Then
                                    If dsSql.Tables(i).Rows(j + 1).Item("Plano de Contas 2") = PlanoNovo Then
                                        j = j + 1
                                        Continue For
                                    End If
                                End If
                            End If
                            If j > 0 Then
                                If IsDBNull(dsSql.Tables(i).Rows(j - 1).Item("Plano de Contas 2")) = False Then
                                    If dsSql.Tables(i).Rows(j - 1).Item("Plano de Contas 2") = PlanoNovo Then
                                        Continue For
                                    End If
                                End If
                            End If
                            If IsDBNull(dsSql.Tables(i).Rows(j).Item("Plano de Contas 1")) = False Then
                                PlanoAtual = dsSql.Tables(i).Rows(j).Item("Plano de Contas 1")
                                ' The target account must exist under the column-2 name. If its
                                ' [Plano 1] (Retorno3) is already filled, it is left alone, so
                                ' existing links are never overwritten.
                                If ComCLS.ProcuraCampos("Código Conta", "Nome Conta", "Plano 1", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, "SELECT " & vbTab & "[Código Conta], [Nome Conta], [Plano 1] FROM [Plano de Contas] where [Nome Conta]=" & C_Texto(PlanoNovo), False) = False Then
                                    Continue For
                                End If
                                If ComCLS.Retorno3.Trim <> "" Then
                                    Continue For
                                End If
                                PlanoCodigoAtual = ComCLS.Retorno1
                                ' Looks up the parent account by the column-1 name; if none
                                ' exists, the pair is skipped and no update is made.
                                If ComCLS.ProcuraCampos("Código Conta", "Nome Conta", "", "", "", "", "", "", "", "", Configuracoes.Config.ConexaoDados, "SELECT " & vbTab & "[Código Conta], [Nome Conta] FROM [Plano de Contas] where [Nome Conta]=" & C_Texto(PlanoAtual), False) = False Then
                                    Continue For
                                End If
                                PlanoCodigoNovo = ComCLS.Retorno1
                                ' The flag is set before the UPDATE and the UPDATE's result is not
                                ' checked, so the success message depends only on finding both
                                ' accounts.
                                Plano_Ajustado = True
                                DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "UPDATE [Plano de Contas] SET [Plano 1] =" & crtNumero(PlanoCodigoNovo) & " WHERE [Código Conta]=" & crtNumero(PlanoCodigoAtual), False, True, False)
                                'Atualizar
                            End If
                        End If
                    Next

                End If
            Next
            ' Plano_Ajustado is a form-level flag. The Finally block resets it so the next run
            ' starts from False.
            If Plano_Ajustado Then
                MsgBox("Plano de contas vinculado com sucesso !", MsgBoxStyle.Information, "Franquias")
            Else
                MsgBox("Não foi vinculado nenhum registro, não foi encontrado registros possíveis de vinculo no bando de dados !", MsgBoxStyle.Information, "Franquias")
            End If

            ' Returns True whether or not anything was linked; only an exception leaves the
            ' default False.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Plano_Ajustado = False
        End Try

    End Function
#End Region

#End Region
    'Menu dentro das Opções ECF
    Private Sub PbMenuECFValizaZAutomaticaLiberar_Click(sender As System.Object, e As System.EventArgs)
        ' Any exception is discarded here; ValidaZEmAutoLibera already shows its own errors in a
        ' message box.
        Try
            ValidaZEmAutoLibera()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Stores today's date, formatted by C_Date and encrypted by ComSEG.CriptografaMisterChef,
    ''' under key FlagZ in section ECF of the fixed INI path. The flag therefore names only the day
    ''' it was written.
    ''' </summary>
    Private Function ValidaZEmAutoLibera() As Boolean
        Try
            ' Answering No, or a failed INI write on the next line, returns False without showing
            ' a confirmation.
            If MsgBox("Liberar a validação de Z automática por hoje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Ferramentas") = MsgBoxResult.No Then Return False
            If ComCLS.WriteFileINI("ECF", "FlagZ", ComSEG.CriptografaMisterChef(C_Date(Now, False), True), "C:\ms\misterchefnet\misterchefnet.ini") = False Then Return False
            MsgBox("Validação liberada por hoje!", MsgBoxStyle.Information, "Ferramentas")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


End Class
