' Fills a help text box with a description of whichever report is selected in a grid on the
' reports form. The single method reads the report number shown in the focused grid row. It walks
' an If/ElseIf chain of the literal numbers "1" through "74" and writes the matching Portuguese
' description into txtAjuda. Any other text, including an empty cell, clears the box instead.
' GridView2 and txtAjuda are the only shared form state: the method reads the first and writes the
' second, depends on no earlier call, and reports failures in a message box rather than passing
' them on.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Refreshes txtAjuda from the current selection. It keeps no state of its own, so the text it
    ''' sets depends only on the focused row at the moment of the call, and repeated calls with the
    ''' same selection give the same result.
    ''' </summary>
    Private Sub AtualizaAjuda()

        ' Wraps the whole lookup so that an exception from reading the grid or setting the text
        ' ends in a message box instead of reaching the caller. If the read fails, no assignment
        ' runs and txtAjuda keeps whatever it showed before.
        Try

            ' Held as a String and compared against string literals below, so a match needs exact
            ' text equality. For example, "7" matches, but "07" or "7 " do not and fall through to
            ' the Else branch.
            Dim NumeroRel As String

            ' Takes the display text of the "Numero Relatorio" column in the focused row, meaning
            ' the cell as the grid formats it rather than its underlying value. A column format
            ' that changes how the number is shown, such as leading zeros or separators, would
            ' make every branch miss. The column name string must match the grid's column exactly.
            NumeroRel = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Numero Relatorio")

            ' The branches are tested top to bottom and the first equal literal wins. Each number
            ' from "1" to "74" appears once, so order does not change the outcome, but a late
            ' value such as "74" is first compared against all earlier literals. A new report
            ' needs one more ElseIf with an unused number, placed before the Else.
            If NumeroRel = "1" Then
                ' The description also lists options available inside the report (excluding
                ' courtesy items, and choosing among ECF, PED and NFD sales). If those options
                ' change in the report itself, this text has to be edited by hand, because nothing
                ' links the two.
                txtAjuda.Text = "Vendas de produtos por grupo, subgrupo e forncedores por período. Opções dentro do relatório (1 - Para valores sem os produtos de cortesia / 2 - ECF / PED / NFD, podendo marcar qual das opções de venda deseja manter no relatório."
            ElseIf NumeroRel = "2" Then
                txtAjuda.Text = "Exibe as comissões esperadas, realizadas, repiques e valores a serem pagos descontando o percentual da ficha do funcionário."
            ElseIf NumeroRel = "3" Then
                txtAjuda.Text = "Faturamento por período e forma de pagamento. Opções para valores sem cortesia, sem assinadas, sem sangria, por caixa, operador e período de abertura do caixa (manhã, tarde e noite)."
            ElseIf NumeroRel = "4" Then
                txtAjuda.Text = "Exibe um relatório resumido a movimentação da loja. Contem faturamento bruto, líquido, serviço, ingressos, ticket médio, produtos vendidos, etc"
            ElseIf NumeroRel = "5" Then
                txtAjuda.Text = "Balancete contendo todas as receitas e despesas, por mês. Opção para valores sem sangria. Os valores de crédito de conta corrente assinada são abatidos."
            ElseIf NumeroRel = "6" Then
                txtAjuda.Text = "Fluxo de caixa com contas a pagar e receber no período selecionado."
            ElseIf NumeroRel = "7" Then
                txtAjuda.Text = "Vendas de produtos por grupo e subgrupo por período e terminal de venda. Opções dentro do relatório para vendas por terminais e caixas"
            ElseIf NumeroRel = "8" Then
                txtAjuda.Text = "Vendas de produtos por loja e respectivas taxas de franquia para cobrança."
            ElseIf NumeroRel = "9" Then
                txtAjuda.Text = "Exibe todos os cancelamentos de produtos feitos nas telas de vendas, por período selecionado."
            ElseIf NumeroRel = "10" Then
                txtAjuda.Text = "Exibe os valores de entrada e saída de uma conta financeira."
            ElseIf NumeroRel = "11" Then
                txtAjuda.Text = "Exibe os erros ocorridos no sistema."
            ElseIf NumeroRel = "12" Then
                ' Worked trace: a focused row showing "12" fails the eleven earlier comparisons
                ' and lands here. The text tells the user that products with a purchase or sale
                ' price of zero are left out of the cost-of-goods-sold report.
                txtAjuda.Text = "Exibe relatório de vendas do tipo CMV (custo da mercadoria vendida). Contém várias informações sobre venda e custo dos produtos. Os produtos que possuem preço de compra ou de venda igual a zero, não entram no relatório."
            ElseIf NumeroRel = "13" Then
                txtAjuda.Text = "Exibe os gastos com produtos utilizados como composição de produtos."
            ElseIf NumeroRel = "14" Then
                txtAjuda.Text = "Exibe relatório de vendas por grupos dia a dia."
            ElseIf NumeroRel = "15" Then
                txtAjuda.Text = "Exibe relatório de compras de produtos agrupados por grupo,subgrupo e fornecedores. Opção para listar apenas bonificados."
            ElseIf NumeroRel = "16" Then
                txtAjuda.Text = "Exibe relatório de compras de produtos diárias, sem agrupamento. Opção para listar apenas bonificados."
            ElseIf NumeroRel = "17" Then
                txtAjuda.Text = "Exibe relatório de cálculo de preço médio no período selecionado, agrupado por grupo, subrupo ou fornecedor. Opção para calcular sem incluir os bonificados."
            ElseIf NumeroRel = "18" Then
                txtAjuda.Text = "Exibe relatório de compras mensais, agrupado por fornecedor. Opção para os bonificados."
            ElseIf NumeroRel = "19" Then
                txtAjuda.Text = "Exibe relatório de compras mensais, agrupado por produtos. Opção para os bonificados."
            ElseIf NumeroRel = "20" Then
                txtAjuda.Text = "Exibe relatório de compras por número de pedido entregue e data da entrega, agrupado por data, pedido e fornecedor. Opção para os bonificados."
            ElseIf NumeroRel = "21" Then
                txtAjuda.Text = "Exibe relatório de contas a pagar. Opção para atrasadas, pagas, número de controle, excluídas, em aberto e por várias datas."
            ElseIf NumeroRel = "22" Then
                txtAjuda.Text = "Exibe relatório de contas a pagar por mês. Opção para data de emissão e vencimento."
            ElseIf NumeroRel = "23" Then
                txtAjuda.Text = "Exibe relatório de estoque de produtos. Opção para ..."
            ElseIf NumeroRel = "24" Then
                ' The help texts for reports 24 and 26 both mention 40- and 80-column layouts.
                ' Like every description here, they are free text, so this method does not check
                ' that the report actually offers those layouts.
                txtAjuda.Text = "Exibe lista de produtos para venda. Opções em 40 e 80 colunas."
            ElseIf NumeroRel = "25" Then
                txtAjuda.Text = "Exibe lista de produtos compostos. Opção para apenas processados."
            ElseIf NumeroRel = "26" Then
                txtAjuda.Text = "Exibe lista de observações para venda. Opções em 40 e 80 colunas."
            ElseIf NumeroRel = "27" Then
                txtAjuda.Text = "Exibe lista de cortesias, visualizando o consumo do cliente. Opções para totalizar ou individual."
            ElseIf NumeroRel = "28" Then
                txtAjuda.Text = "Exibe lista de assinadas, visualizando o consumo do cliente. Opções para totalizar ou individual."
            ElseIf NumeroRel = "29" Then
                ' This description states how the report's values are computed: quantity times
                ' price, with discounts and service surcharges neither added nor subtracted. A
                ' change to that calculation would leave this text out of date.
                txtAjuda.Text = "Exibe lista de clientes classificando por consumo. Opções para valor de consumo. Os valores descritos são referentes a quantidade x preço,não incluindo (ou abatendo) eventuais descontos ou acréscimos de serviço"
            ElseIf NumeroRel = "30" Then
                ' Reports 3, 30 and 54 each mention filtering or grouping by the period in which
                ' the cash register was opened (morning, afternoon, night). Those three texts
                ' should stay consistent if that option changes.
                txtAjuda.Text = "Exibe produtos vendidos por setor de recebimento (Balcão, Mesa, Cartão e Entrega). Opções para valores sem cortesia, por caixa, operador e período de abertura do caixa (manhã, tarde e noite)."
            ElseIf NumeroRel = "31" Then
                txtAjuda.Text = "Exibe descontos por setor de recebimento (Balcão, Mesa, Cartão e Entrega). Opções para valores por caixa e operador."
            ElseIf NumeroRel = "32" Then
                txtAjuda.Text = "Exibe uma listagem das sangrias por período. Opções para valores por caixa e operador."
            ElseIf NumeroRel = "33" Then
                txtAjuda.Text = "Exibe uma listagem dos clientes que consumiram um determinado produto."
            ElseIf NumeroRel = "34" Then
                txtAjuda.Text = "Exibe uma listagem das franquias (lojas) e seus respectivos pontos por período."
            ElseIf NumeroRel = "35" Then
                txtAjuda.Text = "Assistente de geração do arquivo Sintegra."
            ElseIf NumeroRel = "36" Then
                txtAjuda.Text = "Exibe uma listagem com os tempos médios de entregas por bairro e outra por bairro e entregador"
            ElseIf NumeroRel = "37" Then
                txtAjuda.Text = "Relatório comparativo entre o percentual esperado de gastos e o efetivamente realizado por data de emissão."
            ElseIf NumeroRel = "38" Then
                txtAjuda.Text = "Exibe uma listagem dos pedidos de entrega que foram reimpressos."
            ElseIf NumeroRel = "39" Then
                txtAjuda.Text = "Exibe uma listagem das contas canceladas."
            ElseIf NumeroRel = "40" Then
                txtAjuda.Text = "Exibe uma listagem das saídas de almoxarifado realizadas em determinado período."
            ElseIf NumeroRel = "41" Then
                txtAjuda.Text = "Exibe uma listagem dos inventários realizadas em determinado período."
            ElseIf NumeroRel = "42" Then
                txtAjuda.Text = "Exibe uma listagem das transferências de estoques realizadas entre lojas."
            ElseIf NumeroRel = "43" Then
                txtAjuda.Text = "Exibe uma listagem das transferências realizadas entre estoques."
            ElseIf NumeroRel = "44" Then
                txtAjuda.Text = "Exibe uma listagem das diferenças de caixa."
            ElseIf NumeroRel = "45" Then
                txtAjuda.Text = "Exibe uma listagem mostrando as diferenças entre o consumo real (valor inventáriado) de cada produto e o consumo teórico (vendas no sistema) em determinado período."
            ElseIf NumeroRel = "46" Then
                txtAjuda.Text = "Exibe os valores dos creditos promoters e produtos vendidos pelo mesmo."
            ElseIf NumeroRel = "47" Then
                txtAjuda.Text = "Exibe uma listagem dos produtos em estoque somados com as quantidades em estoque auxiliar."
            ElseIf NumeroRel = "48" Then
                txtAjuda.Text = "Exibe uma listagem com a quantidade de vezes que uma mesa foi usada em determinado período e seu valor de faturamento."
            ElseIf NumeroRel = "49" Then
                txtAjuda.Text = "Exibe o faturamento da casa (no período selecionado) dia a dia, dividido por manhã, tarde e noite."
            ElseIf NumeroRel = "50" Then
                txtAjuda.Text = "Exibe a listagem dos fechamentos de caixas que foram importados em determinado período, com opção para detalhado onde exibirá também (operador, abertura, fechamento, troco, etc..."
            ElseIf NumeroRel = "51" Then
                txtAjuda.Text = "Exibe uma listagem dos pontos de clientes no programa de fidelidade, agrupados por tipos de clientes."
            ElseIf NumeroRel = "52" Then
                txtAjuda.Text = "Exibe uma listagem dos cheques recebidos por período, com seus respectivos detalhes."
            ElseIf NumeroRel = "53" Then
                txtAjuda.Text = "Exibe uma listagem das produções de produtos realizadas em determinado período, com opção para detalhar também as perdas"
            ElseIf NumeroRel = "54" Then
                txtAjuda.Text = "Exibe produtos vendidos por operador. Opções de agrupamento por caixa, período de abertura do caixa (manhã, tarde e noite), setor, data, etc."
            ElseIf NumeroRel = "55" Then
                txtAjuda.Text = "Exibe uma análise de todas as entradas e saídas de determinado produto, por período."
            ElseIf NumeroRel = "56" Then
                txtAjuda.Text = "Exibe uma listagem dos cupons que foram emitidos tanto no ECF quanto no modo emergencial."
            ElseIf NumeroRel = "57" Then
                txtAjuda.Text = "Exibe uma listagem dos planos de contas cadastrados."
            ElseIf NumeroRel = "58" Then
                txtAjuda.Text = "Exibe uma listagem dos fornecedores cadastrados."
            ElseIf NumeroRel = "59" Then
                txtAjuda.Text = "Exibe uma listagem dos motivos de cancelamento cadastrados."
            ElseIf NumeroRel = "60" Then
                txtAjuda.Text = "Exibe uma listagem dos funcionários cadastrados."
            ElseIf NumeroRel = "61" Then
                txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa e data da venda."
            ElseIf NumeroRel = "62" Then
                txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa."
            ElseIf NumeroRel = "63" Then
                txtAjuda.Text = "Exibe uma listagem dos produtos consumidos, agrupados por empresa, funcionário e data da venda."
            ElseIf NumeroRel = "64" Then
                txtAjuda.Text = "Exibe uma listagem do fluxo de funcionários a cada meia hora do dia."
            ElseIf NumeroRel = "65" Then
                txtAjuda.Text = "Exibe uma listagem dos cupons que foram emitidos no ECF e/ou PED e/ou NFD."
            ElseIf NumeroRel = "66" Then
                txtAjuda.Text = "Exibe uma listagem dos produtos vendidos por hora. Opções de filtro por loja, data, caixa, período (manhã, tarde e noite), fornecedor, grupo e subgrupo."
            ElseIf NumeroRel = "67" Then
                txtAjuda.Text = "Exibe o mapa resumo diário dos ECFs."
            ElseIf NumeroRel = "68" Then
                txtAjuda.Text = "Exibe a movimentação dos cofres boca de lobo e troco."
            ElseIf NumeroRel = "69" Then
                txtAjuda.Text = "Exibe os produtos transferidos entre as mesas"
            ElseIf NumeroRel = "70" Then
                txtAjuda.Text = "Exibe um demonstrativo de resultados entre recebimentos e despesas."
            ElseIf NumeroRel = "71" Then
                txtAjuda.Text = "Exibe os produtos consumidos por cliente."
            ElseIf NumeroRel = "72" Then
                txtAjuda.Text = "Exibe informações das reduções Z impressas por período."
            ElseIf NumeroRel = "73" Then
                txtAjuda.Text = "Calcula os royalties com base nas contas YF."
            ElseIf NumeroRel = "74" Then
                ' Highest number the chain recognises. Any report number above 74 reaches the Else
                ' branch until a branch is added for it.
                txtAjuda.Text = "Exibe os produtos vendidos com os adicionais."
            Else

                ' Reached for any text outside "1" to "74", such as an empty cell, "0" or "75".
                ' Assigning Nothing to a TextBox's Text leaves it empty, so help from the
                ' previously focused report does not stay on screen.
                txtAjuda.Text = Nothing

            End If


        Catch ex As Exception

            ' Shows only the exception message, with MsgBox's default button and title. The method
            ' then returns normally, so its caller cannot tell that the lookup failed.
            MsgBox(ex.Message)

        End Try

    End Sub
#End Region

End Class
