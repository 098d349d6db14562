' Turns the report chosen in this form's grid into a permission check and then a modal report
' window. SelecionaRelatorio reads the focused row of GridView2 and picks a branch by the row's
' report number. Most branches ask UsarCLS.acessoConfirma for that branch's right, passing the
' logged-in user's code and GUID taken from UsarCLS, and build the form only when the answer is
' True. UsarCLS is the shared state throughout: it supplies the user identity, the message-box
' title paf_nome, the TemWEB flag handed to TelaGeradorSintegra, and the Retorno1 to Retorno3
' values assigned into one form. Each branch keeps a fixed order: check, construct, set any
' properties, ShowDialog, then Dispose.
Imports TalraRel.FuncoesDados
Imports System.Data.SqlClient
Imports System.IO.File

Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the report or listing chosen in the focused row of GridView2. Most entries first ask
    ''' UsarCLS.acessoConfirma for the right named in that Case. When it returns False, the method
    ''' shows "Acesso negado !" titled with UsarCLS.paf_nome and returns without creating the form.
    ''' Every form opens modally with ShowDialog, so this method does not return until the user
    ''' closes it.
    ''' </summary>
    Private Sub SelecionaRelatorio()

        ' One Try covers the whole dispatch, so a failure in any single entry is reported the same
        ' way and never leaves this method partway through another entry.
        Try
            ' Matching uses the cell's display text, not its underlying value, so the Case keys
            ' are compared exactly as the grid renders them. A display format on "Numero
            ' Relatorio" that turned "1" into "01" would stop every Case from matching. Text that
            ' matches no Case falls through, since there is no Case Else, so nothing opens and no
            ' message is shown.
            Select Case GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Numero Relatorio")

                ' Case keys are whole strings tested for equality, so a row showing "10" matches
                ' only Case "10" and never Case "1". The first matching Case runs, and no two keys
                ' are equal, so the order of the blocks does not decide which branch runs.
                Case "1"

                    ' Every check passes the same trailing arguments, 0, 0, 0, 1, False, and only
                    ' the right name changes. A new entry follows the same pattern: its own Case
                    ' text matching the grid's "Numero Relatorio", a right name, then the form.
                    If UsarCLS.acessoConfirma("VENDAS PRODUTOS GRUPO SUBGRUPO FORNECEDORES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        ' MsgBox is modal and returns only after the user dismisses it, so the
                        ' Exit Sub below runs after the denial has been acknowledged. Its return
                        ' value is not used.
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ' Exit Sub leaves the whole method, not just the Select. Nothing follows
                        ' End Select today, but any code added after it would be skipped for a
                        ' denied user.
                        Exit Sub
                    End If

                    ' FORM is declared inside each Case block, so its scope ends at the next Case
                    ' and reusing the name in every branch does not clash.
                    Dim FORM As New FRM_RelatorioProdutosVendidos
                    ' ShowDialog returns the form's DialogResult, which this branch discards.
                    ' Whether the user closed the report with OK, Cancel or the window's close box
                    ' makes no difference to what this method does next.
                    FORM.ShowDialog()
                    ' A form shown with ShowDialog is hidden, not disposed, when the user closes
                    ' it. This explicit Dispose is what releases its window handle and controls
                    ' before the FORM variable goes out of scope.
                    FORM.Dispose()

                ' Entry 2 follows the same check, construct, show and dispose order as entry 1.
                ' Only the right name and the form class differ.
                Case "2"

                    ' The right name carries accented characters (Õ and Í). acessoConfirma
                    ' receives the string exactly as typed here, so writing it without accents
                    ' would pass a different name.
                    If UsarCLS.acessoConfirma("COMISSÕES POR PERÍODO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        ' Every denial shows this same text under the paf_nome title, so the
                        ' message does not tell the user which right was missing.
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        ' Leaving here means no form object exists yet for this branch, so the
                        ' denial path has nothing to dispose.
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComissoes
                    FORM.ShowDialog()
                    FORM.Dispose()

                ' Worked example: a focused row whose "Numero Relatorio" displays "3" skips Cases
                ' "1" and "2" and runs the "FATURAMENTO" check. It opens FRM_RelatorioFaturamento
                ' only if that call returns True; if the call returns False, it shows the denial
                ' and the method ends.
                Case "3"

                    ' "FATURAMENTO" here and "FATURAMENTO POR PERÍODO" in entry 49 are different
                    ' strings, so the two billing entries are checked under separate names.
                    If UsarCLS.acessoConfirma("FATURAMENTO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioFaturamento
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "4"

                    If UsarCLS.acessoConfirma("RESUMO DE MOVIMENTO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioResumoMovimento
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "5"

                    If UsarCLS.acessoConfirma("BALANCETE", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' FRM_RelatorioBalancete is constructed only after the check passes, so a
                    ' denied user never runs this form's constructor.
                    Dim FORM As New FRM_RelatorioBalancete
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "6"

                    ' Entry 6 opens FRM_Fluxo_Caixa, whose class name lacks the FRM_Relatorio
                    ' prefix. The Case text, not the class name, decides which grid row opens it.
                    If UsarCLS.acessoConfirma("FLUXO DE CAIXA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Fluxo_Caixa
                    ' While the dialog is open, the calling window takes no input, and this method
                    ' is suspended inside ShowDialog until the dialog closes.
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "7"

                    ' "VENDAS POR TERMINAL" is a separate string from entry 1's "VENDAS PRODUTOS
                    ' GRUPO SUBGRUPO FORNECEDORES", so the two entries are gated independently.
                    If UsarCLS.acessoConfirma("VENDAS POR TERMINAL", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutosVendidosTerminais
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "8"

                    If UsarCLS.acessoConfirma("TAXA DE FRANQUIA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioTaxaFranquia
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "9"

                    ' "PRODUTOS CANCELADOS" and entry 39's "CONTAS CANCELADAS" are distinct right
                    ' names, each passed to acessoConfirma on its own.
                    If UsarCLS.acessoConfirma("PRODUTOS CANCELADOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutosCancelados
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "10"


                    If UsarCLS.acessoConfirma("MOVIMENTAÇÃO FINANCEIRA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Movimentacao_Financeira
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "11"

                    ' Entries 11, 24 and 26 open their forms without calling acessoConfirma, so no
                    ' right is checked here before they are shown.
                    Dim FORM As New FRM_RelatoriodeErros
                    ' With no check in this branch, nothing here can return early. Every user who
                    ' selects entry 11 reaches this ShowDialog.
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "12"


                    ' "CMV" and entry 45's "ANALISE DE CMV REALIZADO" are different strings, so
                    ' the two entries are checked under different names.
                    If UsarCLS.acessoConfirma("CMV", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutosCMV
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "13"

                    If UsarCLS.acessoConfirma("GASTOS COM INSUMOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutosInsumos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "14"

                    If UsarCLS.acessoConfirma("ACOMPANHAMENTO GERAL DA CASA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutoAcompanhamento
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "15"

                    ' The purchase entries 15 to 20 each pass a distinct right name, so access to
                    ' each of those six forms is checked on its own.
                    If UsarCLS.acessoConfirma("COMPRAS DE PRODUTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasProdutos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "16"

                    If UsarCLS.acessoConfirma("COMPRAS DIÁRIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasProdutosDiarias
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "17"

                    ' "PREÇO MÉDIO DE COMPRA" contains Ç and É, which are passed to acessoConfirma
                    ' as written.
                    If UsarCLS.acessoConfirma("PREÇO MÉDIO DE COMPRA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasPrecoMedio
                    FORM.ShowDialog()
                    FORM.Dispose()


                Case "18"

                    If UsarCLS.acessoConfirma("COMPRAS MENSAIS DE FORNECEDORES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasFornecedoresMensal
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "19"

                    If UsarCLS.acessoConfirma("COMPRAS MENSAIS DE PRODUTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasProdutosMensal
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "20"

                    ' "PEDIDOS ENTREGUES POR DATA" opens
                    ' FRM_RelatorioComprasProdutosPedidoEntregue, one of the Compras forms, even
                    ' though its right name does not contain COMPRAS.
                    If UsarCLS.acessoConfirma("PEDIDOS ENTREGUES POR DATA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioComprasProdutosPedidoEntregue
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "21"

                    ' "CONTAS A PAGAR" here and "CONTAS A PAGAR MENSAL" in entry 22 are separate
                    ' strings even though one begins with the other. Entry 37 gates a third
                    ' ContasaPagar form under "COMPARATIVO DE CONTAS".
                    If UsarCLS.acessoConfirma("CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioContasaPagar
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "22"

                    If UsarCLS.acessoConfirma("CONTAS A PAGAR MENSAL", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioContasaPagarMensal
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "23"

                    ' "ESTOQUE GERAL" and entry 47's "ESTOQUE AUXILIAR" are checked separately.
                    If UsarCLS.acessoConfirma("ESTOQUE GERAL", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioEstoqueGeral
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "24"

                    ' FRM_RelatorioCardapio gets no property values before ShowDialog, so it opens
                    ' with whatever state its own constructor sets.
                    Dim FORM As New FRM_RelatorioCardapio
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "25"

                    If UsarCLS.acessoConfirma("PRODUTOS COMPOSTOS E PROCESSADOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' The right "PRODUTOS COMPOSTOS E PROCESSADOS" opens FRM_RelatorioComposicoes.
                    ' Right name and class name use different words, so searching the code for one
                    ' will not find the other.
                    Dim FORM As New FRM_RelatorioComposicoes
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "26"

                    ' Like entry 24, entry 26 has no early return, so the Exit Sub pattern never
                    ' appears on this path.
                    Dim FORM As New FRM_RelatorioObservacoes
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "27"

                    ' "LISTAGEM DE CORTESIAS" and entry 28's "LISTAGEM DE ASSINADAS" are different
                    ' names. The one form class behind both entries is therefore gated twice, once
                    ' under each name.
                    If UsarCLS.acessoConfirma("LISTAGEM DE CORTESIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' The form is constructed before TipoRelatorio is assigned, so its constructor
                    ' runs before the "CORTESIAS" value has been assigned.
                    Dim FORM As New FRM_RelatorioCortesiasAssinadas
                    ' Entries 27 and 28 open the same form class and differ only in TipoRelatorio.
                    ' It must be set before ShowDialog: the modal dialog runs to completion inside
                    ' that call, so a value set afterwards would reach the form only after it had
                    ' closed.
                    FORM.TipoRelatorio = "CORTESIAS"
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "28"

                    If UsarCLS.acessoConfirma("LISTAGEM DE ASSINADAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioCortesiasAssinadas
                    ' "CORTESIAS" in entry 27 and "ASSINADAS" here are the only two values this
                    ' method assigns to TipoRelatorio. The form class itself decides what each
                    ' value makes it show.
                    FORM.TipoRelatorio = "ASSINADAS"
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "29"

                    If UsarCLS.acessoConfirma("CONSUMO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioConsumoClientes
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "30"

                    If UsarCLS.acessoConfirma("PRODUTOS POR SETOR", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioProdutosSetor
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "31"

                    If UsarCLS.acessoConfirma("DESCONTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioDescontos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "32"

                    If UsarCLS.acessoConfirma("SANGRIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Sangrias
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "33"

                    ' This entry passes the same right name, "CONSUMO DE CLIENTES", as entries 29
                    ' and 71, so all three are checked against one right even though each opens a
                    ' different form.
                    If UsarCLS.acessoConfirma("CONSUMO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Consumo_Clientes_Produto
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "34"

                    ' "PONTOS DE FRANQUIAS" is separate from "TAXA DE FRANQUIA", the name used by
                    ' entries 8 and 73.
                    If UsarCLS.acessoConfirma("PONTOS DE FRANQUIAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Listagem_Pontos_Franquias
                    FORM.ShowDialog()
                    FORM.Dispose()

                ' Entry 35 passes False and the current value of UsarCLS.TemWEB to
                ' TelaGeradorSintegra. The flag is read at the moment of the selection, so a
                ' change made to it before then is what the call sees.
                Case "35"

                    ' Entry 35 calls TelaGeradorSintegra directly; this method makes no
                    ' acessoConfirma call before it.
                    TelaGeradorSintegra(False, UsarCLS.TemWEB)

                ' From entry 36 on, the usual order of check, construct, show and dispose resumes.
                Case "36"

                    If UsarCLS.acessoConfirma("TEMPOS ENTREGAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioTemposEntrega
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "37"

                    ' "COMPARATIVO DE CONTAS" gates FRM_RelatorioContasaPagarComparativo under a
                    ' name of its own, not under entry 21's "CONTAS A PAGAR".
                    If UsarCLS.acessoConfirma("COMPARATIVO DE CONTAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_RelatorioContasaPagarComparativo
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "38"

                    If UsarCLS.acessoConfirma("PEDIDOS REIMPRESSOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Reimpressao_Pedidos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "39"

                    If UsarCLS.acessoConfirma("CONTAS CANCELADAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Contas_Canceladas
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "40"

                    ' "SAÍDAS DE ALMOXARIFADO" carries an accented Í, passed as written.
                    If UsarCLS.acessoConfirma("SAÍDAS DE ALMOXARIFADO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Saida_Almoxarifado
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "41"

                    If UsarCLS.acessoConfirma("LISTAGEM DE INVENTÁRIO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Inventario
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "42"

                    ' Three transfer entries use three different strings: "TRANSFERÊNCIA DE
                    ' ESTOQUE ENTRE LOJAS" here, "TRANSFERÊNCIA ENTRE ESTOQUES" in entry 43, and
                    ' the unaccented "TRANSFERENCIA DE PRODUTOS" in entry 69.
                    If UsarCLS.acessoConfirma("TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Transferencia_Estoque_Lojas
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "43"

                    If UsarCLS.acessoConfirma("TRANSFERÊNCIA ENTRE ESTOQUES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Transferencia_Entre_Estoque
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "44"

                    If UsarCLS.acessoConfirma("DIFERENÇAS DE CAIXA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Diferencas_Caixa
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "45"

                    ' "ANALISE DE CMV REALIZADO" is spelled without an accent, while entry 55's
                    ' "ANÁLISE DE PRODUTO" has one. This entry opens
                    ' FRM_Relatorio_Analise_Produto; entry 55 does not create that class in this
                    ' method.
                    If UsarCLS.acessoConfirma("ANALISE DE CMV REALIZADO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Analise_Produto
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "46"

                    If UsarCLS.acessoConfirma("CRÉDITOS DE PROMOTER", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Creditos_Promoter
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "47"

                    If UsarCLS.acessoConfirma("ESTOQUE AUXILIAR", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Estoque_Auxiliar
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "48"

                    If UsarCLS.acessoConfirma("GIRO DE MESAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Giro_Mesas
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "49"

                    If UsarCLS.acessoConfirma("FATURAMENTO POR PERÍODO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Faturamento_Periodo
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "50"

                    If UsarCLS.acessoConfirma("FECHAMENTOS RECEBIDOS POR EMAIL", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Fechamento_Recebidos_Detalhes
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "51"

                    ' "PONTUACAO DE CLIENTES" is written without accents, and acessoConfirma
                    ' receives it exactly that way.
                    If UsarCLS.acessoConfirma("PONTUACAO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Pontos_Cliente
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "52"

                    ' The form for entry 52, FRM_Cheques_Recebidos, has neither the Relatorio nor
                    ' the Listagem prefix, so it is found only through this Case.
                    If UsarCLS.acessoConfirma("CHEQUES RECEBIDOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Cheques_Recebidos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "53"

                    If UsarCLS.acessoConfirma("PRODUCAO DE PRODUTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Producao
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "54"

                    ' The right "PRODUTOS POR OPERADOR" opens FRM_Relatorio_Produtos_Atendente.
                    ' The right name and class name use different words for the same entry.
                    If UsarCLS.acessoConfirma("PRODUTOS POR OPERADOR", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produtos_Atendente
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "55"

                    ' Because this check runs before TelaRelatorioAnaliseProduto, anything that
                    ' method opens is reached only after "ANÁLISE DE PRODUTO" has passed.
                    If UsarCLS.acessoConfirma("ANÁLISE DE PRODUTO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' Entry 55 runs its rights check here and then hands off to
                    ' TelaRelatorioAnaliseProduto instead of creating a form in this method.
                    TelaRelatorioAnaliseProduto()

                Case "56"

                    If UsarCLS.acessoConfirma("LISTAGEM DE CUPONS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Cupom_Modo_Emergencial
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "57"

                    ' Entries 57 to 60 open FRM_Listagem_ forms, each gated by its own "LISTAGEM
                    ' DE" name, so access to one listing is checked separately from the others.
                    If UsarCLS.acessoConfirma("LISTAGEM DE PLANO DE CONTAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Listagem_Plano_Conta
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "58"

                    If UsarCLS.acessoConfirma("LISTAGEM DE FORNECEDORES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Listagem_Fornecedor
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "59"

                    If UsarCLS.acessoConfirma("LISTAGEM DE MOTIVOS DE CANCELAMENTO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Listagem_Motivo_Cancelamento
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "60"

                    If UsarCLS.acessoConfirma("LISTAGEM DE FUNCIONARIOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Listagem_Funcionario
                    FORM.ShowDialog()
                    FORM.Dispose()


                Case "61"

                    ' "RELATORIO TOTAL REFEICAO EMPREGADOS" here and "RELATORIO TOTAL REFEICAO" in
                    ' entry 62 are distinct strings even though one begins with the other. Entries
                    ' 61 to 63 each open a different Produto_Vendido form under its own name.
                    If UsarCLS.acessoConfirma("RELATORIO TOTAL REFEICAO EMPREGADOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produto_Vendido_Data
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "62"

                    If UsarCLS.acessoConfirma("RELATORIO TOTAL REFEICAO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produto_Vendido_Empresa
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "63"

                    If UsarCLS.acessoConfirma("RELATORIO CONSUMO FUNCIONARIO POR EMPRESA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produto_Vendido_Funcionario_Empresa
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "64"

                    If UsarCLS.acessoConfirma("RELATORIO FLUXO DE PESSOAS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Fluxo_Pessoa
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "65"

                    ' Entry 56 uses this same right name, "LISTAGEM DE CUPONS", so both cupom
                    ' listings are checked against one right.
                    If UsarCLS.acessoConfirma("LISTAGEM DE CUPONS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Cupom_ECF_NFD
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "66"

                    If UsarCLS.acessoConfirma("VENDA DE PRODUTOS POR HORA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produto_Por_Hora
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "67"

                    If UsarCLS.acessoConfirma("MRC", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Mapa_Resumo_ECF
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "68"

                    ' This is the only check in the method whose success is followed by reads of
                    ' UsarCLS.Retorno1 to Retorno3.
                    If UsarCLS.acessoConfirma("MOVIMENTAÇÃO DE COFRE", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' The form is constructed before arzIST, arzUPT and arzDLT are assigned, so
                    ' its constructor runs before the Retorno values have been assigned.
                    Dim FORM As New FRM_Relatorio_Movimento_Cofre
                    ' Retorno1, Retorno2 and Retorno3 are read only after acessoConfirma has
                    ' returned True, so they hold whatever UsarCLS carries at that moment. Keep
                    ' these assignments after the check and before ShowDialog, because the modal
                    ' form only sees values that were set before it opened.
                    FORM.arzIST = UsarCLS.Retorno1
                    FORM.arzUPT = UsarCLS.Retorno2
                    FORM.arzDLT = UsarCLS.Retorno3
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "69"

                    ' "TRANSFERENCIA DE PRODUTOS" has no accent, unlike the TRANSFERÊNCIA names in
                    ' entries 42 and 43. Each spelling is passed as it stands.
                    If UsarCLS.acessoConfirma("TRANSFERENCIA DE PRODUTOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Transferencia_Produtos
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "70"

                    If UsarCLS.acessoConfirma("DEMONSTRATIVO DE RESULTADOS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_DRE
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "71"

                    If UsarCLS.acessoConfirma("CONSUMO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Produtos_Clientes
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "72"

                    If UsarCLS.acessoConfirma("RELATORIO REDUCAO Z", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_Reducao_Z
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "73"

                    ' Entry 8 uses this same right name, "TAXA DE FRANQUIA", so both franchise fee
                    ' reports are checked against one right.
                    If UsarCLS.acessoConfirma("TAXA DE FRANQUIA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    Dim FORM As New FRM_Relatorio_royalties_TalneLix
                    FORM.ShowDialog()
                    FORM.Dispose()

                Case "74"

                    If UsarCLS.acessoConfirma("VENDA DE PRODUTOS E ADICIONAIS", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                    ' Entry 74 holds the highest key. A row displaying "75", or any text not
                    ' listed in a Case, runs no branch, so nothing opens and no message appears.
                    Dim FORM As New FRM_Relatorio_Vendas_Produtos_e_Adicionais
                    FORM.ShowDialog()
                    FORM.Dispose()

            End Select

        Catch ex As Exception
            ' An exception thrown by acessoConfirma, by a form constructor or by ShowDialog lands
            ' here. Only its message is shown, with no title, and the method returns without
            ' opening anything further.
            MsgBox(ex.Message)

        End Try

    End Sub

End Class
