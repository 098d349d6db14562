Imports RenroNex.Helpers_Menus
Imports ClassesDraveDex.Tabelas
Imports ClassesDraveDex
Imports Telefone
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Management
Imports Controles.MenuPai
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Calendario
Imports RenroNex
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

#Region "VARIAVEIS E CONSTANTES"

#End Region

#Region "ROTINAS DE COMPENSAÇÃO DE RECEBIMENTO"

    ''' <summary>
    ''' Settles one receipt in this order: cash-book entry, then the settlement mark, then the fee
    ''' payable. Returns True only when all posting steps ran. It returns False, with no posting,
    ''' for an already settled row, a receipt not yet due, a missing account plan or a "No" answer.
    ''' In multiple mode Linha is the grid row to read and Ultimo is passed on to LancaContasPagar.
    ''' </summary>
    Private Function QuitaRecebimento(Optional Multiplo As Boolean = False, Optional Linha As Integer = 0, Optional Ultimo As Boolean = False) As Boolean
        Dim Mensagem As String
        Dim resp As MsgBoxResult

        Try
            If Multiplo Then
                'A PARTIR DO MULTIPLO, GRAVA O VALOR DA LINHA INFORMADA
                If Not ArmazenaValorLinha(Multiplo, Linha) Then
                    QuitaRecebimento = False
                    Exit Function
                End If
            Else
                'SOMENTE UM REGISTRO
                If VerificaMultiplosPagamentos(True) = False Then
                    resp = MsgBox("Foi marcado mais de um item na lista, deseja ir para a função de pagamento Multiplo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome)
                    If resp = MsgBoxResult.Yes Then
                        If CompensarMarcados() Then
                            MsgBox("Registros compensados com sucesso !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        End If
                        ' After the multiple path this returns False even when the batch
                        ' succeeded. On "No" the code falls through and settles only the focused
                        ' row.
                        Exit Function
                    End If
                End If

                'PARA (APENAS O UNICO) 
                If Not ArmazenaValorLinha() Then
                    QuitaRecebimento = False
                    Exit Function
                End If
            End If

            ' In multiple mode an already settled row returns False with no message, so a batch
            ' can contain such rows without one prompt per row.
            If ArmazenaCompensado Then

                'SE FOR MULTIPLO IGNORA O JA COMPENSADO. EXEMPLO : Existe 10 vendas de cartão para 3 vencimentos diferentes ( 2 hoje, 2 amanha, 6 sexta ) então marca todas as que vao vencer hoje e clicam no botao
                ' de compensação multipla. Isso vai compensar todas as de vencimento de hoje, depois marco todas as de vencimento de amanha e clico no botao de multiplo, isso vai compensar todas as de vencimento
                ' de amanha, só que as 6 da sexta-feira vai dar JA COMPENSADO varias vezes para cada linha marcada, a ideia é executar apenas uma vez e ignorar nas demais, sem exibir a mensagem
                If Multiplo Then
                    Exit Function
                End If

                MsgBox("Registro ja compensado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The right side is today's date with no time part, so a receipt due today passes and
            ' only later due dates are refused.
            If CDate(ArmazenaDtVencimento) > Now.ToShortDateString Then
                'SE FOR MULTIPLO SE ENCONTRAR ALGUM COM VENCIMENTO MAIOR SOMENTE VAI IGNORAR ESSE E RETORNAR UMA MENSAGEM IMFORMATIVA EXAMPLO: SE ERA PARA COMPENSAR 10 REGISTRO E 4 ESTAVAM MARCADOS
                'EXEMPLO A DATA DE HOJE ERA 10/10 E 4 REGISTRO ERAM PARA 11/10 , ENTAO NÃO VAI COMPENSALOS E RETORNA UMA MENSAGEM INFORMATIVA AO CLIENTE 
                If Multiplo Then
                    ' This only counts the skip. CompensarMarcados shows one summary message after
                    ' the loop, singular for 1 and plural for more.
                    ArmazenaDtVencimentoMultiplo = ArmazenaDtVencimentoMultiplo + 1
                    Exit Function
                End If
                MsgBox("A data de vencimento desse registro é " & CDate(ArmazenaDtVencimento).ToShortDateString & ", para compensá-lo hoje use a função de antecipação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If ArmazenaCartao Or ArmazenaTicket Then
                If Not DefiniPlanosPagamento() Then

                    ' The empty names tell which lookup failed. Plan 2 is checked first because
                    ' plan 1 is only searched after plan 2 is found.
                    If ArmazenaPlano2_CP = "" Then
                        MsgBox("Não foi encontrado nenhum (PLANO DE CONTAS 2) como Grupo DRE (TAXAS ADMINISTRATIVAS), este registro não será compensado. Defina-o no cadastro de plano de contas !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    If ArmazenaPlano1_CP = "" Then
                        MsgBox("Plano de contas (" & ArmazenaPlano2_CP & ") sem nenhum PLANO DE CONTAS 1 associado, este registro não será compensado. Defina-o no cadastro de plano de contas !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                End If

            End If

            If Not Multiplo Then

                Mensagem = MontaMsgBox("Compensar ?", 4, Config.paf_nome)

                'SE ESCOLER A OPCAO DE RETORNO SEM POSTAR COMPENSAÇÃO
                If Mensagem = 7 Then
                    QuitaRecebimento = False
                    Exit Function
                End If
            End If

            ' Each posted row gets a timestamp of now plus contador seconds. In a batch the third
            ' posted row is stamped now + 3 s, so the entries stay distinct and keep their order.
            contador = contador + 1

            'INCLUI NOVO REGISTRO FINANCEIRO PARA COMPENSAR ESSE CONTROLE
            If (ComCLS.CalendarioInsertFinanceiro(Config.ConexaoDados, ArmazenaContaDeposito, ClasseFuncoesGerais.ConfigLoja, ArmazenaDtHoraAbertura, ArmazenaValorTotal, Nothing, Config.ConfigUsuarioNome, ArmazenaValorTotal, ArmazenaControle, ArmazenaPagamento, ArmazenaFechamento, ArmazenaCaixa, ArmazenaPlano1, ArmazenaPlano2, 0, "MOVIMENTO DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, Now.AddSeconds(contador), ArmazenaDtVencimento, Nullo, True)) = False Then
                QuitaRecebimento = False
                Exit Function
            End If

            'REALIZA BAIXA NA CONTA COMPENSADA OU LIGA CONTAS AUTOMATICAS
            If Not ComCLS.CalendarioRealizaBaixa(Config.ConexaoDados, ArmazenaControle, ClasseFuncoesGerais.ConfigLoja, True, Config.ConfigUsuarioNome, Now) Then
                QuitaRecebimento = False
                Exit Function
            End If

            '(LANÇAMENTO DE CONTAS A PAGAR) - SOMENTE SE LANÇAR TAXA NAO ZERADA
            If (ArmazenaCartao Or ArmazenaTicket) AndAlso CDbl2(ArmazenaValorTaxa) > 0 Then
                If Not LancaContasPagar(Multiplo, Ultimo) Then
                    MsgBox("Erro ao gerar contas a Pagar", MsgBoxStyle.Critical, Config.paf_nome)
                End If
            End If

            'CASO NÃO SEJA MULTIPLO
            If Not Multiplo Then
                'PREENCHE NOVAMENTE DIA CALENDARIO E RECUPERA LINHA ATUAL
                If Not PreencheDiaCalendario() Then
                    QuitaRecebimento = False
                    Exit Function
                End If

                'Filtra Registros na Grade
                If Not FiltraGrade() Then
                    QuitaRecebimento = False
                    Exit Function
                End If
            End If

            'RETORNA TRUE NO PROCESSO
            QuitaRecebimento = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Settles every marked row through QuitaRecebimento in multiple mode. A row that fails or is
    ''' skipped does not stop the loop. Returns False when fewer than two unsettled rows are marked
    ''' or the reload fails.
    ''' </summary>
    Private Function CompensarMarcados() As Boolean
        Dim i As Integer

        Try

            If VerificaMultiplosPagamentos() = False Then
                Exit Function
            End If

            'Salva Alteraçẽos caso esteje na edição
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()

            ' contador starts at 0 for each batch, so the timestamps of this batch begin one
            ' second after now.
            ArmazenaControlesGerados = ""
            contador = 0

            For i = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, "Marcar") = True Then

                    ' Ultimo is True only when the marked row is the last data row of the view.
                    If i = GridView1.DataRowCount - 1 Then
                        QuitaRecebimento(True, i, True)
                    Else
                        QuitaRecebimento(True, i)
                    End If
                End If
            Next

            ' This holds the number of marked rows skipped because their due date is after today.
            If ArmazenaDtVencimentoMultiplo = 1 Then
                MsgBox("Algum registro marcado estava com data de vencimento maior que hoje e não foi compensado, para compensá-lo hoje use a função de antecipação !", MsgBoxStyle.Exclamation, Config.paf_nome)
            ElseIf ArmazenaDtVencimentoMultiplo > 1 Then
                MsgBox("Foram marcados registros que estavam com data de vencimento maior que hoje e não foram compensados, para compensá-los hoje use a função de antecipação !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

            'PREENCHE NOVAMENTE DIA CALENDARIO E RECUPERA LINHA ATUAL
            If Not PreencheDiaCalendario() Then
                CompensarMarcados = False
                Exit Function
            End If

            'Filtra Registros na Grade
            If Not FiltraGrade() Then
                CompensarMarcados = False
                Exit Function
            End If

            'chama o serviço de todos Windows para refletir o obejtivo
            Application.DoEvents()
            CompensarMarcados = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Collects the control numbers of marked, unsettled rows into ContasReceber, starting at index
    ''' 1. Marked rows that are already settled are unmarked in the grid, so later loops skip them.
    ''' Without CompensarUnico it returns True only when at least two such rows are marked.
    ''' </summary>
    Private Function VerificaMultiplosPagamentos(Optional CompensarUnico As Boolean = False) As Boolean
        Dim i As Integer
        Dim linhafechametno As Integer
        Dim RegistrosJaCompensados As Integer
        Try

            'Salva Alteraçẽos caso esteje na edição
            GridView1.PostEditor()
            GridView1.UpdateCurrentRow()


            linhafechametno = 1
            ' Clears the list so controls from an earlier check are not counted again.
            LimpaArrayContasReceber()
            RegistrosJaCompensados = 0

            'GUARDA TODOS OS NUMEROS DE CONTROLES MARCADOS
            For i = 0 To GridView1.DataRowCount - 1
                If GridView1.GetRowCellValue(i, "Marcar") = True Then

                    If GridView1.GetRowCellValue(i, "Compensado") = True Then
                        GridView1.SetRowCellValue(i, "Marcar", False)
                        RegistrosJaCompensados = RegistrosJaCompensados + 1
                    Else
                        ContasReceber(linhafechametno).Controle = GridView1.GetRowCellDisplayText(i, "N Controle")
                        linhafechametno = linhafechametno + 1
                    End If
                End If
            Next

            'chama o serviço de todos Windows para refletir o obejtivo
            Application.DoEvents()

            If CompensarUnico Then
                ' An empty slot 2 means zero or one row is marked, which is the single-row case.
                If CDblMister(ContasReceber(2).Controle) = 0 Then
                    VerificaMultiplosPagamentos = True
                    Exit Function
                End If
                ' Two or more rows are marked, so this returns False. The unmarking messages below
                ' are never shown in this mode.
                Exit Function
            End If


            If RegistrosJaCompensados = 1 Then
                MsgBox("O registro que estava marcado e havia sido compensado foi desmarcado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            ElseIf RegistrosJaCompensados > 1 Then
                MsgBox("Os registros que estavam marcados e haviam sido compensados foram desmarcados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

            'SE TIVER MENOS DE 2 REGISTROS MARCADOS RETORNA FALSO E EXIBE MENSAGEM
            If CDbl2(ContasReceber(2).Controle) = 0 Then
                MsgBox("Para usar essa rotina deve-se ter no minimo 2 registros marcados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            VerificaMultiplosPagamentos = True
        Catch ex As Exception
            ' An exception shows its text and returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Undoes a settlement of the focused row. Entries posted at settlement are cancelled first,
    ''' and the settlement mark is removed last.
    ''' </summary>
    Private Function CancelaQuitacao() As Boolean
        Dim Msg As String

        Try

            If Not ArmazenaValorLinha() Then
                CancelaQuitacao = False
                Exit Function
            End If

            If ArmazenaCompensado = False Then
                MontaMsgBox("Esse registro nao esta compensado !", 2, Config.paf_nome)
                Exit Function
            End If

            'SE FOR COMPENSADO MANUALMENTE PELO USUARIO SEM GERAR ENTRADA / SAIDA, SOMENTE DESFAZ A BAIXA
            'CASO TENHA GERADO ENTRADA / SAIDA, CANCELA TAMBEM O LIVRO CAIXA E, SE FOR CARTAO OU TICKET, O CONTAS A PAGAR
            If CDblMister(ArmazenaContaDeposito) = 0 Then

                Msg = MontaMsgBox("Descompensar ?", 4, Config.paf_nome)

                'SE ESCOLER A OPCAO DE RETORNO SEM POSTAR COMPENSAÇÃO
                If Msg = 7 Then
                    CancelaQuitacao = False
                    Exit Function
                End If
            Else
                If (ArmazenaCartao Or ArmazenaTicket) Then
                    Msg = "Este recebimento foi compensado gerando uma conta a pagar, uma entrada e uma saída no livro caixa, se descompensa-lo, todos serão cancelados, deseja continuar ?"
                Else
                    Msg = "Este recebimento foi compensado gerando uma entrada no livro caixa, se descompensa-lo, esta entrada será cancelados, deseja continuar ?"
                End If

                If MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                    CancelaQuitacao = False
                    Exit Function
                End If

                If Not TelaExpliqueTwo() Then
                    CancelaQuitacao = False
                    Exit Function
                End If

                'RECUPERA CONTROLE DO CAIXA PARA CANCELAR ENTRADA COM MESMO CONTROLE DE GerEntradaFinanceiro
                If Not ComCLS.RecebimentoProcuraFinanceiro(Config.ConexaoDados, ArmazenaControle, ArmazenaContaDeposito, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) Then
                    MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, Config.paf_nome)
                ElseIf Not ComCLS.LivroCaixaDelete(Config.ConexaoDados, ComCLS.Retorno1, ArmazenaContaDeposito, ClasseFuncoesGerais.ConfigLoja, True, Config.ConfigUsuarioNome, Now, ComCLS.arzMotivoPadrao, True) Then
                    CancelaQuitacao = False
                    Exit Function
                End If

                'SE FOR CARTAO OU TICKET CANCELA TAMBEM O CONTAS A PAGAR GERADO NA COMPENSAÇÃO
                If (ArmazenaCartao Or ArmazenaTicket) Then

                    '25/02/2012 - Tratamento para cancelar fluxo SAIDA (DESTINO) de um cartão de credito é diferente de um cartao de debito, no cartao de debito o controle de origem = controle de destino
                    'Já o cartao de credito o controle de destino é diferente de origem, então a conta a pagar gera um outro controle como destino e é esse que deve considerar.

                    'RECUPERA CONTROLE DO CONTAS A PAGAR GERADO PARA ESSE RECEBIMENTO
                    If Not ComCLS.RecebimentoProcuraContasPagar(Config.ConexaoDados, ArmazenaControle, ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) Then
                        MontaMsgBox("Registro nao encontrado no contas a pagar,  nenhuma conta foi cancelada !", 2, Config.paf_nome)
                    ElseIf Not Exlui_Conta_a_Pagar(ComCLS.Retorno1, ArmazenaContaDeposito, ComCLS.Retorno2) Then
                        MsgBox("Erro ao descompensar registro no contas a pagar, a conta não será exluída, verifique em seu cadastro, controle nº " & ComCLS.Retorno1 & " !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If

                End If
            End If

            'REALIZA BAIXA NA CONTA COMPENSADA OU LIGA CONTAS AUTOMATICAS
            If Not ComCLS.CalendarioRealizaBaixa(Config.ConexaoDados, ArmazenaControle, ClasseFuncoesGerais.ConfigLoja, False, Config.ConfigUsuarioNome, Now) Then
                CancelaQuitacao = False
                Exit Function
            End If

            'PREENCHE NOVAMENTE DIA CALENDARIO E RECUPERA LINHA ATUAL
            If Not PreencheDiaCalendario() Then
                CancelaQuitacao = False
                Exit Function
            End If

            'Filtra Registros na Grade
            If Not FiltraGrade() Then
                CancelaQuitacao = False
                Exit Function
            End If

            'RETORNA TRUE NO PROCESSO
            CancelaQuitacao = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "OPCOES DE TELA"

    ''' <summary>
    ''' Adds the row colour rules. Today's date is read once, when this runs, so a screen left open
    ''' past midnight keeps the earlier cut-off for overdue rows.
    ''' </summary>
    Private Sub ConditionsAdjustment()
        Dim myCondition As DevExpress.XtraGrid.StyleFormatCondition
        Try

            myCondition = New DevExpress.XtraGrid.StyleFormatCondition()

            'VENCIDOS ----------------------------------------------------------------------------------
            myCondition = New DevExpress.XtraGrid.StyleFormatCondition(FormatConditionEnum.Less, GridView1.Columns("Data Vencimento"), Now.ToShortDateString, Now.ToShortDateString)
            myCondition.Appearance.BackColor = Color.Tomato
            myCondition.Appearance.BackColor2 = Color.IndianRed
            myCondition.Appearance.GradientMode = Drawing2D.LinearGradientMode.Vertical
            'PINTA A LINHA
            myCondition.ApplyToRow = True
            GridView1.FormatConditions.Add(myCondition)

            'COMPENSADO ----------------------------------------------------------------------------------
            myCondition = New DevExpress.XtraGrid.StyleFormatCondition(FormatConditionEnum.Equal, GridView1.Columns("Compensado"), True, True)
            myCondition.Appearance.BackColor = Color.White
            myCondition.Appearance.BackColor2 = Color.White
            'PINTA A LINHA
            myCondition.ApplyToRow = True
            GridView1.FormatConditions.Add(myCondition)

            'DEBITO AUTOMATICO CANCELADO ----------------------------------------------------------------------------------
            myCondition = New DevExpress.XtraGrid.StyleFormatCondition(FormatConditionEnum.Equal, GridView1.Columns("DebitoAutomaticoCancelado"), True, True)
            myCondition.Appearance.ForeColor = Color.Red
            'PINTA A LINHA
            myCondition.ApplyToRow = True
            GridView1.FormatConditions.Add(myCondition)

            GridView1.RefreshData()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click toggles between expanding and collapsing all groups. Expandir starts False, so
    ''' the first right click expands.
    ''' </summary>
    Private Sub GridView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseUp
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then

                If Expandir Then
                    Me.GridView1.CollapseAllGroups()
                    Expandir = False
                Else
                    Me.GridView1.ExpandAllGroups()
                    Expandir = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles between the original panel width and the form width less 26, and shows the fee
    ''' column at position 4 only when expanded. PanelExp also decides landscape printing.
    ''' </summary>
    Private Function ExpandeCalendario() As Boolean
        Try

            If PanelExp Then
                ' PanelOrg is a String and is converted back to a number on assignment here.
                panelDataGrid.Width = PanelOrg
                ColTaxa.Visible = False
                btnMenuCalendarioGrande.Caption = "Expandir Lista"
                PanelExp = False
            Else
                panelDataGrid.Width = Me.Width - 26
                ColTaxa.Visible = True
                ColTaxa.VisibleIndex = 4
                btnMenuCalendarioGrande.Caption = "Comprimir Lista"
                PanelExp = True
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With Impresso set and a printer chosen this opens the print dialog. Otherwise it shows the
    ''' preview. The header handler reads the title, dates and figure from the shared variables set
    ''' below.
    ''' </summary>
    Private Sub PrintCalendario(ByVal Impresso As Boolean)
        Dim FooterArea As PageFooterArea
        Dim PHF As PageHeaderFooter
        Dim bg As DevExpress.XtraPrinting.BrickGraphics

        Try

            ' Exit Sub is inside Try, so Finally still runs and restores the cursor.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            printableComponentLink1.Component = GridControl1
            'Defini como sendo tela

            If Licenca_Multilojas Then
                TituloRelatorio = "Calendario de Recebimentos - Loja: " & ComCLS.ConfigLojaPadraoTexto
            Else
                TituloRelatorio = "Calendario de Recebimentos"
            End If
            ' The search dates are passed as the text shown in the date boxes.
            arzDataUmRelatorio = txtDataBusca1.Text
            arzDataDoisRelatorio = txtDataBusca2.Text

            ' The link is new on each call, so this handler is never attached twice to the same
            ' link.
            AddHandler printableComponentLink1.CreateInnerPageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            FooterArea = New PageFooterArea()
            FooterArea.Content.Add("Página [Page #] of [Pages #]")
            FooterArea.LineAlignment = BrickAlignment.Near
            ' Coloca paginação
            PHF = New PageHeaderFooter(Nothing, FooterArea)
            Figura = PictureBox1.Image

            printableComponentLink1.PageHeaderFooter = PHF
            printableComponentLink1.Margins.Bottom = 70
            printableComponentLink1.Margins.Top = 110
            'Arrumo as margens do documento.

            printableComponentLink1.Margins.Left = 10
            printableComponentLink1.Margins.Right = 10

            ' The expanded list shows the extra fee column, so it is printed in landscape.
            If PanelExp Then
                printableComponentLink1.Landscape = True
            Else
                printableComponentLink1.Landscape = False
            End If
            'Defino como sendo Landscape. (em paisagem)
            printableComponentLink1.PrintingSystem.ShowMarginsWarning = False
            'Não mostrar aviso de margens.


            printableComponentLink1.CreateDocument()
            'Gero o relatório.

            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    printableComponentLink1.ShowPreviewDialog()

                Else
                    printableComponentLink1.PrintDlg()
                End If
            Else
                printableComponentLink1.ShowPreviewDialog()
            End If
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

            Cursor.Current = Cursors.Default

        End Try
    End Sub

#End Region

#Region "VERIFICA PLANOS DE PAGAMENTO"


    ''' <summary>
    ''' Finds the level-2 account in DRE group "TAXAS ADMINISTRATIVAS", then the name of its level-1
    ''' parent. Returns True only when both names are found.
    ''' </summary>
    Private Function DefiniPlanosPagamento() As Boolean
        Dim TextoSql As String
        Try

            'ZERA VARIAVEIS PARA EVITAR ERRO
            ArmazenaPlano1_CP = ""
            ArmazenaPlano2_CP = ""

            'SELECT ANALITICO PLANO DE CONTAS
            TextoSql = "SELECT " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Nome Conta], " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Plano 1]  " & vbNewLine
            TextoSql = TextoSql & "FROM  " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Plano de Contas] " & vbNewLine
            TextoSql = TextoSql & "WHERE " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Grupo DRE]='TAXAS ADMINISTRATIVAS' AND "
            TextoSql = TextoSql & vbTab & "[Número Plano]=2 "

            If Not ComCLS.CampoOptional(Config.ConexaoDados, TextoSql, Config.TemWEB, True, "Nome Conta", "Plano 1") Then
                MsgBox("Erro ao carregar plano de contas dos pagamentos", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' An empty result means no level-2 account exists, so the function returns False with
            ' ArmazenaPlano2_CP still empty for the caller's message.
            If ComCLS.Retorno1 = "" Then Exit Function

            ArmazenaPlano2_CP = ComCLS.Retorno1

            'CODIGO GRUPO
            TextoSql = "SELECT " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Nome Conta] " & vbNewLine
            TextoSql = TextoSql & "FROM  " & vbNewLine
            TextoSql = TextoSql & vbTab & "[Plano de Contas] " & vbNewLine
            TextoSql = TextoSql & "WHERE " & vbNewLine
            ' ComCLS.Retorno2 holds "Plano 1" from the first query and must be read before the
            ' next call overwrites it.
            TextoSql = TextoSql & vbTab & "[Código Conta]=" & crtNumero(ComCLS.Retorno2)

            If Not ComCLS.CampoOptional(Config.ConexaoDados, TextoSql, Config.TemWEB, True, "Nome Conta") Then
                MsgBox("Erro ao carregar plano de contas dos pagamentos", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Plano 2 was found but its parent was not, so the caller reports the missing plan 1
            ' by the plan 2 name.
            If ComCLS.Retorno1 = "" Then Exit Function

            ArmazenaPlano1_CP = ComCLS.Retorno1

            'RETONA VERDADEIRO
            DefiniPlanosPagamento = True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function


#End Region

End Class
