' Saves a guest's entry card on the door registration form, starting from an entry product code
' typed or picked in txtCodigoIngresso. CarregaProduto looks up that product, then CartaoFinaliza
' runs FrmValida and asks for confirmation. It then creates or updates the customer, optionally
' opens a credit sale to top up a prepaid balance, and updates or inserts the card record. After
' that it can print the card, marks the card used, posts the entry product to the card's tab and
' saves the photo. txtFidelidadeCopia carries the customer code from step to step, and arzGerado
' is reset after every attempt.
Imports System.Drawing.Imaging
Imports TalraRel.TecladoTouch
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports System.IO

Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"

#End Region

#Region "Grava Cartão"

    Private Sub txtCodigoIngresso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoIngresso.KeyDown

        Try

            ' Enter loads the typed product and saves straight away; the load result is not
            ' checked here, so an unknown code is stopped later in FrmValida by its "Produto não
            ' cadastrado" rule.
            If e.KeyValue = Keys.Enter Then

                txtCodigoIngresso.Enabled = False
                CarregaProduto()
                e.Handled = False
                LimpaeFoco(txtCodigoIngresso, False)
                FrmEvento()
                CartaoFinaliza()

            ElseIf e.KeyCode = Keys.Space Then

                txtCodigoIngresso.Enabled = False

                ' Space opens the menu picker instead, and the chosen code is read back from
                ' ArmazenaCodigoCardapio; an empty value means nothing was chosen, so the handler
                ' stops before any save.
                TelaCardapio(0, "Cardápio", False, False, "", False, "", Nothing, False)

                If ArmazenaCodigoCardapio <> "" Then

                    txtCodigoIngresso.Text = ArmazenaCodigoCardapio
                    FrmEvento()

                Else

                    LimpaeFoco(txtCodigoIngresso, False)
                    Exit Sub

                End If

                ' On this path an unknown or blank code stops the save here, before CartaoFinaliza
                ' is reached.
                If Not CarregaProduto() Then

                    LimpaeFoco(txtCodigoIngresso, False)
                    Exit Sub

                End If

                e.Handled = False
                LimpaeFoco(txtCodigoIngresso, False)
                FrmEvento()
                CartaoFinaliza()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the code is not blank and the sales-data procedure finds the product
    ''' for this store; any other outcome leaves the return value at False.
    ''' </summary>
    Private Function CarregaProduto() As Boolean

        CarregaProduto = False

        Try

            If Trim(txtCodigoIngresso.Text) = "" Then
                Exit Function
            End If

            If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " + crtTexto(txtCodigoIngresso.Text) + "," + C_numCampo(ConfigLoja, False), False) Then
                Exit Function
            End If

            ' Retorno1 holds the first requested field, the product name, and Retorno5 the fifth,
            ' the sale price. The price kept in Tag is later printed on the card and used as the
            ' price of the sold entry product.
            txtNomeIngresso.Text = ComCLS.Retorno1
            txtNomeIngresso.Tag = ComCLS.Retorno5

            CarregaProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only after every step succeeds and the form is erased. Any failed step exits
    ''' early and leaves the form filled, so the user can correct it and retry.
    ''' </summary>
    Private Function CartaoFinaliza() As Boolean

        CartaoFinaliza = False

        Try

            If FrmValida() = False Then
                Exit Function
            End If

            If MsgBox("Gravar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If

            Cursor = Cursors.WaitCursor
            FrmEvento()

            ' The number and RG loads must both succeed before anything is written; with a loyalty
            ' code filled in, the customer is also loaded and compared.
            If Not CarregaNumero(False) Then
                Exit Function
            End If

            If Not CarregaRG(False) Then
                Exit Function
            End If

            If txtFidelidade.Text <> "" Then

                If Not CarregaFidelidade(False) Then
                    Exit Function
                End If

                If Not ComparaCliente() Then
                    Exit Function
                End If

            End If

            ' CRIA AS VARIÁVEIS PARA CASO SEJA FIDELIDADE, VERIFICA QUAL O TIPO DE CONSUMAÇÃO

            Dim ConsumacaoHomem As String
            Dim ConsumacaoMulher As String

            ' The consumption values are strings. When charging is unchecked they become "0", and
            ' if configuration requires charging and the box is enabled, a supervisor password
            ' must first release it.
            If chkCobrarConsumacao.Checked Then
                ConsumacaoHomem = txtConsumHomem.Text
                ConsumacaoMulher = txtConsumMulher.Text
            Else
                If Config.Config_Cartao_Cobrar_Consumacao And chkCobrarConsumacao.Enabled Then
                    If Not TelaPassword(False, "LIBERAR CONSUMAÇÃO", "Gravar", True) Then
                        Exit Function
                    End If
                End If

                ConsumacaoHomem = 0
                ConsumacaoMulher = 0
            End If

            ' Retorno1 is cleared before the customer insert, whose new code is read back from
            ' Retorno1 just below.
            ComCLS.ZeraRetorno1()

            Cursor = Cursors.WaitCursor

            ' A filled loyalty code updates that customer. Without one, a customer is inserted
            ' only under the mailing-list or prepaid settings, and the new code becomes the
            ' customer code for the rest of the save.
            If Trim(txtFidelidade.Text) <> "" Then

                ' ATUALIZA OS DADOS

                If ComCLS.ClienteUpdatePortaria(Config.ConexaoDados, txtNome.Text, ArmazenaOperadorCliente, txtDDD.Text, txtTelefone.Text, txtEmail.Text, txtRG.Text, txtNascimento.Text, txtFidelidade.Text, ConfigLoja, AtualizarDadosCliente) Then

                    txtFidelidadeCopia.Text = txtFidelidade.Text

                Else

                    Exit Function

                End If

            Else

                ' CARTÃO FIDELIDADE OU PÓS PAGO

                If Config.Config_Cartao_Cadastrar_Clientes_Mala_Direta Or Config.Config_Cartao_Pre_Pago Then

                    If ComCLS.ClientePortariaInsert(txtNome.Text, lblBarraOperador.Text, txtDDD.Text, txtTelefone.Text, txtEmail.Text, txtRG.Text, txtNascimento.Text, True, chkHomem.Checked, ConfigLoja) Then

                        txtFidelidadeCopia.Text = ComCLS.Retorno1
                        ' Kept in txtFidelidade too, so a later save of the same form updates this
                        ' customer; its TextChanged handler would clear the customer fields.
                        RemoveHandler txtFidelidade.TextChanged, AddressOf txtFidelidade_TextChanged
                        txtFidelidade.Text = ComCLS.Retorno1
                        AddHandler txtFidelidade.TextChanged, AddressOf txtFidelidade_TextChanged

                    Else

                        Exit Function

                    End If

                End If

            End If

            ' SE FOR PRÉ PAGO CONFIRMA PARA COLOCAR DINHEIRO NO CARTÃO

            If Config.Config_Cartao_Pre_Pago Then

                ' On success Retorno1 holds the customer's current balance, which decides the
                ' prompt below and is handed to the credit form.
                If Not ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " + C_numCampo(txtFidelidadeCopia.Text, False) + "," + C_numCampo(ConfigLoja, False), False, True) Then
                    Exit Function
                End If

                ' These module-level values tell the credit form which customer and store to
                ' credit.
                ModuloClienteCodigo = txtFidelidadeCopia.Text
                ModuloClienteLoja = ConfigLoja

                Dim ret As String

                If C_dblCampo(ComCLS.Retorno1) <= 0 Then
                    ' OkCancel (1) plus AbortRetryIgnore (2) equals 3, the Yes/No/Cancel style, so
                    ' the user sees Yes, No and Cancel.
                    ret = MsgBox("Adicionar saldo para o cliente ?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, Config.paf_nome)
                Else
                    ret = MsgBox("O Cliente já possui saldo de R$ " + FormataPreco(ComCLS.Retorno1) + vbCr + "Deseja adicionar mais ?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, Config.paf_nome)
                End If

                ' Cancel abandons the whole save, No skips the top-up and goes on to record the
                ' card, and any other answer opens the credit sale.
                Select Case ret
                    Case Is = MsgBoxResult.Cancel
                        Exit Function

                    Case Is = MsgBoxResult.No
                        GoTo OtherGrava

                    Case Else
                        ' ARMAZENA NO ARRAY PARA TRANSFERIR OS DADOS PARA O FORMULÁRIO DE CRÉDITOS / DÉBITOS

                        ArrayFiado(1).Saldo = ComCLS.Retorno1

                        ' The current screen state is saved before the modal credit form and
                        ' restored after it; a failure on either side stops the save.
                        If Not ArmazenaTelaOriginal() Then
                            Exit Function
                        End If

                        ComCLS.FrmVenda = "Crédito"
                        ArmazenaTextoMesa = "Crédito Cliente: " + txtFidelidadeCopia.Text

                        ' The sale totals are zeroed and a new sale Guid is set after FrmLoad, so
                        ' each top-up starts as a separate empty sale.
                        FRM1.FrmLoad()

                        FRM1.nPessoasCartao = 0
                        FRM1.arzNumero = ""

                        FRM1.txtSubtotal.Text = FuncoesDados.FormataPreco(0)
                        FRM1.txtServico.Text = FuncoesDados.FormataPreco(0)
                        FRM1.txtDesconto.Text = FuncoesDados.FormataPreco(0)
                        FRM1.txtTotal.Text = FuncoesDados.FormataPreco(0)

                        FRM1.GuidVendaGravar = Guid.NewGuid()

                        FRM1.ShowDialog()

                        If Not VoltaTelaOriginal() Then
                            Exit Function
                        End If

                        ' If the credit sale was not received, the card is not recorded.
                        If PedidoRecebidoOk = False Then
                            Exit Function
                        End If

                End Select

            End If

OtherGrava:

            ' Both branches reach the same result: a card already in Cartoes Gerados is updated
            ' (UsaCad) and any other card is inserted (InsereCad); only the jump used differs. A
            ' non-numeric card number makes CDbl throw, and the message is shown by the Catch.
            If arzGerado Then

                If ComCLS.ProcuraCampos1("Cartão", Config.ConexaoDados, "SELECT Cartão FROM [Cartoes Gerados] WHERE Cartão = " &
                                         crtTexto(CDbl(txtCartao.Text)), False) Then

UsaCad:
                    ' ATUALIZA O CARTÃO JÁ EMITIDO

                    Dim UsaFoto As Boolean = False

                    ' The update flags the photo only when photos are enabled for the door and an
                    ' image is loaded.
                    If Config.Config_Cartao_Foto_Portaria Then

                        If pboxFoto.Image IsNot Nothing Then

                            UsaFoto = True

                        End If

                    End If

                    If ComCLS.CadastroPortariaUpdate(Config.ConexaoDados, C_dblCampo(txtCartao.Text), txtRG.Text, txtNome.Text, txtNascimento.Text, chkHomem.Checked, txtFidelidadeCopia.Text, False, txtDDD.Text, txtTelefone.Text, lblBarraOperador.Text, ConsumacaoHomem, ConsumacaoMulher, UsaFoto, ConfigLoja) Then


                    Else

                        Exit Function

                    End If

                Else

                    GoTo InsereCad

                End If

            Else

                If ComCLS.ProcuraCampos1("Cartão", Config.ConexaoDados, "SELECT Cartão FROM [Cartoes Gerados] WHERE Cartão = " &
                                         crtTexto(CDbl(txtCartao.Text)), False) Then

                    GoTo UsaCad

                Else

InsereCad:
                    ' INSERE UMA NOVA DATA

                    Dim validacartao As Boolean
                    ' The flag passed to the insert is the inverse of the micro-terminal
                    ' validation setting: True when that setting is off.
                    If Config.Config_Cartao_Validar_Cartao_Micro_Terminal = False Then

                        validacartao = True

                    Else

                        validacartao = False

                    End If

                    If Not ComCLS.CadastroPortariaInsert(Config.ConexaoDados, txtRG.Text, C_dblCampo(txtCartao.Text), txtNome.Text, txtNascimento.Text, chkHomem.Checked,
                                                         Config.Config_Limite_Homem, txtFidelidadeCopia.Text, False, chkCobrarConsumacao.Checked,
                                                         ConsumacaoHomem, ConsumacaoMulher, txtTelefone.Text,
                                                         txtDDD.Text, lblBarraOperador.Text,
                                                         ConfigLoja, Config.Config_Cartao_Pre_Pago,
                                                         validacartao) Then Exit Function

                End If

            End If

            ' SE FOI SELECIONADO IMPRESSÃO DO CARTÃO ( PARAMETROS )
            If ReadConfig("Cadastro Portaria", "Imprime", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then

                ' A missing ini key reads as "0", so printing stays off. The printed consumption
                ' is the value that matches the chosen sex; for a woman with charging unchecked it
                ' is "0".
                Dim ImpressaoCarta As String

                If chkHomem.Checked Then
                    ImpressaoCarta = ConsumacaoHomem
                Else
                    ImpressaoCarta = ConsumacaoMulher
                End If

                If Not ComCLS.ZebraImprimeCartao(Config.ConexaoDados, "CODIGO BARRAS", "C:\ms\dravedex\dravedex.ini", txtNome.Text, ImpressaoCarta, txtNomeIngresso.Tag, txtCartao.Text, Now, Config.ConfigUsuarioNome) Then
                    Exit Function
                End If

            End If

            ' SEMPRE MARCA O CARTÃO COMO USADO

            If Not ComCLS.PortariaUpdateProduto(Config.ConexaoDados, C_dblCampo(txtCartao.Text), False, Now, txtFidelidadeCopia.Text, ConfigLoja) Then
                Exit Function
            End If

            ' SE FOR COBRADO INGRESSOS SERÁ LANÇADO NA MESA

            If Trim(txtNomeIngresso.Text) <> "" Then

                ' Sells one unit of the entry product on the card's open tab. The item counter is
                ' the card's current maximum plus one, so a card whose highest item is 3 gets item
                ' 4.
                If Not ComCLS.VendeProdutoMovimento(Config.ConexaoDados, False, C_dblCampo(txtCartao.Text), Config.ConfigUsuarioCodigo, txtCodigoIngresso.Text, "1", txtNomeIngresso.Tag, Nothing, "MESA ABERTA", Nothing, Config.ConfigPeriodo, Nothing, Nothing, Nothing, Nothing, Config.ConfigUsuarioNome, Config.TerminalNumero, False, C_dblCampo(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, C_dblCampo(txtCartao.Text))) + 1, "", "", "", False, Nothing, txtFidelidadeCopia.Text, Nothing, Nothing, Nothing, False, Nothing, False, Nothing, ConfigLoja, False, ConfigLoja, ComCLS.UsandoECF, False, Config.Config_Data_Movimento_ECF, True, Config.Config_Cartao_Happy_Hour, Config.Config_Vendas_Cobrar_Servico, False, 0, True, "", "", Nothing, Nothing, 0, Nothing, Nothing, Nothing, 0, 0, 0, False, False, False, Nothing) Then
                    Exit Function
                End If

                ' ENCERRA O CARTÃO PARA SER IMPRESSO A PRÉ CONTA

                ClassesDraveDex.Pdv.Pdv.EncerrarPedido(Config.ConexaoDados, C_dblCampo(txtCartao.Text), Config.TerminalNumero)

            End If

            ' GRAVA A FOTO

            If pboxFoto.Image IsNot Nothing Then

                ' verifica se o cliente existe

                Dim codigocli As Integer

                ' The photo is saved as JPEG bytes in memory, then stored against the customer
                ' found by exact name and store. Quotes are doubled for the query, so O'Neil is
                ' searched as O''Neil.
                Dim stream As New MemoryStream()
                pboxFoto.Image.Save(stream, ImageFormat.Jpeg)
                Dim bytes() As Byte = stream.ToArray

                If ComCLS.ProcuraCampos1("Código Cliente", Config.ConexaoDados, "SELECT * FROM Clientes WHERE [NOME CLIENTE]='" + txtNome.Text.Trim.Replace("'", "''") + "' AND Loja=" + ConfigLoja, False) Then

                    codigocli = ComCLS.Retorno1

                    ' If no customer matches the name, the photo is skipped and the save still
                    ' counts as successful.
                    If Not ComCLS.SalvaImagem(bytes, codigocli, ConfigLoja) Then
                        Exit Function
                    End If

                End If

            End If

            ' TAG DE SUCESSO

            FrmErase()

            ' The picture box is cleared separately from FrmErase so the next guest starts without
            ' a photo.
            pboxFoto.Image = Nothing

            CartaoFinaliza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, successful or not, so the next save starts with arzGerado off
            ' and the normal cursor.
            arzGerado = False
            Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order; the first failure shows its message, moves focus to the field
    ''' concerned and returns False.
    ''' </summary>
    Private Function FrmValida() As Boolean

        FrmValida = False

        Try

            ' VERIFICA SE O RG É OBRIGATÓRIO

            If Config.Config_Cartao_RG_Obrigatorio_Portaria And txtRG.Text = "" Then
                MsgBox("O RG é obrigatório !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtRG.Focus()
                Exit Function
            End If

            If txtCartao.Text = "" Then
                MsgBox("Cartão em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCartao.Focus()
                Exit Function
            End If

            If txtNome.Text = "" Then
                MsgBox("Nome em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If

            'verifica se a data de nascimento é valido

            If Not txtNascimento.Text = "" And Not IsDate(txtNascimento.Text) Then
                MsgBox("Data de nascimento inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNascimento, True)
                Exit Function
            End If

            'Verifica a data de nascimento

            If txtNascimento.Text = "" And Config.Config_Cartao_Controle_Menor_Idade Then
                MsgBox("Data de nascimento obrigatória !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNascimento, True)
                Exit Function
            End If

            ' Any birth date beginning with "29/02", such as 29/02/2000, is rejected even though
            ' it is a real date.
            If txtNascimento.Text <> "" AndAlso Mid(txtNascimento.Text, 1, 5) = "29/02" Then
                MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNascimento, False)
                Exit Function
            End If

            'verifica obrigatoriendade do telefone

            If Config.Config_Cartao_Cadastrar_Clientes_Mala_Direta Then
                If txtTelefone.Text = "" Then
                    MsgBox("O Telefone é obrigatório !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtTelefone.Focus()
                    Exit Function
                End If
            End If

            'verifica se o e-mail é válido

            If txtEmail.Text <> "" Then
                ' No message is shown here when the e-mail fails ValidaEMail; only the focus
                ' moves.
                If Not ComCLS.ValidaEMail(txtEmail.Text) Then
                    txtEmail.Focus()
                    Exit Function
                End If
            End If


            ' One of the two sex boxes must be checked; which one decides the consumption value
            ' printed later.
            If Not chkHomem.Checked And Not chkMulher.Checked Then
                MsgBox("Escolhe o sexo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkHomem, False)
                Exit Function
            End If

            If txtCodigoIngresso.Text <> "" And txtNomeIngresso.Text = "" Then
                MsgBox("Produto não cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigoIngresso.Focus()
                Exit Function
            End If

            ' An entry product is required only when the setting asks for it and no generated
            ' entry name is present either.
            If Trim(txtNomeIngresso.Text) = "" And Config.Config_Cartao_Ingresso_Obrigatorio_Portaria And Trim(txtNomeIngressoGerado.Text) = "" Then
                MsgBox("O ingresso é obrigatório !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigoIngresso.Focus()
                Exit Function
            End If

            FrmValida = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Class
