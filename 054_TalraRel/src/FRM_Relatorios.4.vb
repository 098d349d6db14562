' Reads the report number in the focused row of GridView2 and opens the matching report screen.
' For most numbers it first checks a named permission through ComCLS.acessoConfirma, passing the
' user code and GUID held in Config. Some cases skip that check, and some call unqualified helpers
' such as TelaGeradorSintegra, TelaGeradorSped, TelaGeradorPreSpedPisCofins,
' TelaRelatorioAnaliseProduto and RelatorioDebitoAutomatico instead of building a form here. Each
' case runs in a fixed order: the check comes first, then form creation, then any setup, then
' ShowDialog and Dispose. Exceptions that reach this method are caught once at the end and shown
' as a plain message.
Imports System.Data.SqlClient
Imports RenroNex.Enumeracoes
Imports RenroNex.Funcoes
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports RenroNex
Imports Xceed.Chart.Annotations

Partial Public Class FRM_Relatorios
    Inherits Form

#Region "Leitor Código de Barra"

    ''' <summary>
    ''' Opens the report chosen in the focused row of GridView2. Most cases first ask
    ''' ComCLS.acessoConfirma for a named permission and stop with "Acesso negado !" when it returns
    ''' False. Each screen opens modally, so this method does not return until that screen is
    ''' closed.
    ''' </summary>
    Private Sub SelecionaRelatorio()
        ' The Try covers the whole Select, so one Catch serves all 92 Case branches, numbered 1
        ' through 92. Exit Sub inside this Try leaves the method at once. There is no Finally
        ' block, so nothing else runs on a denial path.
        Try
            ' Cases are matched on the grid's display text for "Numero Relatorio", not on the
            ' underlying value. If the column's formatting changes (for example padding "1" to
            ' "01"), no Case will match. A value that matches no Case falls through the Select
            ' silently: no message and no form.
            Select Case GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Numero Relatorio")
                ' The number is compared as text. "1" matches only the exact string "1", and "10"
                ' is an unrelated value, so the order of the Case lines affects readability only,
                ' not which branch runs.
                Case "1"
                    ' Every check passes the same user code, user GUID and trailing arguments 0,
                    ' 0, 0, 1, False. Only the permission name changes between cases, so adding a
                    ' report means copying this call with a new name.
                    If ComCLS.acessoConfirma("VENDAS PRODUTOS GRUPO SUBGRUPO FORNECEDORES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        ' paf_nome is the caption of every denial box in this method, so all
                        ' reports show the same title.
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        ' Leaving here means no form is created for a denied user. The rest of the
                        ' Select is never reached because only one Case runs.
                        Exit Sub
                    Else
                        ' Each Case is its own block scope, so every branch can declare its own
                        ' local named relatorio without a clash.
                        Dim relatorio As New FRM_RelatorioProdutosVendidos
                        ' ShowDialog returns a DialogResult that is ignored here. How the user
                        ' closes the report makes no difference to this method: a button, Escape
                        ' or the window's close box all just return control and lead to Dispose.
                        relatorio.ShowDialog()
                        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so
                        ' this explicit Dispose releases its window handle and controls. Swapping
                        ' these two lines would leave ShowDialog working on a form that is already
                        ' disposed. The local goes out of scope right after, so the instance is
                        ' never reused.
                        relatorio.Dispose()
                    End If
                ' Report 2 repeats the case 1 pattern exactly: check, deny and exit, or create,
                ' show and dispose. When a report is remapped, the permission literal and the form
                ' class have to be edited together, because nothing else in this method ties them
                ' to each other.
                Case "2"
                    ' The test compares the Boolean result with False. Only a True result reaches
                    ' the Else branch, which is the only path that creates the form in this case.
                    If ComCLS.acessoConfirma("COMISSÕES POR PERÍODO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        ' MsgBox blocks until the user dismisses it, so the Exit Sub on the next
                        ' line runs only after the denial has been acknowledged.
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        ' The form's constructor runs only here, after the permission has passed.
                        ' Any work the form does when it is constructed is therefore never reached
                        ' for a denied user.
                        Dim relatorio As New FRM_RelatorioComissoes
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "3"
                    If ComCLS.acessoConfirma("FATURAMENTO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioFaturamento
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "4"
                    If ComCLS.acessoConfirma("RESUMO DE MOVIMENTO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioResumoMovimento
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "5"
                    If ComCLS.acessoConfirma("BALANCETE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioBalancete
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' FRM_Fluxo_Caixa does not follow the FRM_Relatorio prefix that most cases use.
                ' Class names in this method are not uniform, so searching by the permission
                ' literal is a more reliable way to find a report's branch.
                Case "6"
                    If ComCLS.acessoConfirma("FLUXO DE CAIXA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Fluxo_Caixa
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' "VENDAS POR TERMINAL" is also checked by report 77. Renaming the literal here
                ' but not there would split what is now one grant covering both screens.
                Case "7"
                    If ComCLS.acessoConfirma("VENDAS POR TERMINAL", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutosVendidosTerminais
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' Report 73 checks this same "TAXA DE FRANQUIA" literal. Before renaming it,
                ' change report 73 as well, or the two screens will start to need different
                ' permissions.
                Case "8"
                    If ComCLS.acessoConfirma("TAXA DE FRANQUIA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioTaxaFranquia
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "9"
                    If ComCLS.acessoConfirma("PRODUTOS CANCELADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutosCancelados
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' This literal keeps its accents and cedilla. "MOVIMENTAÇÃO DE COFRE" in report 68
                ' is a different name, so this method never treats access to one as access to the
                ' other.
                Case "10"
                    If ComCLS.acessoConfirma("MOVIMENTAÇÃO FINANCEIRA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Movimentacao_Financeira
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "11"
                    ' This case opens its form without calling acessoConfirma in this method.
                    Dim relatorio As New FRM_RelatoriodeErros
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                ' The literal here is just "CMV". Report 45 checks the separate literal "ANALISE
                ' DE CMV REALIZADO", so these two screens are checked under different names.
                Case "12"
                    If ComCLS.acessoConfirma("CMV", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutosCMV
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "13"
                    If ComCLS.acessoConfirma("GASTOS COM INSUMOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutosInsumos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "14"
                    If ComCLS.acessoConfirma("ACOMPANHAMENTO GERAL DA CASA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutoAcompanhamento
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' Reports 15 through 20 open FRM_RelatorioCompras screens. Each is tied to a
                ' literal that no other case uses, so any one of them can be granted on its own.
                Case "15"
                    If ComCLS.acessoConfirma("COMPRAS DE PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasProdutos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "16"
                    If ComCLS.acessoConfirma("COMPRAS DIÁRIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasProdutosDiarias
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "17"
                    If ComCLS.acessoConfirma("PREÇO MÉDIO DE COMPRA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasPrecoMedio
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "18"
                    If ComCLS.acessoConfirma("COMPRAS MENSAIS DE FORNECEDORES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasFornecedoresMensal
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "19"
                    If ComCLS.acessoConfirma("COMPRAS MENSAIS DE PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasProdutosMensal
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "20"
                    If ComCLS.acessoConfirma("PEDIDOS ENTREGUES POR DATA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComprasProdutosPedidoEntregue
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "CONTAS A PAGAR" here, "CONTAS A PAGAR MENSAL" in report 22 and "COMPARATIVO DE
                ' CONTAS" in report 37 are three separate literals. Report 37's form is
                ' FRM_RelatorioContasaPagarComparativo, but it is not checked under either "CONTAS
                ' A PAGAR" name.
                Case "21"
                    If ComCLS.acessoConfirma("CONTAS A PAGAR", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioContasaPagar
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "22"
                    If ComCLS.acessoConfirma("CONTAS A PAGAR MENSAL", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioContasaPagarMensal
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' "ESTOQUE GERAL" and report 47's "ESTOQUE AUXILIAR" are separate literals passed
                ' to the same check, each opening its own stock form.
                Case "23"
                    If ComCLS.acessoConfirma("ESTOQUE GERAL", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioEstoqueGeral
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "24"
                    ' Opens without an acessoConfirma call in this method.
                    Dim relatorio As New FRM_RelatorioCardapio
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                Case "25"
                    If ComCLS.acessoConfirma("PRODUTOS COMPOSTOS E PROCESSADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioComposicoes
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "26"
                    ' Opens without an acessoConfirma call in this method.
                    Dim relatorio As New FRM_RelatorioObservacoes
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                Case "27"
                    If ComCLS.acessoConfirma("LISTAGEM DE CORTESIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioCortesiasAssinadas
                        ' Reports 27 and 28 open the same form and differ only in this string. It
                        ' has to be set before ShowDialog, which does not return until the form is
                        ' closed.
                        relatorio.TipoRelatorio = "CORTESIAS"
                        ' TipoRelatorio must be given its value between the constructor and
                        ' ShowDialog. Set it before the Dim and there is no object yet; set it
                        ' after ShowDialog and the form has already closed.
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' Report 28 is checked under its own literal, so a user may be allowed to see
                ' signed accounts but not courtesies, or the reverse, even though one form class
                ' serves both.
                Case "28"
                    If ComCLS.acessoConfirma("LISTAGEM DE ASSINADAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioCortesiasAssinadas
                        ' Same form as report 27. "ASSINADAS" here pairs with the "LISTAGEM DE
                        ' ASSINADAS" permission checked above.
                        relatorio.TipoRelatorio = "ASSINADAS"
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "29"
                    If ComCLS.acessoConfirma("CONSUMO DE CLIENTES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioConsumoClientes
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "30"
                    If ComCLS.acessoConfirma("PRODUTOS POR SETOR", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioProdutosSetor
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "31"
                    If ComCLS.acessoConfirma("DESCONTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioDescontos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "32"
                    If ComCLS.acessoConfirma("SANGRIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Sangrias
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "33"
                    ' Report 33 checks the same "CONSUMO DE CLIENTES" permission as reports 29 and
                    ' 71. Granting or revoking that one permission affects all three screens
                    ' together.
                    If ComCLS.acessoConfirma("CONSUMO DE CLIENTES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Consumo_Clientes_Produto
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "34"
                    If ComCLS.acessoConfirma("PONTOS DE FRANQUIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Listagem_Pontos_Franquias
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "35"
                    ' No acessoConfirma call is made here before the generator screen. It receives
                    ' False and Config.TemWEB, the same pair passed to the other fiscal-file
                    ' generators in reports 85 and 86.
                    TelaGeradorSintegra(False, Config.TemWEB)
                ' Reports 36 to 44 each follow the standard pattern with a literal of their own.
                ' None of those literals is checked by any other case in this method.
                Case "36"
                    If ComCLS.acessoConfirma("TEMPOS ENTREGAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioTemposEntrega
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' FRM_RelatorioContasaPagarComparativo is opened under "COMPARATIVO DE CONTAS",
                ' not under either "CONTAS A PAGAR" literal. Whoever holds only the payable
                ' reports will still be denied here.
                Case "37"
                    If ComCLS.acessoConfirma("COMPARATIVO DE CONTAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioContasaPagarComparativo
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "38"
                    If ComCLS.acessoConfirma("PEDIDOS REIMPRESSOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Reimpressao_Pedidos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "39"
                    If ComCLS.acessoConfirma("CONTAS CANCELADAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Contas_Canceladas
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "40"
                    If ComCLS.acessoConfirma("SAÍDAS DE ALMOXARIFADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Saida_Almoxarifado
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "41"
                    If ComCLS.acessoConfirma("LISTAGEM DE INVENTÁRIO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Inventario
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' Reports 42 and 43 spell TRANSFERÊNCIA with a circumflex, and report 69 spells
                ' TRANSFERENCIA without one. Keep each literal exactly as written, because they
                ' are different strings.
                Case "42"
                    If ComCLS.acessoConfirma("TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Transferencia_Estoque_Lojas
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "43"
                    If ComCLS.acessoConfirma("TRANSFERÊNCIA ENTRE ESTOQUES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Transferencia_Entre_Estoque
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "44"
                    If ComCLS.acessoConfirma("DIFERENÇAS DE CAIXA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Diferencas_Caixa
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "45"
                    ' This permission name differs from report 55's "ANÁLISE DE PRODUTO", even
                    ' though the form class name is close to that report's title.
                    If ComCLS.acessoConfirma("ANALISE DE CMV REALIZADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Analise_Produto
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "46"
                    If ComCLS.acessoConfirma("CRÉDITOS DE PROMOTER", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Creditos_Promoter
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "47"
                    If ComCLS.acessoConfirma("ESTOQUE AUXILIAR", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Estoque_Auxiliar
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "48"
                    If ComCLS.acessoConfirma("GIRO DE MESAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Giro_Mesas
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "FATURAMENTO POR PERÍODO" differs from report 3's "FATURAMENTO" even though it
                ' begins with it. They reach acessoConfirma as two separate names.
                Case "49"
                    If ComCLS.acessoConfirma("FATURAMENTO POR PERÍODO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Faturamento_Periodo
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' The permission names e-mailed closings, but the form opened is
                ' FRM_Relatorio_Fechamento_Recebidos_Detalhes. Only this line records that
                ' pairing.
                Case "50"
                    If ComCLS.acessoConfirma("FECHAMENTOS RECEBIDOS POR EMAIL", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Fechamento_Recebidos_Detalhes
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "PONTUACAO" is written without the cedilla and tilde, unlike most literals here.
                ' Spelling is not consistent across cases, so copying a neighbouring literal is no
                ' guide to how a new one must be written.
                Case "51"
                    If ComCLS.acessoConfirma("PONTUACAO DE CLIENTES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Pontos_Cliente
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "52"
                    If ComCLS.acessoConfirma("CHEQUES RECEBIDOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Cheques_Recebidos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "53"
                    If ComCLS.acessoConfirma("PRODUCAO DE PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Producao
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "54"
                    If ComCLS.acessoConfirma("PRODUTOS POR OPERADOR", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produtos_Atendente
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "55"
                    If ComCLS.acessoConfirma("ANÁLISE DE PRODUTO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        ' Unlike the other permitted cases, this one calls a helper instead of
                        ' creating a form here. Report 45 opens FRM_Relatorio_Analise_Produto
                        ' under its own "ANALISE DE CMV REALIZADO" permission.
                        TelaRelatorioAnaliseProduto()
                    End If
                Case "56"
                    If ComCLS.acessoConfirma("LISTAGEM DE CUPONS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Cupom_Modo_Emergencial
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' Reports 57 to 60 open FRM_Listagem screens, each under its own "LISTAGEM DE"
                ' literal. Report 34 also opens a FRM_Listagem form but checks "PONTOS DE
                ' FRANQUIAS", with no such prefix.
                Case "57"
                    If ComCLS.acessoConfirma("LISTAGEM DE PLANO DE CONTAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Listagem_Plano_Conta
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "58"
                    If ComCLS.acessoConfirma("LISTAGEM DE FORNECEDORES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Listagem_Fornecedor
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "59"
                    If ComCLS.acessoConfirma("LISTAGEM DE MOTIVOS DE CANCELAMENTO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Listagem_Motivo_Cancelamento
                        relatorio.ShowDialog()
                        relatorio.Dispose()

                    End If
                Case "60"
                    If ComCLS.acessoConfirma("LISTAGEM DE FUNCIONARIOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Listagem_Funcionario
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "RELATORIO TOTAL REFEICAO EMPREGADOS" here and "RELATORIO TOTAL REFEICAO" in
                ' report 62 differ only by the last word. Each is passed whole as its own name,
                ' and each opens a different form.
                Case "61"
                    If ComCLS.acessoConfirma("RELATORIO TOTAL REFEICAO EMPREGADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produto_Vendido_Data
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "62"
                    If ComCLS.acessoConfirma("RELATORIO TOTAL REFEICAO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produto_Vendido_Empresa
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' "RELATORIO CONSUMO FUNCIONARIO POR EMPRESA" is not shared with any other case.
                ' It is distinct from reports 61 and 62 even though all three open
                ' FRM_Relatorio_Produto_Vendido forms.
                Case "63"
                    If ComCLS.acessoConfirma("RELATORIO CONSUMO FUNCIONARIO POR EMPRESA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produto_Vendido_Funcionario_Empresa
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "64"
                    If ComCLS.acessoConfirma("RELATORIO FLUXO DE PESSOAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Fluxo_Pessoa
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "65"
                    ' Report 65 checks "LISTAGEM DE CUPONS", the same name as report 56. Both
                    ' cupom listings are therefore granted or denied together.
                    If ComCLS.acessoConfirma("LISTAGEM DE CUPONS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Cupom_ECF_NFD
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "66"
                    If ComCLS.acessoConfirma("VENDA DE PRODUTOS POR HORA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produto_Por_Hora
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' The literal is only "MRC" and bears no resemblance to
                ' FRM_Relatorio_Mapa_Resumo_ECF. The link between the two exists only on these
                ' lines.
                Case "67"
                    If ComCLS.acessoConfirma("MRC", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Mapa_Resumo_ECF
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "68"
                    If ComCLS.acessoConfirma("MOVIMENTAÇÃO DE COFRE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        ' Unlike the other report forms, this one needs three flags before it is
                        ' shown, so it is created first and filled before ShowDialog.
                        Dim relatorio As New FRM_Relatorio_Movimento_Cofre

                        ' The three flags are read from ComCLS only after acessoConfirma has
                        ' passed for "MOVIMENTAÇÃO DE COFRE" and before the form opens. If any of
                        ' them sets these members, moving these lines above the check or adding
                        ' another ComCLS call in between would change what the form receives.
                        ' CBool throws InvalidCastException on a value it cannot convert; the
                        ' Catch below then shows the message and the form never opens.
                        relatorio.arzIST = CBool(ComCLS.Retorno1)
                        ' The flags are paired by position: Retorno1 goes to arzIST, Retorno2 to
                        ' arzUPT and Retorno3 to arzDLT. Swapping two of these lines would hand
                        ' the form the wrong flag with no error raised.
                        relatorio.arzUPT = CBool(ComCLS.Retorno2)
                        relatorio.arzDLT = CBool(ComCLS.Retorno3)

                        ' ShowDialog comes after all three flags are assigned. A flag assigned
                        ' after this line would only take effect once the form had already been
                        ' closed.
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "TRANSFERENCIA DE PRODUTOS" has no accent, while reports 42 and 43 write
                ' TRANSFERÊNCIA. Although the words look alike, the three are separate literals.
                Case "69"
                    If ComCLS.acessoConfirma("TRANSFERENCIA DE PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Transferencia_Produtos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "70"
                    If ComCLS.acessoConfirma("DEMONSTRATIVO DE RESULTADOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_DRE
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "71"
                    ' Shares the "CONSUMO DE CLIENTES" permission with reports 29 and 33, so
                    ' access to this screen cannot be granted separately from them.
                    If ComCLS.acessoConfirma("CONSUMO DE CLIENTES", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Produtos_Clientes
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "72"
                    If ComCLS.acessoConfirma("RELATORIO REDUCAO Z", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Reducao_Z
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "73"
                    ' Report 73 reuses the "TAXA DE FRANQUIA" permission of report 8 while opening
                    ' a different form. The two cannot be permitted independently.
                    If ComCLS.acessoConfirma("TAXA DE FRANQUIA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_royalties_TalneLix
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                Case "74"
                    If ComCLS.acessoConfirma("VENDA DE PRODUTOS E ADICIONAIS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Vendas_Produtos_e_Adicionais
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "75"
                    If ComCLS.acessoConfirma("DESCIDA DE PRODUTOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioDescidaProdutos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' "FOLHA DE INVENTARIO" has no accent, while report 41 checks "LISTAGEM DE
                ' INVENTÁRIO" with one. These two inventory screens are checked under different
                ' names.
                Case "76"
                    If ComCLS.acessoConfirma("FOLHA DE INVENTARIO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Folha_de_Inventario
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "77"
                    ' Report 77 reuses the "VENDAS POR TERMINAL" permission of report 7, although
                    ' it opens a different form. A user allowed one is allowed both.
                    If ComCLS.acessoConfirma("VENDAS POR TERMINAL", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_RelatorioVendaAliquotaEfetiva
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "78"
                    If ComCLS.acessoConfirma("LISTAGEM DE ITENS COM NÚMERO DE IDENTIFICAÇÃO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_ListageNumeroIDentificacao
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                ' Report 79 opens FRM_Relatorio_ComodatoConsignacao_EmAtraso, and report 80 opens
                ' FRM_Relatorio_Comodato_Consignacao_Atraso. These are different classes whose
                ' names differ only in underscores and a word, each tied to its own literal, so
                ' check which one a change is meant for.
                Case "79"
                    If ComCLS.acessoConfirma("LISTAGEM DE CLIENTES COM DEVOLUÇÃO ATRASADA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_ComodatoConsignacao_EmAtraso
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "80"
                    If ComCLS.acessoConfirma("LISTAGEM DE COMODATO/CONSIGNAÇÃO EM ATRASO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Comodato_Consignacao_Atraso
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "81"
                    If ComCLS.acessoConfirma("LISTAGEM DE VENDAS SINTÉTICAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Venda_Sintetica
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "82"
                    If ComCLS.acessoConfirma("VENDAS DE COMBOS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Combos_Vendidos
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If

                Case "83"
                    ' Reports 83 and 84 open without an acessoConfirma call in this method.
                    Dim relatorio As New FRM_RelatorioProdutosVendidosPorSetor
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                Case "84"
                    Dim relatorio As New FRM_Relatorio_ProdutoHappyHour_Por_Hora
                    relatorio.ShowDialog()
                    relatorio.Dispose()

                Case "85"
                    ' Same argument pair as reports 35 and 86, with no acessoConfirma call in this
                    ' method.
                    TelaGeradorSped(False, Config.TemWEB)
                Case "86"
                    ' Same argument pair as reports 35 and 85, with no acessoConfirma call in this
                    ' method.
                    TelaGeradorPreSpedPisCofins(False, Config.TemWEB)

                Case "87"
                    ' Reports 87, 88 and 89 open without an acessoConfirma call in this method.
                    Dim relatorio As New FRM_Relatorio_Registro_Analitico_Movimento_Diario
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                Case "88"
                    Dim relatorio As New FRM_Ato_COTEPE_ICMS_35_2005
                    relatorio.ShowDialog()
                    relatorio.Dispose()
                Case "89"
                    Dim relatorio As New FRM_Relatorio_FidelidadeWeb
                    relatorio.ShowDialog()
                    relatorio.Dispose()

                Case "90"
                    ' When Config.Licenca_Debito_Automatico is False, nothing happens and no
                    ' message is shown. Report 90 is gated by that license flag rather than by
                    ' acessoConfirma in this method.
                    If Config.Licenca_Debito_Automatico = True Then
                        RelatorioDebitoAutomatico()
                    End If

                ' The trailing remark on this Case line is the only label inside the Select. The
                ' other numbers carry none, so the permission literal is the readable name for
                ' each branch.
                Case "91" ' Pedidos Online
                    If ComCLS.acessoConfirma("VENDAS DE PEDIDOS ONLINE", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Pedidos_Online
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
                ' "CONSUMO DE CLIENTES DETALHADO" is a different literal from "CONSUMO DE
                ' CLIENTES", so report 92 is not part of the group that reports 29, 33 and 71
                ' share. Report 92 is the highest number handled. Any other text in the column
                ' leaves the Select with no effect.
                Case "92"
                    If ComCLS.acessoConfirma("CONSUMO DE CLIENTES DETALHADO", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1, False) = False Then
                        MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, paf_nome)
                        Exit Sub
                    Else
                        Dim relatorio As New FRM_Relatorio_Consumo_Clientes_Detalhado
                        relatorio.ShowDialog()
                        relatorio.Dispose()
                    End If
            End Select
        Catch ex As Exception
            ' Exceptions from the permission check or the form constructors, including an
            ' InvalidCastException from the CBool conversions in report 68, end here. The message
            ' box carries no icon and the default title, unlike the denial boxes above. The method
            ' then returns with no report opened.
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


End Class
