' Fills the reports form's help box with a Portuguese description of whichever report is focused
' in the second grid view. The single method reads the focused row's "Numero Relatorio" cell as
' display text and matches it against string literals from "1" up to "92". It writes the matching
' sentence into txtAjuda, or clears the box when nothing matches. It keeps no state besides the
' text it writes, so calling it again for a newly focused row always replaces what the box showed
' before. Any exception during the lookup is reported in a message box instead of being propagated
' to the caller.
Imports RenroNex
Imports TorneVan

Imports TalraRel.Objetos
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Objetos
Imports ClassesMisterChefNet.Metodos
Imports RenroNex.Metodos
Imports RenbeTia
Imports RalreTix.Models
Imports ClassesMisterChefNet.Objetos.Modelo

Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps the focused report number to its help text and returns nothing, so the only result is
    ''' txtAjuda.Text. The match uses the cell's display text, not its underlying value, so the
    ''' grid's formatting decides the key. A cell shown as "7" selects the seventh case, but one
    ''' shown as "07" or "7.0" matches no literal and ends in Case Else, which empties the box.
    ''' </summary>
    Private Sub AtualizaAjuda()
        ' Both the grid read and the assignment sit inside this block, so an exception from either
        ' reaches the handler below and does not escape the method.
        Try
            ' Every case compares strings, not numbers, so the order of the cases is only for
            ' reading. Each literal appears once, so at most one branch runs for any focused row.
            ' All keys are plain digits, so the module's text-comparison setting cannot change
            ' which branch is chosen.
            Select Case Me.GridView2.GetRowCellDisplayText(Me.GridView2.FocusedRowHandle, "Numero Relatorio")
                ' Three literals are joined with & across continued lines. The result is one
                ' sentence with no line breaks, because each piece ends in a space, as "do " and
                ' "NFD, " show. Line breaks in the box therefore come only from its own wrapping.
                Case "1" : txtAjuda.Text = "Vendas de produtos por grupo, subgrupo e forncedores por período. Opções dentro do " & _
                                            "relatório (1 - Para valores sem os produtos de cortesia / 2 - ECF / PED / NFD, " & _
                                            "podendo marcar qual das opções de venda deseja manter no relatório."

                Case "2" : txtAjuda.Text = "Exibe as comissões esperadas, realizadas, repiques e valores a serem pagos descontando o percentual da ficha do funcionário."

                ' Reports 1, 3, 30 and 54 each mention options for excluding courtesy items or
                ' splitting by cash register, operator and opening shift. These options are
                ' described here only; this method does not apply them.
                Case "3" : txtAjuda.Text = "Faturamento por período e forma de pagamento. Opções para valores sem cortesia, sem assinadas, sem sangria, por caixa, operador e período de abertura do caixa (manhã, tarde e noite)."


                Case "4" : txtAjuda.Text = "Exibe um relatório resumido a movimentação da loja. Contem faturamento bruto, líquido, serviço, ingressos, ticket médio, produtos vendidos, etc"

                ' Report 5 says signed-account credits are subtracted. That describes the report
                ' itself; this method only sets text.
                Case "5" : txtAjuda.Text = "Balancete contendo todas as receitas e despesas, por mês. Opção para valores sem sangria. Os valores de crédito de conta corrente assinada são abatidos."

                Case "6" : txtAjuda.Text = "Fluxo de caixa com contas a pagar e receber no período selecionado."

                Case "7" : txtAjuda.Text = "Vendas de produtos por grupo e subgrupo por período e terminal de venda. Opções dentro do relatório para vendas por terminais e caixas"

                Case "8" : txtAjuda.Text = "Vendas de produtos por loja e respectivas taxas de franquia para cobrança."

                Case "9" : txtAjuda.Text = "Exibe todos os cancelamentos de produtos feitos nas telas de vendas, por período selecionado."

                Case "10" : txtAjuda.Text = "Exibe os valores de entrada e saída de uma conta financeira."

                Case "11" : txtAjuda.Text = "Exibe os erros ocorridos no sistema."

                ' Report 12 states that products with a zero purchase or sale price are left out.
                ' That rule belongs to the report; the sentence must be updated by hand if the
                ' report's filter changes.
                Case "12" : txtAjuda.Text = "Exibe relatório de vendas do tipo CMV (custo da mercadoria vendida). Contém várias informações sobre venda e custo dos produtos. Os produtos que possuem preço de compra ou de venda igual a zero, não entram no relatório."

                Case "13" : txtAjuda.Text = "Exibe os gastos com produtos utilizados como composição de produtos."

                Case "14" : txtAjuda.Text = "Exibe relatório de vendas por grupos dia a dia."

                Case "15" : txtAjuda.Text = "Exibe relatório de compras de produtos agrupados por grupo,subgrupo e fornecedores. Opção para listar apenas bonificados."

                Case "16" : txtAjuda.Text = "Exibe relatório de compras de produtos diárias, sem agrupamento. Opção para listar apenas bonificados."

                Case "17" : txtAjuda.Text = "Exibe relatório de cálculo de preço médio no período selecionado, agrupado por grupo, subrupo ou fornecedor. Opção para calcular sem incluir os bonificados."

                Case "18" : txtAjuda.Text = "Exibe relatório de compras mensais, agrupado por fornecedor. Opção para os bonificados."

                Case "19" : txtAjuda.Text = "Exibe relatório de compras mensais, agrupado por produtos. Opção para os bonificados."

                Case "20" : txtAjuda.Text = "Exibe relatório de compras por número de pedido entregue e data da entrega, agrupado por data, pedido e fornecedor. Opção para os bonificados."

                Case "21" : txtAjuda.Text = "Exibe relatório de contas a pagar. Opção para atrasadas, pagas, número de controle, excluídas, em aberto e por várias datas."

                Case "22" : txtAjuda.Text = "Exibe relatório de contas a pagar por mês. Opção para data de emissão e vencimento."

                Case "23" : txtAjuda.Text = "Exibe relatório de estoque de produtos. Opção para ..."

                ' Reports 24 and 26 both mention 40- and 80-column layouts. The texts are
                ' independent literals, so changing one does not affect the other.
                Case "24" : txtAjuda.Text = "Exibe lista de produtos para venda. Opções em 40 e 80 colunas."

                Case "25" : txtAjuda.Text = "Exibe lista de produtos compostos. Opção para apenas processados."

                Case "26" : txtAjuda.Text = "Exibe lista de observações para venda. Opções em 40 e 80 colunas."
                Case "27" : txtAjuda.Text = "Exibe lista de cortesias, visualizando o consumo do cliente. Opções para totalizar ou individual."
                Case "28" : txtAjuda.Text = "Exibe lista de assinadas, visualizando o consumo do cliente. Opções para totalizar ou individual."
                ' Report 29 says its values are quantity times price without discounts or service
                ' surcharges. Report 92, further down, says its values include them. Keep each
                ' sentence matched to its own report.
                Case "29" : txtAjuda.Text = "Exibe lista de clientes classificando por consumo. Opções para valor de consumo. Os valores descritos são referentes a quantidade x preço,não incluindo (ou abatendo) eventuais descontos ou acréscimos de serviço"

                Case "30" : txtAjuda.Text = "Exibe produtos vendidos por setor de recebimento (Balcão, Mesa, Cartão e Entrega). Opções para valores sem cortesia, por caixa, operador e período de abertura do caixa (manhã, tarde e noite)."

                Case "31" : txtAjuda.Text = "Exibe descontos por setor de recebimento (Balcão, Mesa, Cartão e Entrega). Opções para valores por caixa e operador."

                Case "32" : txtAjuda.Text = "Exibe uma listagem das sangrias por período. Opções para valores por caixa e operador."

                Case "33" : txtAjuda.Text = "Exibe uma listagem dos clientes que consumiram um determinado produto."

                Case "34" : txtAjuda.Text = "Exibe uma listagem das franquias (lojas) e seus respectivos pontos por período."

                Case "35" : txtAjuda.Text = "Assistente de geração do arquivo Sintegra."

                Case "36" : txtAjuda.Text = "Exibe uma listagem com os tempos médios de entregas por bairro e outra por bairro e entregador"

                Case "37" : txtAjuda.Text = "Relatório comparativo entre o percentual esperado de gastos e o efetivamente realizado por data de emissão."

                Case "38" : txtAjuda.Text = "Exibe uma listagem dos pedidos de entrega que foram reimpressos."

                Case "39" : txtAjuda.Text = "Exibe uma listagem das contas canceladas."

                Case "40" : txtAjuda.Text = "Exibe uma listagem das saídas de almoxarifado realizadas em determinado período."

                Case "41" : txtAjuda.Text = "Exibe uma listagem dos inventários realizadas em determinado período."

                Case "42" : txtAjuda.Text = "Exibe uma listagem das transferências de estoques realizadas entre lojas."

                Case "43" : txtAjuda.Text = "Exibe uma listagem das transferências realizadas entre estoques."

                Case "44" : txtAjuda.Text = "Exibe uma listagem das diferenças de caixa."

                Case "45" : txtAjuda.Text = "Exibe uma listagem mostrando as diferenças entre o consumo real (valor inventáriado) de cada produto e o consumo teórico (vendas no sistema) em determinado período."

                Case "46" : txtAjuda.Text = "Exibe os valores dos creditos promoters e produtos vendidos pelo mesmo."

                Case "47" : txtAjuda.Text = "Exibe uma listagem dos produtos em estoque somados com as quantidades em estoque auxiliar."

                Case "48" : txtAjuda.Text = "Exibe uma listagem com a quantidade de vezes que uma mesa foi usada em determinado período e seu valor de faturamento."

                Case "49" : txtAjuda.Text = "Exibe o faturamento da casa (no período selecionado) dia a dia, dividido por manhã, tarde e noite."

                Case "50" : txtAjuda.Text = "Exibe a listagem dos fechamentos de caixas que foram importados em determinado período, com opção para detalhado onde exibirá também (operador, abertura, fechamento, troco, etc..."

                Case "51" : txtAjuda.Text = "Exibe uma listagem dos pontos de clientes no programa de fidelidade, agrupados por tipos de clientes."

                Case "52" : txtAjuda.Text = "Exibe uma listagem dos cheques recebidos por período, com seus respectivos detalhes."

                Case "53" : txtAjuda.Text = "Exibe uma listagem das produções de produtos realizadas em determinado período, com opção para detalhar também as perdas"

                Case "54" : txtAjuda.Text = "Exibe produtos vendidos por operador. Opções de agrupamento por caixa, período de abertura do caixa (manhã, tarde e noite), setor, data, etc."

                Case "55" : txtAjuda.Text = "Exibe uma análise de todas as entradas e saídas de determinado produto, por período."

                Case "56" : txtAjuda.Text = "Exibe uma listagem dos cupons que foram emitidos tanto no ECF quanto no modo emergencial."

                Case "57" : txtAjuda.Text = "Exibe uma listagem dos planos de contas cadastrados."

                Case "58" : txtAjuda.Text = "Exibe uma listagem dos fornecedores cadastrados."

                Case "59" : txtAjuda.Text = "Exibe uma listagem dos motivos de cancelamento cadastrados."

                Case "60" : txtAjuda.Text = "Exibe uma listagem dos funcionários cadastrados."

                Case "61" : txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa e data da venda."

                Case "62" : txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa."

                Case "63" : txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa, funcionário e data da venda."

                Case "64" : txtAjuda.Text = "Exibe uma listagem do fluxo de funcionários a cada meia hora do dia."

                ' Report 65 lists several document types joined by "e/ou". The literal is shown as
                ' written, including the slashes.
                Case "65" : txtAjuda.Text = "Exibe uma listagem dos cupons que foram emitidos no ECF e/ou PED e/ou NFD e/ou NF-e e/ou NFC-e e/ou SAT."

                Case "66" : txtAjuda.Text = "Exibe uma listagem dos produtos vendidos por hora. Opções de filtro por loja, data, caixa, período (manhã, tarde e noite), fornecedor, grupo e subgrupo."

                Case "67" : txtAjuda.Text = "Exibe o mapa resumo diário dos ECFs."

                Case "68" : txtAjuda.Text = "Exibe a movimentação dos cofres boca de lobo e troco."

                Case "69" : txtAjuda.Text = "Exibe os produtos transferidos entre as mesas"

                Case "70" : txtAjuda.Text = "Exibe um demonstrativo de resultados entre recebimentos e despesas."

                Case "71" : txtAjuda.Text = "Exibe os produtos consumidos por cliente."

                Case "72" : txtAjuda.Text = "Exibe informações das reduções Z impressas por período."

                Case "73" : txtAjuda.Text = "Calcula os royalties com base nas contas YF."

                Case "74" : txtAjuda.Text = "Exibe os produtos vendidos com os adicionais."


                ' The continued literal joins two pieces into a single sentence. The stray accent
                ' character inside the second piece is displayed exactly as it appears.
                Case "75" : txtAjuda.Text = "Exibe os produtos vendidos (Todos de compra e venda diretas e os Insumos, não entra produtos " & _
                    "compostos.), e possue dois campos para somar um ´valor percentual."

                Case "76" : txtAjuda.Text = "Exibe uma analise geral da movimentação do produto no estoque, consideranto o inventário."

                Case "77" : txtAjuda.Text = "Exibe um demonstrativo das vendas por alíquotas efetivas totalizando por Base de Cálculo do ICMS."

                Case "78" : txtAjuda.Text = "Exibe listagem de produtos com Indentificadores cadastrados, apresentado o status atual do produto/identificador e a data da última atualização."

                Case "79" : txtAjuda.Text = "Exibe listagem de clientes/pedidos com devolução em atraso, referentes as consignações e comodatos realizadas no pedido de vendas."

                Case "80" : txtAjuda.Text = "Exibe listagem de produtos/pedidos com devolução em atraso, referentes as consignações e comodatos realizadas no pedido de vendas."

                Case "81" : txtAjuda.Text = "Exibe as vendas sintéticas do período, apresentando os descontos concedidos e o total de vendas por produto. Filtros por modelo, área (das lojas) e subgrupo de produtos."

                Case "82" : txtAjuda.Text = "Exibe os combos vendidos por período e loja(s)."

                Case "83" : txtAjuda.Text = "Exibe as vendas por setor"

                Case "84" : txtAjuda.Text = "Exibe as vendas dos produtos Happy Hour"

                Case "85" : txtAjuda.Text = "Assistente de geração do arquivo SPED Fiscal – Ato Cotepe/ICMS 09/08 –Perfis A, B e C"

                ' Two sentences are joined into one string with a trailing space after the first,
                ' so the warning about the file layout reads as part of the same paragraph in the
                ' box.
                Case "86" : txtAjuda.Text = "Assistente de geração do arquivo Pré SPED PIS COFINS utilizado na integração com o sistema Fiscall Flex. " & _
                                            "Atenção: O arquivo gerado não corresponde ao layout do arquivo SPED PIS COFINS, este é um arquivo apenas informativo que pode ser utilizado em integrações."
                ' As in the other continued cases, the two pieces form one line of text. The space
                ' at the end of the first piece keeps "Valor Venda," and "Base" apart.
                Case "87" : txtAjuda.Text = "Exibe lista referente as vendas de NFCe e SAT com informações de CST/CSOSN, CFOP, Alíquota, Valor Venda, " & _
                                            "Base de Cálculo ICMS/ISS e Valor ICMS/ISS, totalizados pela combinação de CST/CSOSN, CFOP e Alíquota."

                ' The next literal after "87" is "89". A row whose number text is "88" therefore
                ' matches nothing here and falls to Case Else.
                Case "89" : txtAjuda.Text = "Exibe lista de pontos concedidos e pontos utilizados do Fidelidade Web no período pesquisado."

                Case "90" : txtAjuda.Text = "Exibe informações das remessas de débito automático enviados ao banco."

                ' Report 91 names four grouping choices inside the sentence. The method offers no
                ' grouping itself and only shows this description.
                Case "91" : txtAjuda.Text = "Exibe os produtos vendidos originados em sites de pedidos online em um período determinado pelo usuário, tendo a opção de agrupar por Data Caixa, Site, Cliente e Loja."
                ' This case and the previous one use single-line Case statements with no blank
                ' line between them. Layout has no effect on matching.
                Case "92" : txtAjuda.Text = "Exibe lista de clientes classificando por consumo. exibindo suas compras, PDV e NF-e. Os valores descritos são referentes a quantidade x preço, incluindo (ou abatendo) eventuais descontos ou acréscimos de serviço."
                ' Any text without a matching literal, such as "88", "93" or an empty string, sets
                ' the box to Nothing. This clears it, so the description of the previously focused
                ' report does not stay visible.
                Case Else : txtAjuda.Text = Nothing

            End Select
        Catch ex As Exception
            ' Only the exception's message is shown, not its type or stack. If the grid read
            ' fails, no assignment has run, so the box keeps the text it held before the call.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
