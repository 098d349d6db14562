' Helpers for a restaurant sales screen. They cancel items on a table and issue the matching
' fiscal document through an ECF printer, a G-ECF, or an emergency BNF form. They also edit a
' product's observation text when a condiment is removed, reading order rows from a ListView where
' column 6 holds the item counter and column 11 marks a product ("0") or a complement ("1"). Other
' helpers open the delivery customer and payment dialogs and turn a minute count into HH:MM. Query
' results pass through ComCLS.Retorno1, so each read of it must directly follow the CampoOptional
' call that filled it, and the ECF_OK flag is shared across calls.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.String
Imports System.Drawing.Printing
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados
Imports TalraRel.Util.Conversoes.Converters
Imports RalreTix.Models
Imports Utilitarios = RalreTix.Models.Utilitarios
Imports ClassesMisterChefNet.Configuracoes

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Shows the standard explanation screen titled "Cancelamentos". On confirmation it runs
    ''' FrmEvento and appends a space plus ClasseFuncoesGerais.arzExpliquePadrao to the caller's
    ''' text through ByRef. Otherwise no Return runs, so the result is the Boolean default False and
    ''' itemExplique is left unchanged.
    ''' </summary>
    Private Function TelaMotivoCancelamentoShow(ByRef itemExplique As String) As Boolean
        If TelaExpliquePadrao("Cancelamentos", "", "") = True Then
            FrmEvento()
            itemExplique += " " & ClasseFuncoesGerais.arzExpliquePadrao
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns True when there is nothing to do or the cancellation path ends normally, and False
    ''' when a database step fails. cancelouCupomECF is set only after a fiscal cancellation
    ''' document was emitted and the cancelled products were processed.
    ''' </summary>
    Public Function ProdutoCancelaVendaImprime(ByVal NumMesa As String, ByVal TelaTP As String, Optional ByRef cancelouCupomECF As Boolean = False, Optional GuidVenda As String = Nothing) As Boolean
        Try
            ' Counter and contingency screens skip the whole process and return True.
            If InStr(TelaTP, "Balcão") = 0 And (InStr(TelaTP, "Contingência") = 0) Then
                ' Reads the highest item counter still on the table into ComCLS.Retorno1. A zero
                ' or empty result means no active items remain, which is the only case handled
                ' below.
                If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT MAX([Contador Inteiros]) as [Contador] FROM [Movimentação] WHERE [mEsa] = " & C_numCampo(NumMesa), , , "Contador") = False Then Return False
                If C_dblCampo(ComCLS.Retorno1) = 0 Then
                    If ComCLS.UsandoECF Then
                        ' Restaurant-mode ECF outside the special regime cancels the coupon
                        ' directly. Any failure there returns False without clearing the table's
                        ' group number.
                        If Config.Config_Perifericos_ECF_Restaurante = True And Config.Config_Vendas_Regime_Especial = False And ECF_OK = True Then
                            If UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, NumMesa, ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) = True Then GoTo FimCancela
                            Return False
                        Else
                            ' Checks whether this table has pending rows in [Pedidos Cancelados
                            ' ECF]. With none, control drops to FimCancela.
                            If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [mEsa] FROM [Pedidos Cancelados ECF] WHERE [mEsa] = " & C_numCampo(NumMesa), , , "mEsa") = False Then Return False
                            If C_dblCampo(ComCLS.Retorno1) <> 0 Then
                                If Config.Config_Perifericos_Serie_ECF.Trim = "" And Not Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                                    ' Repeats the printer check while it succeeds, the serial
                                    ' number is still blank and the user asks to retry. Answering
                                    ' No ends the loop.
                                    While TelaChecaECF(False, False) = True AndAlso (Config.Config_Perifericos_Serie_ECF.Trim = "" AndAlso MsgBox("Erro ao verificar o ECF, tentar novamente ?", vbQuestion + vbYesNo, Config.paf_nome) = vbYes)
                                    End While
                                End If
                                ' Delivery sales skip the table conference report and go straight
                                ' to the cancellation document.
                                If LCase(TelaTP) <> "entrega" Then
                                    Sleep(1500)
                                    If ComCLS.ContaNumeroImprime(Config.ConexaoDados, NumMesa, TelaTP, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", "Rot: 2", 0, Nullo, Config.ConfigUsuarioNome, 0, Config.TerminalNumero, Nullo, Config.ConfigEstado, ECF_OK, False, Nullo, Nullo, Nullo, Nullo, Nullo, False, False, TemBNF) = False Then msgCancela(True) : GoTo FimCancela
                                    If UsarECF.AtualizaCOOCERConta(Config.ConexaoDados, NumMesa, "C:\ms\misterchefnet\misterchefnet.ini", Config.ConfigEstado, ECF_OK, TemBNF) = False Then msgCancela(True) : GoTo FimCancela
                                    ' With no conference text there is nothing to print, so the
                                    ' printer is treated as unavailable and the BNF contingency
                                    ' path is used.
                                    If Strings.Trim(ComCLS.TextoCaixaECF) = "" Then ECF_OK = False : GoTo ContingenciaECF
                                    If ECF_OK = True Then If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "CONFER. DE MESA", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, , ComCLS.Verifica_GECF_Remoto) = False Then GoTo FimEmergencial
                                End If
                                Sleep(1500)
                                ' A G-ECF records event "0020" in the database instead of printing
                                ' a cancellation coupon. Even on success it jumps to FimCancela,
                                ' so CancelaProdutoCanceladoECF is not called and cancelouCupomECF
                                ' stays False on this branch.
                                If Config.Config_Perifericos_Modelo_ECF.Equals("G-ECF") Then
                                    If UsarECF.ValidaGECF(True) = False Then
                                        msgCancela(True) : GoTo FimCancela
                                    End If
                                    If ComCLS.GravaBancoGECF(Config.ConexaoDados, False, "0020", Now, "", "", Config.ConexaoDadosLocal, False, False, , 0, 0, 0, 0, 0, 0, 0, 0, False, NumMesa, , , , , TelaTP, , 0, False, , , False, 0, 0, False, , False, "0", "0", "0", , , , , , , , , GuidVenda, "0", , False, "Cartao") = False Then msgCancela(True)
                                    GoTo FimCancela
                                Else
                                    ' A classic ECF prints the cancellation coupon. A print
                                    ' failure leads to the emergency choice below.
                                    If UsarECF.CupomImprimeCancelaECF(Config.Config_Perifericos_Modelo_ECF, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, NumMesa, Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.TerminalNumero, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, , ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal) = False Then GoTo FimEmergencial
                                End If
                                GoTo fimEmitiuCupom
' Emergency mode is offered only when TemBNF is True. Otherwise the user is warned that cancelled
' items accumulate for the next sale, and the table is finalised.
FimEmergencial:
                                If TemBNF() Then
                                    ECF_OK = False
                                Else
                                    msgCancela(True) : GoTo FimCancela
                                End If
                                ' Answering Yes marks ECF_OK False and continues into the BNF
                                ' emission. The message reminds the operator to record the
                                ' documents in the RUDFTO book.
                                If MsgBox("Problemas com o ECF, deseja operar no modo emergencial ?" & vbCr & vbCr & "Caso escolha sim, não esqueça de anotar os documentos emitidos no seu livro RUDFTO !", vbQuestion + vbYesNo, "ECF") = vbNo Then msgCancela(True) : GoTo FimCancela
ContingenciaECF:
                                ' Asks for the fiscal note number, then emits the BNF form using
                                ' ComCLS.NumeroBNF. A failure in either step skips the product
                                ' cancellation.
                                If TelaNotaFiscalNumero(False, False) = False Then msgCancela(True) : GoTo FimCancela
                                If ComCLS.EmiteImpressoBNF(NumMesa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Config.ConexaoDados, Config.ConexaoDadosLocal, ComCLS.NumeroBNF, 0, Config.CaixaNumero, "", "", 0, 0, 0, 0, 0, 0, 0, 0, 0, 999, "S") = False Then msgCancela(True) : GoTo FimCancela
fimEmitiuCupom:
In2_Box:
                                ' Reached after a printed coupon or a BNF. A database failure here
                                ' returns False before the table group is deleted.
                                If ComCLS.CancelaProdutoCanceladoECF(NumMesa, Config.ConexaoDados, False) = False Then
                                    Return False
                                Else
                                    cancelouCupomECF = True
                                End If
                            End If
                        End If
                    Else
                        ' Without an ECF, the cancelled products are processed with no fiscal
                        ' document.
                        If ComCLS.CancelaProdutoCanceladoECF(NumMesa, Config.ConexaoDados, False) = False Then Return False
                    End If
FimCancela:
                    ' Every path reaching this label clears the table's group number. A failure
                    ' here still returns False.
                    If ComCLS.NumeroGroupDeleta(NumMesa, Config.ConexaoDados, False) = False Then Return False
                End If
            End If
            Return True
        Catch ex As Exception
            ' No Return runs after the log call, so any exception yields False.
            ComCLS.cErro.GravaLogErro(ex)
        End Try
    End Function

    ''' <summary>
    ''' Selects the row at Index only when it exists. An index past the end selects nothing but
    ''' still returns True, while a negative index throws and returns False after the message.
    ''' </summary>
    Private Function ListaIndexSet(ByVal Controle As ListView, ByVal Index As Integer) As Boolean
        Dim ok As Boolean = False
        Try
            If Controle.Items.Count > 0 Then
                If Index <= Controle.Items.Count - 1 Then
                    Controle.Items.Item(Index).Selected = True
                End If
            End If
            ok = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Removes a condiment from the observation of the product it belongs to. It returns True when
    ''' there is no product to update or the update succeeded.
    ''' </summary>
    Public Function ProdutoCondimentoErase(ByVal Controle As ListView, ByVal itemCondimento As String, ByVal ItemNumero As Integer, ByVal Mesa As String, ByVal CodigoCondimento As String, ByVal ComADD As Boolean) As Boolean
        Dim itemCod As String, itemCount As String, Cmd As String
        Dim iCount As Integer
        Dim ok As Boolean = False
        Try
            ' Walks upward from the clicked row to find its owning product, skipping complement
            ' rows. A separator row ("---" in column 6) stops the search and leaves itemCod and
            ' itemCount as Nothing.
            For iCount = ItemNumero To 0 Step -1
                If YesUmSeparador(Controle, iCount) Then Exit For
                If YesUmProduto(Controle, iCount) Then
                    itemCount = GetLstTexto(Controle, iCount, 6)
                    itemCod = GetLstTexto(Controle, iCount, 0)
                    Exit For
                End If
            Next
            ' A nonzero condiment code also deletes its matching [Vendas Especiais] row for the
            ' same counter and table.
            If Not C_dblCampo(CodigoCondimento) = 0 Then
                If Not BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, "DELETE FROM [Vendas Especiais] WHERE [Código Produto] = " & C_numCampo(CodigoCondimento) & " AND [Contador Inteiros] = " & C_numCampo(itemCount) & " AND [Mesa] = " & C_numCampo(Mesa)) Then ok = False : GoTo Fim1
            End If
            ' The stored procedure returns the product's current observation into ComCLS.Retorno1.
            Cmd = "Execute Produto_Seleciona_Observacao "
            Cmd += C_numCampo(Mesa)
            Cmd += "," & C_numCampo(itemCount)
            Cmd += "," & C_numCampo(itemCod)
            If ComCLS.CampoOptional(Config.ConexaoDados, Cmd, , , "Observação") = False Then ok = False : GoTo Fim1
            If ComADD = True Then
                itemCondimento += Space(1)
            Else
                ' Without ComADD, the "> " display prefix is stripped so the text matches how it
                ' is stored. For example "> SEM SAL" becomes "SEM SAL ".
                itemCondimento = Strings.Replace(itemCondimento, "> ", "") & Space(1)
            End If
            ' No owning product was found, so there is nothing to rewrite and the call counts as
            ' successful.
            If IsNothing(itemCod) Then ok = True : GoTo Fim1
            If IsNothing(itemCount) Then ok = True : GoTo Fim1
            ' Removes every occurrence of the condiment text and overwrites the observation, since
            ' arzCompleta is False. For example "SEM SAL COM GELO " minus "SEM SAL " gives "COM
            ' GELO ".
            If ProdutoCondimentoUpdate(Mesa, itemCount, Strings.Replace(ComCLS.Retorno1, itemCondimento, ""), itemCod, False) = True Then
                ok = True : GoTo Fim1
            Else
                ok = False : GoTo Fim1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return ok
    End Function

    ''' <summary>
    ''' Writes a product's observation. When arzCompleta is True, the new text is appended after the
    ''' stored one instead of replacing it.
    ''' </summary>
    Private Function ProdutoCondimentoUpdate(ByVal Mesa As String, ByVal arzCount As String, ByVal itemCondimento As String, ByVal arzCodigo As String, ByVal arzCompleta As Boolean) As Boolean
        Dim ok As Boolean = False
        Dim Cmd As String
        Try
            If arzCompleta = True Then 'Adiciona a observacao na continuação dos condimentos...
                Cmd = "Execute Produto_Seleciona_Observacao "
                Cmd += C_numCampo(Mesa)
                Cmd += "," & C_numCampo(arzCount)
                Cmd += "," & C_numCampo(arzCodigo)
                If ComCLS.CampoOptional(Config.ConexaoDados, Cmd, , , "Observação") = False Then ok = False : GoTo Fim1
                ' An empty stored observation leaves itemCondimento alone, avoiding a leading
                ' space.
                If SeVazio(ComCLS.Retorno1) = False Then itemCondimento = Strings.Trim(ComCLS.Retorno1) & Space(1) & itemCondimento
            End If
            ' A failed write shows an error and returns False. An exception also returns False.
            If ComCLS.ProdutoCondimentoUpdate(Config.ConexaoDados, Mesa, arzCodigo, arzCount, itemCondimento) = True Then
                ok = True
            Else
                MsgBox("Erro ao alterar observação do produto !", vbCritical, Config.paf_nome)
                ok = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return ok
    End Function

    ''' <summary>
    ''' Returns the counter (column 6) of the last product row in the list, or "" when there is no
    ''' product row or an error occurs.
    ''' </summary>
    Private Function ItemContadorLast(ByVal Controle As ListView, ByVal EmQTDE As Boolean) As String
        Dim iCount As Integer
        Dim arzCount As String = ""
        Try
            For iCount = Controle.Items.Count - 1 To 0 Step -1
                If YesUmProduto(Controle, iCount) = True Then
                    arzCount = GetLstTexto(Controle, iCount, 6)
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return arzCount
    End Function

    ''' <summary>
    ''' A row is a separator when its column 6 contains "---". Errors read as not a separator.
    ''' </summary>
    Private Function YesUmSeparador(ByVal Controle As ListView, ByVal iCount As Integer) As Boolean
        Dim ok As Boolean = False
        Try
            If InStr(GetLstTexto(Controle, iCount, 6), "---") <> 0 Then
                ok = True
            Else
                ok = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return ok
    End Function

    ''' <summary>
    ''' A complement row has "1" in column 11.
    ''' </summary>
    Private Function YesUmComplemento(ByVal Controle As ListView, ByVal iCount As Integer) As Boolean
        Dim ok As Boolean = False
        Try
            If GetLstTexto(Controle, iCount, 11) = "1" Then
                ok = True
            Else
                ok = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return ok
    End Function

    ''' <summary>
    ''' A product row has "0" in column 11. Rows with any other value, including separators, are not
    ''' products.
    ''' </summary>
    Private Function YesUmProduto(ByVal Controle As ListView, ByVal iCount As Integer) As Boolean
        Dim ok As Boolean = False
        Try
            If GetLstTexto(Controle, iCount, 11) = "0" Then
                ok = True
            Else
                ok = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
Fim1:
        Return ok
    End Function

    ''' <summary>
    ''' Warns that the cancellation document could not be emitted and that cancelled items stay
    ''' pending for the next sale.
    ''' </summary>
    Public Sub msgCancela(ByVal exibe As Boolean)
        If exibe = True Then
            MsgBox("O cupom referente ao cancelamento não pode ser emitido, os itens cancelados ficarão acumulados para a próxima venda !", vbExclamation, "BNF")
        End If
    End Sub

    ''' <summary>
    ''' Opens the delivery customer registration form modally. Success is judged afterward from
    ''' ComCLS.NewRegistroCadastrado, which the form is expected to fill.
    ''' </summary>
    Public Function TelaClientesEntrega(ByVal Telefone As String, ByVal Cpf As String, ByVal TelefoneIgualArz As Boolean, ByVal Codigo As String, ByVal CampoFaltaArz As Boolean, Optional flgCPFObrigatorio As Boolean = False) As Boolean
        Dim ok As Boolean = False
        Try
            Dim FRM As New FRM_Cadastro_Cliente_Entrega()
            FRM.txtCodigo.Text = Codigo
            FRM.txtTelefone.Text = Telefone
            ' A phone or CPF that is already known is shown locked so it cannot be edited.
            If Not Telefone = "" Then FRM.txtTelefone.Enabled = False
            FRM.txtCPF.Text = Cpf
            FRM.cbTipoPessoa.SelectedItem = "Física"
            If Not Cpf = "" Then FRM.txtCPF.Enabled = False
            FRM.TelefoneIgualArz = TelefoneIgualArz
            FRM.EnderecoFaltaArz = CampoFaltaArz
            ' The CPF field's Tag carries "S" or "N" to tell the form whether CPF is mandatory.
            FRM.txtCPF.Tag = IIf(flgCPFObrigatorio, "S", "N")
            FRM.ShowDialog()
            FRM.Dispose()
            ' An empty registration result, for example after cancelling the form, gives False.
            If ComCLS.NewRegistroCadastrado = "" Then
                ok = False : GoTo Fim1
            End If
            ok = True
Fim1:
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Opens the delivery payment form modally and reports success when
    ''' ComCLS.TempoPrevistoTelaEntrega is non-empty after it closes.
    ''' </summary>
    Public Function TelaFinalizaEntrega(BloquearAssinada As Boolean, ByVal TxEntrega As String, ByVal Mesa As String, ByVal RetiradaBalcao As Boolean, ByVal Pedido As String, ArmazenaTEF As Boolean, comboDesconto As RenbeTia.Combo, arzCOOUsado As String, GuidVenda As String, txtTotal As DevExpress.XtraEditors.LabelControl, TipoTEF As String, SubTotal As String, ApresentarTefDLL As Boolean, OrigemAnalisaEnter As Boolean) As Boolean
        Dim ok As Boolean = False
        Try
            Dim FRM As New FRM_Vendas_Entrega_Pagamento_2()
            FRM.ArmazenaBloquearAssinada = BloquearAssinada
            FRM.Combo = comboDesconto
            FRM.ArmazenaTaxaEntrega = TxEntrega
            FRM.ArmazenaMesa = Mesa
            FRM.ArmazenaRetiradaBalcao = RetiradaBalcao
            FRM.ArmazenaPedido = Pedido
            FRM.ArmazenaTEF = ArmazenaTEF
            FRM.arzCOOUsado = arzCOOUsado
            FRM.guidVendaGravar = GuidVenda
            FRM.TipoTEF = TipoTEF
            FRM.ApresentarTefDLL = ApresentarTefDLL
            FRM.OrigemAnalisaEnter = OrigemAnalisaEnter
            ' The form holds a reference to itself while shown, and it is cleared before Dispose.
            FRM.Formulario = FRM
            FRM.ShowDialog()
            RetiradaBalcao = FRM.ArmazenaRetiradaBalcao
            FRM.Formulario = Nothing
            FRM.Dispose()
            If ComCLS.TempoPrevistoTelaEntrega = "" Then
                ok = False : GoTo Fim1
            End If
            ok = True
Fim1:
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Converts a minute count to "H:MM" text. Nothing, "" or zero give "00:00", and an exception
    ''' gives Nothing.
    ''' </summary>
    Public Function RetornaDiffHora(ByVal Texto As String) As String
        Dim TextoInt As String
        Try
            If Texto = Nothing Then
                RetornaDiffHora = "00:00"
            Else
                If CDbl2(Texto) = 0 Then
                    RetornaDiffHora = "00:00"
                Else
                    ' Splits minutes into whole hours and a fractional part, then turns the
                    ' fraction back into minutes. For example 135 gives 2.25, so hours = 2 and
                    ' minutes = 0.25 × 60 = 15, producing "02:15".
                    TextoInt = CDbl2(Texto) / 60
                    Texto = CDbl2(TextoInt) - CDbl2(Int(TextoInt))
                    TextoInt = CDbl2(TextoInt) - CDbl2(Texto)
                    Texto = CDbl2(Texto) * 60
                    ' Only hours below 10 go through Formata_Numero_Fixo. For example 750 minutes
                    ' gives "12:30".
                    If CDbl2(TextoInt) < 10 Then TextoInt = Formata_Numero_Fixo(TextoInt, 2, 0)
                    RetornaDiffHora = TextoInt & ":" & Formata_Numero_Fixo(Texto, 2, 0)
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Module
