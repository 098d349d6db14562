Imports System.IO
Imports ClassesMisterChefNet
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports System.Net.Mime
Imports System.Data.SqlClient


Partial Module FuncoesDados

#Region "PAGAMENTO"

    ''' <summary>
    ''' METODO PARA CHAMAR A TELA DE PAGAMENTO, ONDE TODAS AS RESPONSABILIDADES SERÃO FELITAS LA, EX: GERAR CUPOM, IMPRIMIR, FECHAR CONTA E ETC
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaPagamento(ByVal Mesa As String, ByVal Valor_Subtotal As String, ByVal Valor_Servico As String, ByVal Valor_Desconto As String, ByVal Valor_Total As String, ByVal PessoasCartao As String, ByVal TextoExibe As String) As Boolean
        Dim Retorno As Boolean = False
        ' Appends this routine's tag to the shared error-trace string. Nothing here removes it
        ' afterwards.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_TelaPagamento"
        Try
            Dim FRM_Pagamento As FRM_Pagamento = New FRM_Pagamento()
            ' Cleared before the dialog, so the flag only reflects what happens while this
            ' dialog is open.
            PedidoRecebidoOk = False
            ' UsarCLS.FrmVenda decides which fields are shown. A sale type not listed here
            ' keeps the form's defaults.
            Select Case UsarCLS.FrmVenda
                Case "Cartão"
                    FRM_Pagamento.nPessoasCartao = PessoasCartao
                    FRM_Pagamento.txtExibeMesa.Text = TextoExibe
                Case "Balcão"
                    ' Counter and delivery sales zero the module-level complement, so none is
                    ' added to subtotal or total. The other sale types keep whatever value it
                    ' already holds.
                    ValorComplementoConsumo = 0
                    FRM_Pagamento.txtExibeMesa.Text = TextoExibe
                    FRM_Pagamento.lblServico.Visible = False
                    FRM_Pagamento.txtServico.Visible = False
                Case "Mesa"
                    FRM_Pagamento.txtExibeMesa.Text = TextoExibe
                ' Credit sales do not fill txtExibeMesa, so TextoExibe is ignored for them.
                Case "Crédito"
                    FRM_Pagamento.lblAssinada.Enabled = False
                    FRM_Pagamento.txtAssinada.Enabled = False
                Case "Entrega"
                    ValorComplementoConsumo = 0
                    FRM_Pagamento.txtExibeMesa.Text = TextoExibe
                    ' For delivery the service caption reads "Entrega", but the service amount
                    ' is still added to the total.
                    FRM_Pagamento.lblServico.Text = "Entrega"
            End Select
            ' Mesa is passed as given. The other values are shown in the form's text boxes.
            FRM_Pagamento.teltatixNumero = Mesa
            ' The consumption complement is added to the displayed subtotal. Example: subtotal
            ' "10,00" with a complement of 0.5 shows 10,50.
            FRM_Pagamento.txtSubtotal.Text = FormatNumber(CDbl2(Valor_Subtotal) + ValorComplementoConsumo, 2)
            FRM_Pagamento.txtServico.Text = Valor_Servico
            FRM_Pagamento.txtDesconto.Text = Valor_Desconto
            ' Total = subtotal - discount + service + complement. Example: 10 - 2 + 1 + 0.5 =
            ' 9,50. Service and discount are shown above exactly as passed in, not
            ' reformatted.
            FRM_Pagamento.txtTotal.Text = FormatNumber(CDbl2(Valor_Subtotal) - CDbl2(Valor_Desconto) + CDbl2(Valor_Servico) + ValorComplementoConsumo, 2)

            FRM_Pagamento.ShowDialog()
            ' True means only that the dialog opened and closed without an exception. Whether
            ' the payment was received is in PedidoRecebidoOk, not in this return value.
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

#Region "PARCELAMENTO"

    ''' <summary>
    ''' METODO PARA CHAMA A TELA DE PARCELAMENTO DE PAGAMENTO DE CONTA
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaParcelasPagamento(ByVal ValorConta As String, ByVal NumeroParcelas As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "TelaParcelasPagamento"
        Try
            ' Função que chama a tela de parcelamento de pagamento de conta
            Dim FRM_Pagamento_Parcelas As FRM_Pagamento_Parcelas = New FRM_Pagamento_Parcelas()
            FRM_Pagamento_Parcelas.ValorTotalConta = ValorConta
            ' NumeroParcelas decides how many installment rows the form shows.
            FRM_Pagamento_Parcelas.NumeroLinhasVisivel = NumeroParcelas
            FRM_Pagamento_Parcelas.ShowDialog()
            ' ChequeArray is not reset here, so slot 1 holds whatever the dialog or an earlier
            ' call left in it. If the array is Nothing, the exception is caught and False is
            ' returned.
            If ChequeArray(1).ChequeValor <> "" Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

#End Region 'PARCELAMENTO

    ''' <summary>
    ''' METODO QUE IRÁ CHAMAR A TELA PARA O USUARIO ESCOLHER UM OU VÁRIOS CARTOES OU TICKETS PARA USAR NO RECEBIMENTO
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaEscolhaCartaoTicket(ByVal TipoTela As String, ByVal ValorConta As String, ByVal ValorCupom As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "TelaEscolhaCartaoTicket"
        Try
            Dim FRM_Pagamento_Escolha_Cartao_Ticket As New FRM_Pagamento_Escolha_Cartao_Ticket
            ' TipoTela also decides, below, which array is read for the result.
            FRM_Pagamento_Escolha_Cartao_Ticket.TipoTela = TipoTela
            FRM_Pagamento_Escolha_Cartao_Ticket.ValorCupom = ValorCupom
            FRM_Pagamento_Escolha_Cartao_Ticket.ValorConta = ValorConta
            ' ValorCupom and ValorConta are handed to the form as text, exactly as received.
            FRM_Pagamento_Escolha_Cartao_Ticket.ShowDialog()
            ' Any TipoTela other than "Cartão" is checked against the ticket array.
            If TipoTela = "Cartão" Then
                If CartaoArray(1).CartaoNome <> "" Then
                    Retorno = True
                Else
                    Retorno = False
                End If
            Else
                ' An empty name in slot 1 means no ticket was chosen.
                If InfosTicket(1).TicketNome = "" Then
                    Retorno = False
                Else
                    Retorno = True
                End If
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' METODO PARA INCLUIR UM ITEM COM O CODIGO E NOME DE TICKETS COM CONVENIO
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function GradeTicketTEFADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Nome As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' The name goes in the first column and the code in the first subitem. Image index
            ' 0 is used.
            Dim LinhaItemPesquisa As New ListViewItem(Nome, 0)
            LinhaItemPesquisa.SubItems.Add(Codigo)
            Controle.Items.Add(LinhaItemPesquisa)
            ' Scrolls to the row just added and selects it.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            ' Selects the new row, leaving any rows already selected as they are.
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' METODO QUE IRÁ PEGAR AS INFORMAÇÕES DOS CARTÕES E TICKETS ESCOLHIDOS PARA PEGAMENTO E COLOCAR NO CONTROLE
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function AddCartoesTicketsEscolhidos(ByVal Controle As System.Windows.Forms.ListView, ByVal TipoTela As String) As Boolean
        Dim Retorno As Boolean = False
        Dim cont As Integer
        Try

            Select Case TipoTela
                Case "Cartão"
                    ' Entries start at index 1. Entry 1 is always added, even when its name is
                    ' empty. The walk stops when the next slot (cont + 1) has an empty name,
                    ' or after 100 entries. So the array must hold a slot past the last one
                    ' filled, up to index 101.
                    For cont = 1 To 100 Step 1
                        If PreencheLista_Cartoes_Tickets_Escolhidos(Controle, "Cartão", CartaoArray(cont).CartaoNome, CartaoArray(cont).CartaoValor) = False Then
                            Retorno = False
                            ' Exit Function here returns the function's own default value
                            ' (False), not Retorno. Rows already added to the list stay in it.
                            Exit Function
                        Else
                            If CartaoArray(cont + 1).CartaoNome = "" Then
                                Exit For
                            End If
                        End If
                    Next
                ' Any TipoTela other than "Cartão" or "Ticket" adds nothing and still returns
                ' True.
                Case "Ticket"
                    For cont = 1 To 100 Step 1
                        If PreencheLista_Cartoes_Tickets_Escolhidos(Controle, "Ticket", InfosTicket(cont).TicketNome, InfosTicket(cont).TicketValor) = False Then
                            Retorno = False
                            Exit Function
                        Else
                            If InfosTicket(cont + 1).TicketNome = "" Then
                                Exit For
                            End If
                        End If
                    Next
            End Select
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' METODO PARA PREECHER A LISTA DOS CARTOES E TICKETS QUE LANÇAR PARA PAGAMENTO
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function PreencheLista_Cartoes_Tickets_Escolhidos(ByVal Controle As System.Windows.Forms.ListView, ByVal TipoC_T As String, ByVal Nome As String, ByVal Valor As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_PreencheLista_Cartoes_Tickets_Escolhidos"
        Try

            ' Columns are type, name and value, in that order.
            Dim LinhaItem As New ListViewItem(TipoC_T, 0)
            LinhaItem.SubItems.Add(Nome)
            ' An empty value stays empty instead of being passed to FormataPreco.
            If Valor <> "" Then
                LinhaItem.SubItems.Add(FormataPreco(Valor))
            Else
                LinhaItem.SubItems.Add(Valor)
            End If

            Controle.Items.Add(LinhaItem)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            ' Scrolls to and selects the row just added.
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function


    Public Function TelaSelecionaClientePagamento(ByVal OpTela As String, ByVal vlrPendura As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_TelaSelecionaClientePagamento"
        Try
            ' Função que chama a tela do cliente ao receber conta assinada, ou ligado a fidelidade ou cortesia e etc
            Dim FRM_Pagamento_Escolha_Cliente As New FRM_Pagamento_Escolha_Cliente
            ' The value is formatted with FormataPreco before it is shown. OperacaoFRM decides
            ' which result is checked below.
            FRM_Pagamento_Escolha_Cliente.txtValorPendura.Text = FormataPreco(vlrPendura)
            FRM_Pagamento_Escolha_Cliente.OperacaoFRM = OpTela
            FRM_Pagamento_Escolha_Cliente.ShowDialog()
            Select Case OpTela
                Case "Assinada"
                    ' Each operation reads its result from a different shared value set during
                    ' the dialog. An OpTela not listed here returns False.
                    If ArrayFiado(1).Codigo = "" Then
                        Retorno = False
                    Else
                        Retorno = True
                    End If
                Case "Cortesia"
                    ' An empty code in slot 1 means no courtesy client was chosen.
                    If InfosCortesia(1).CortesiaCod = "" Then
                        Retorno = False
                    Else
                        Retorno = True
                    End If
                Case "Desconto"
                    ' A discount of zero counts as no discount obtained.
                    If CDbl2(UsarCLS.DescontoObtido) = 0 Then
                        Retorno = False
                    Else
                        Retorno = True
                    End If
                Case "Fidelidade"
                    ' An empty client code means no loyalty client was chosen.
                    If ModuloClienteCodigo <> "" Then
                        Retorno = True
                    Else
                        Retorno = False
                    End If
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' MÉTODO PARA SOMAR APENAS CAMPOS DIGITADOS DE UMA TABELA, SE TIVER CAMPOS NULOS, O MÉTODO IGNORARÁ E/OU NÃO DARÁ MENSAGENS DE ERRO
    ''' </summary>
    ''' <param name="DSCalculo">Nome do DataSet ex: DS_Pagamento</param>
    ''' <param name="IndiceTabela">Número do Indice da Tabela (0,1,2...)</param>
    ''' <param name="IndiceCampo">Número do Indice da Coluna da Tabela (0,1,2...)</param>
    ''' <returns>Double</returns>
    Public Function RetornaTotalDataSet(ByVal DSCalculo As DataSet, ByVal IndiceTabela As Int32, ByVal IndiceCampo As Int32) As Double
        Dim Retorno As Double = 0
        Try
            ' MÉTODO PARA SOMAR APENAS CAMPOS DIGITADOS DE UMA TABELA, SE TIVER CAMPOS NULOS, O MÉTODO IGNORARÁ E/OU NÃO DARÁ MENSAGENS DE ERRO
            Dim i As Int32
            ' Fields that are DBNull are skipped. Any exception, such as a bad table or column
            ' index or a non-numeric value, makes the whole result 0 instead of a partial sum.
            ' Example: 10, DBNull, 2.5 gives 12.5.
            For i = 0 To DSCalculo.Tables(IndiceTabela).Rows.Count - 1 Step 1
                If IsDBNull(DSCalculo.Tables(IndiceTabela).Rows(i).Item(IndiceCampo)) = False Then
                    Retorno = Retorno + DSCalculo.Tables(IndiceTabela).Rows(i).Item(IndiceCampo)
                End If
            Next
        Catch
            Retorno = 0
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA PREENCHER A LISTA COM O VALOR RECEBIDOS NO FECHAMENTO DE CAIXA
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function PreencheListaValoresFechamento(ByVal Controle As System.Windows.Forms.ListView, ByVal Texto As String, ByVal Valor As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_PreencheListaValoresFechamento"
        Try
            ' Função que preenche a lista quando faz fechamento de caixa
            Dim LinhaItemPesquisa As New ListViewItem(Texto, 0)
            ' An empty value stays empty instead of being passed to FormataPreco.
            If Valor <> "" Then
                LinhaItemPesquisa.SubItems.Add(FormataPreco(Valor))
            Else
                LinhaItemPesquisa.SubItems.Add(Valor)
            End If
            Controle.Items.Add(LinhaItemPesquisa)
            ' Scrolls to and selects the row just added.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' ***********************************************************************
    ''' *                CONTROLE DE FECHAMENTO DE CAIXA                      *
    ''' ***********************************************************************
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaCaixaFechamento(ByVal Controle) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' A Return Nothing in a Boolean function returns False. Because these returns sit
            ' inside the Try, the Finally still runs ControleGaveta even when the pending-send
            ' check or the password fails.
            If ControleEnvioPendente() = False Then Return Nothing
            ' The password prompt comes after the pending-send check and before the drawer
            ' opens.
            If TelaPassword(False, "FECHAMENTO DE CAIXA", "Excluir", True) = True Then
                ' The drawer is opened only after the password is accepted, and before the
                ' closing form is shown.
                GavetaDinheito(Controle, False)
            Else
                Return Nothing
            End If
            Dim cont As Int32 = 0
' Retry point. The first exception from the closing form opens the form once more. A second
' exception is shown and logged, and the function returns False.
ErraNovamente:
            Try
                ' A new form instance is created on each try, including the retry.
                Dim FRM_Fechamento_Caixa_New As New FRM_Fechamento_Caixa_New()
                FRM_Fechamento_Caixa_New.ShowDialog()
                If FechouCaixaSucesso = True Then
                    Retorno = True
                Else
                    ' The result comes only from FechouCaixaSucesso after the form closes.
                    Retorno = False
                End If
            Catch ex As Exception
                If cont = 0 Then
                    cont = 1
                    GoTo ErraNovamente
                Else
                    UsarCLS.MontaMsgErro(ex.Message, True)
                    UsarCLS.MontaInsertErro(ex.Message)
                End If
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit path: success, the retry, an outer exception, or either early
            ' return above.
            ControleGaveta()
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA PEGAR O NOME DA FRAÇÃO E CONVERTER PARA DECIMAL
    ''' </summary>
    ''' <returns>String</returns>
    Public Function ConverteFracaoDecimal(ByVal ValorFracionado As String, ByVal ArredondarUmTerco As Boolean) As String
        ' Results are strings that use a comma as the decimal separator, so whatever parses
        ' them must accept a comma. Text that is not a listed fraction comes back unchanged.
        Dim Retorno As String = ""
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_ConverteFracaoDecimal"
        Try
            Select Case ValorFracionado
                Case "1/2"
                    Retorno = "0,5"
                Case "1/3"
                    ' With rounding, three thirds add up to 1,002 instead of 0,999. This lets
                    ' the parts cover the whole quantity.
                    If ArredondarUmTerco = True Then
                        Retorno = "0,334"
                    Else
                        Retorno = "0,333"
                    End If
                Case "1/4"
                    Retorno = "0,25"
                Case "2/3"
                    ' Two thirds is always 0,666, whatever ArredondarUmTerco says.
                    Retorno = "0,666"
                Case "3/4"
                    Retorno = "0,75"
                Case Else
                    Retorno = ValorFracionado
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Método para preencher a lista com os itens pesados ou vendido a granel
    ''' </summary>
    ''' <param name="Controle">Nome do Controle ex: txtLista</param>
    ''' <param name="Codigo">Código do Prato vendido a granel, ou pesado</param>
    ''' <param name="Nome">Nome do Prato vendido a granel, ou pesado</param>
    ''' <param name="QtdeDecimal">Quantidade do Prato vendido a granel, ou pesado</param>
    ''' <param name="QtdeFracionada">Quantidade em Fração do Prato vendido a granel, ou pesado ex: 1/2, 3/4</param>
    ''' <param name="Preco">Preço do Prato vendido a granel, ou pesado</param>
    ''' <returns>True ou False</returns>
    Public Function PreencheListaFracionados(ByVal Controle As System.Windows.Forms.ListView, ByVal Codigo As String, ByVal Nome As String, ByVal QtdeDecimal As String, ByVal QtdeFracionada As String, ByVal Preco As String, ByVal Obs As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "PreencheListaFracionados"
        Try
            ' Método para preencher a lista com os itens pesados ou vendido a granel

            Dim LinhaItemPesquisa As New ListViewItem(Codigo, 0)
            ' Name follows the code column.
            LinhaItemPesquisa.SubItems.Add(Nome)
            LinhaItemPesquisa.SubItems.Add(QtdeDecimal)
            LinhaItemPesquisa.SubItems.Add(QtdeFracionada)
            If Preco <> "" Then
                ' A non-empty unit price is formatted with FormataPreco.
                LinhaItemPesquisa.SubItems.Add(FormataPreco(Preco))
            Else
                LinhaItemPesquisa.SubItems.Add(Preco)
            End If
            ' Line total = decimal quantity × unit price. Example: "0,5" × "30,00" gives
            ' 15,00. Columns are code, name, decimal quantity, fraction, unit price, total,
            ' note, and readers index the subitems in that order.
            LinhaItemPesquisa.SubItems.Add(FormataPreco(CDbl2(QtdeDecimal) * CDbl2(Preco)))
            LinhaItemPesquisa.SubItems.Add(Obs)
            Controle.Items.Add(LinhaItemPesquisa)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA CHAMAR A TELA DE GERAR NOVOS CARTÕES
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaIntervaloCartao() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' A Return Nothing here returns False, the same as a refused password.
            If TelaPassword(False, "GERAR CARTÕES", "Visualizar", True) = False Then
                Return Nothing
            End If
            Dim FRM_Gerar_Cartoes As New FRM_Gerar_Cartoes()
            ' True is returned once the form closes, whether or not cards were created.
            FRM_Gerar_Cartoes.ShowDialog()
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Metodo para chamar a tela da Portaria
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaPortaria() As Boolean
        ' Uses the shared form held in the module field, not a new instance, so the field must
        ' be assigned before this call. On an exception the message is shown and the function
        ' returns False by default.
        Try
            FRM_Cadastro_Portaria.FrmLayout()
            FRM_Cadastro_Portaria.ShowDialog()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' MÉTODO PARA ADICIONAR O CARTÃO A LISTA DE BLOQUEADO
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function AdicionaListaBloqueado(ByVal Controle As System.Windows.Forms.ListView, ByVal Cartao As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "AdicionaListaBloqueado"
        Try
            Dim LinhaItemPesquisa As New ListViewItem(Cartao, 0)
            Controle.Items.Add(LinhaItemPesquisa)
            ' The card number is the only column. The new row is scrolled to and selected.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items.Item(Controle.Items.Count - 1).Selected = True
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA FAZER A PESQUISA DE CLIENTES
    ''' </summary>
    ''' <param name="Codigo">Codigo do Cliente</param>
    ''' <param name="Loja">Código da Loja</param>
    ''' <param name="Cartao">True = Ira Pesquisar o Código TELTATIX Relacionado ao Cliente, False = Ira Pesquisar o Código do Cliente</param>
    ''' <param name="CPF" >Pesquisa cpf do cliente</param>
    ''' <param name="CNPJ">Pesquisa cnpj do cliente</param>
    ''' <returns>True ou False</returns>
    Public Function TelaPesquisaCliente(ByVal Codigo As String, ByVal Loja As String, ByVal Cartao As Boolean, Optional ByVal CPF As String = "", Optional ByVal CNPJ As String = "") As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "TelaPesquisaClientes"
        Try
            Dim FRM_Pagamento_Pesquisa_Cliente As New FRM_Pagamento_Pesquisa_Cliente
            ' True looks up the card code linked to the client, and False looks up the client
            ' code. CPF and CNPJ default to empty.
            FRM_Pagamento_Pesquisa_Cliente.ProcuraCartaoTeltatix = Cartao
            FRM_Pagamento_Pesquisa_Cliente.CodigoInicioTeltatix = Codigo
            FRM_Pagamento_Pesquisa_Cliente.LojaInicioTeltatix = Loja
            FRM_Pagamento_Pesquisa_Cliente.CPFTeltatix = CPF
            FRM_Pagamento_Pesquisa_Cliente.CNPJTeltatix = CNPJ
            FRM_Pagamento_Pesquisa_Cliente.ShowDialog()
            ' UsarCLS.ClienteNumeroCFG is not cleared before the dialog. A non-empty value
            ' after it closes counts as a chosen client.
            If UsarCLS.ClienteNumeroCFG <> "" Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Método para chamar tela de eliminar cartão
    ''' </summary>
    ''' <param name="NºCartao">Numero do Cartão para inativar</param>
    ''' <returns>True ou False</returns>
    Public Function TelaEliminaCartao(ByVal NºCartao As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_TelaEliminaCartao"
        Try
            ' The confirmation comes before the password, so declining never prompts for a
            ' password. Deletion runs only after both are accepted.
            If MontaMsgBox("Deseja excluir o cartão " & NºCartao & " ?", 4, UsarCLS.paf_nome) = MsgBoxResult.No Then Return Nothing
            If TelaPassword(False, "EXCLUIR CARTÃO", "Visualizar", True) = False Then
                Return Nothing
            End If
            ' Gets both the local and the main connection strings, plus the TemWEB flag.
            If UsarCLS.EliminaCartao(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, NºCartao, UsarCLS.TemWEB) = False Then
                Return Nothing
            End If
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Método para chamar a tela de bloqueio de cartões
    ''' </summary>
    ''' <param name="NºCartao">Número do Cartão que será feito o Bloqueio</param>
    ''' <returns>True ou False</returns>
    Public Function TelaBloquearCartao(ByVal NºCartao As String) As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_BloquearCartao"
        Try
            ' Nothing is shown unless the password is accepted. The card number is filled in
            ' before the form opens.
            If TelaPassword(False, "BLOQUEIO DE CARTÕES", "Gravar", True) = False Then
                Return Nothing
            End If
            Dim FRM_Bloqueio2 As New FRM_Bloqueio2()
            FRM_Bloqueio2.txtNCartao.Text = NºCartao
            ' True is returned once the form closes, whether or not a block was saved.
            FRM_Bloqueio2.ShowDialog()
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Método para cobrar R$1,00 a cada Novo Cartão emitido
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function CobrarMultaCartao() As Boolean
        Dim Retorno As Boolean = False
        UsarCLS.RotinaErro = UsarCLS.RotinaErro + "_CobrarMultaCartao"
        Try
            Retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA MUDAR O LIMIRE OU CONSUMAÇÃO DO CARTÃO
    ''' </summary>
    ''' <param name="Limite">True ou False. True quando for limite, False quando for consumação</param>
    ''' <returns>True ou False</returns>
    Public Function TelaMudaLimiteConsumacao(ByVal NumeroCartao As String, ByVal Limite As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' The form is created before the prompts. Declining or failing the password
            ' returns False without showing it.
            Dim FRM_Muda_Consumacao As New FRM_Muda_Consumacao
            Select Case Limite
                Case True
                    ' Style 36 is Yes/No buttons (4) plus the question icon (32).
                    If MsgBox("Mudar o valor do limite do cartão " & NumeroCartao & " ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Return Nothing
                    End If
                    If TelaPassword(False, "MUDAR LIMITE", "Gravar", True) = True Then
                        FRM_Muda_Consumacao.TelaLimite = True
                    Else
                        Return Nothing
                    End If
                Case Else
                    If MsgBox("Mudar o valor da consumação do cartão " & NumeroCartao & " ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then
                        Return Nothing
                    End If
                    If TelaPassword(False, "MUDAR CONSUMAÇÃO", "Gravar", True) = True Then
                        ' The consumption screen opens only after the password is accepted.
                        FRM_Muda_Consumacao.TelaLimite = False
                    Else
                        Return Nothing
                    End If
            End Select
            ' The card number is set after the mode, and the mode is set only after the
            ' password is accepted.
            FRM_Muda_Consumacao.teltatixCartao = NumeroCartao
            FRM_Muda_Consumacao.ShowDialog()
            ' TrocouConsumacao is not cleared here, so it may still hold a value from an
            ' earlier call.
            If TrocouConsumacao = True Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Método para Tirar a Consumação de um Cartão
    ''' </summary>
    ''' <param name="nCartao">Número do Cartão</param>
    ''' <returns>True ou False</returns>
    Public Function TelaTiraConsumacao(ByVal nCartao As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Confirmation first, then password, then removal. Declining either one returns
            ' False.
            If MontaMsgBox("Tirar consumação do cartão " & nCartao & " ?", 4, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return Nothing
            End If
            If TelaPassword(False, "TIRAR CONSUMAÇÃO", "Gravar", True) = False Then
                Return Nothing
            End If
            ' Uses the module's ConexaoFuncoesDados connection, while the other card
            ' operations pass UsarCLS.ConexaoDadosLocal and UsarCLS.ConexaoDados.
            If UsarCLS.TirarConsumacao(ConexaoFuncoesDados, nCartao, False) = False Then
                Return Nothing
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' MÉTODO PARA TROCAR O SEXO
    ''' </summary>
    ''' <returns>True ou False</returns>
    Public Function TelaMudaSexo(ByVal NumeroCartao As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Confirmation first, then password, then the update. The result is whatever
            ' CartaoTrocaSexo returns.
            If MsgBox("Trocar o sexo do cartão " & NumeroCartao & " ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return Nothing
            End If
            If TelaPassword(False, "MUDAR SEXO", "Gravar", True) = False Then
                Return Nothing
            End If
            If UsarCLS.CartaoTrocaSexo(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, NumeroCartao) = True Then
                ' Returns exactly what the card update reports.
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Reads the whole file. Any failure, such as a missing file or denied access, returns "",
    ''' the same as an empty file. The reader is closed in every case.
    ''' </summary>
    Public Function Le_Arquivo_Texto_Completo(ByVal Arquivo As String) As String
        Dim Arquivos As StreamReader = Nothing
        Try
            Arquivos = New StreamReader(Arquivo)
            Return Arquivos.ReadToEnd()
        Catch ex As Exception
            Return ""
        Finally
            ' The reader may still be Nothing if opening the file failed.
            If Arquivos IsNot Nothing Then
                Arquivos.Close()
            End If
        End Try
    End Function

#End Region 'PAGAMENTO

End Module
