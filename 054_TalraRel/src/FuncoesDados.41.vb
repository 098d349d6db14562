' Module-level data helpers for the sales screens, which share state through ComCLS fields such as
' Retorno1, FrmVenda, ConfigLoja and the discount totals. They cover several tasks: cancelling an
' order item and its add-ons on the fiscal printer and in the item ListView, opening the NF-e
' query screen after a password and access check, and starting the sócio torcedor integration.
' They also compute and record combo discounts, compute per-item discounts from a sector price,
' pick a store for a user and read a number from a touch keyboard. Verifica_loja_Usuario loads the
' chosen store code into ComCLS.Retorno1 before it calls lojaEscolhida, which reads that field.
' TelaInputBoxPadraoTouch relies on frmtecladoTouch, which returns what the touch form left in
' ValorDigitadoTouch.
Imports TalraRel.Util.Conversoes.Converters
Imports System.Drawing.Printing
Imports Microsoft.SqlServer.Management.Smo
Imports CalendarioDraveDex.Calendario
Imports System.IO.File
Imports IntegracaoSocioTorcedor
Imports RenbeTia
Imports System.Threading
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Clientes
Imports RalreTix.Models

Partial Public Module FuncoesDados

    ''' <summary>
    ''' frmtecladoTouch returns this field once FRM_Touch closes, so the touch form has to store the
    ''' typed text here for it to be seen.
    ''' </summary>
    Public ValorDigitadoTouch As String
    ''' <summary>
    ''' Holds the last answer read by TelaInputBoxPadraoTouch. When that function returns True,
    ''' callers read the accepted value from here.
    ''' </summary>
    Public RespostaInputBoxTouch As String
    'Esta função é utilizada para cancelar um item do pedido que contém adicional,
    'Dessa forma, está buscando os contadores attyn diferentes de "0" pois estes, 
    'Possuem contadores diferente do pai dos mesmos.
    'Ex: Pedido de Suco com Aditivo(Que podem ser tratados como um mesmo produto). Para separação de custeio no Estoque, os produtos 
    'Adicionais devem ter o ID_ArmazenaCodigo de outro produto, logo, para que os possa ser localmente definido o seu pai, há
    'Necessidade de possuírem Attyn diferentes, mesmo estando no pedido original.

    Function cancelaProdutoComAdicional( _
    ByVal ModeloECF As String,
    ByVal ItemECF As String,
    ByVal Terminal As String,
    ByVal arzLoja As String,
    ByVal comTempECF As Boolean,
    ByVal ConnL As String,
    ByVal SerieECF As String,
    ByVal NumeroECF As String,
    ByVal ConnR As String,
    ByVal arzMesa As String,
    ByVal Contador As String,
    ByVal Encerrado As Integer,
    ByRef Controle As ListView,
    ByVal telaTP As String,
    ByVal IsAdcional As Boolean) As Boolean

        ' rstAux receives the add-on rows from GetProdutosAdicionais. Cancela_Item_ECF becomes
        ' True once any matching line is cancelled, and the Finally block returns it.
        Dim rstAux As New Data.DataSet
        Dim Cancela_Item_ECF As Boolean
        Cancela_Item_ECF = False
        Dim itemCancela As Integer
        ' Counts ListView lines whose column 6 is "--". These lines are subtracted from the list
        ' position to get the item number passed to the printer.
        Dim cancelotaAparece As Integer = 0
        Dim R As String = ""
        Dim Con As String
        Dim i As Integer
        Dim j As Integer
        Dim contfis As Integer

        ' An offline terminal reads the movement table from the local database, and an online one
        ' reads it from the main database.
        If FTPFlexivel.ComCLS.TerminalOffLine Then
            Con = Configuracoes.Config.ConexaoDadosLocal
        Else
            Con = Configuracoes.Config.ConexaoDados
        End If

        Try

            ' Finds the unique counter of the order line for this table and counter. The add-ons
            ' are only looked up when that value comes back numeric.
            R = "  SELECT [Contador Unico] Contador FROM [Movimentação]  "
            R = R & " WHERE [Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa)
            R = R & " AND [Contador Inteiros] = " & Util.Conversoes.Converters.crtNumero(Contador)

            If ComCLS.ProcuraCampos1("Contador", Con, R, False) Then

                If IsNumeric(ComCLS.Retorno1) Then
                    contfis = 0
                    ' The procedure gets the table, the counter, the add-on flag and False, and
                    ' returns the add-on rows that share this order line. It runs on ConnR, not on
                    ' the connection chosen above.
                    rstAux = ComCLS.RetornaDataSet(ConnR, "Execute GetProdutosAdicionais " & Util.Conversoes.Converters.crtNumero(arzMesa) & "," & Util.Conversoes.Converters.crtNumero(Contador) & "," & Util.Conversoes.Converters.crtBooleano(IsAdcional) & "," & Util.Conversoes.Converters.crtBooleano(False), Configuracoes.Config.TemWEB, True)

                    ' The Exit For at the end of this loop means its body runs once. The inner
                    ' loops then match every returned row against the list.
                    For j = 0 To rstAux.Tables(0).Rows.Count - 1
                        For i = 0 To Controle.Items.Count - 1

                            ' The count grows for each "--" line met while scanning, so an item's
                            ' number only discounts the "--" lines above it.
                            If Controle.Items(i).SubItems(6).Text.ToString = "--" Then
                                cancelotaAparece += 1
                            End If

                            If contfis >= rstAux.Tables(0).Rows.Count Then
                                Exit Function
                            End If

                            ' "--" lines are never cancelled themselves. Only real item lines are
                            ' compared with the add-on rows.
                            If Not Controle.Items.Item(i).SubItems(6).Text.StartsWith("--") Then
                                For x As Integer = 0 To rstAux.Tables(0).Rows.Count - 1
                                    ' A line matches when its column 6 equals the row's "Contador
                                    ' Inteiros" value. Lines with image index 3 are skipped
                                    ' because that index marks a line already cancelled.
                                    If rstAux.Tables(0).Rows(x).Item("Contador Inteiros") = Controle.Items.Item(i).SubItems(6).Text.ToString And Not (Controle.Items.Item(i).ImageIndex = 3) Then
                                        ' Converts the zero-based list index into the printer's
                                        ' item number. Example: i = 4 with one "--" line above
                                        ' gives (4 + 1) - 1 = 4.
                                        itemCancela = (i + 1) - cancelotaAparece
                                        ' On delivery and contingency screens, and when getPed()
                                        ' is true, the line is only marked as cancelled locally,
                                        ' without calling the fiscal printer.
                                        If telaTP = "Entrega" Or Not InStr(telaTP, "Contingência") = 0 Or getPed() Then
                                            Cancela_Item_ECF = True
                                            totItensFracaoCanc = totItensFracaoCanc + 1
                                            Controle.Items(i).ImageIndex = 3
                                        Else
                                            ' In every other case the line is marked and counted
                                            ' only if the printer cancels the item. A printer
                                            ' failure leaves the line unchanged.
                                            If UsarECF.CancelaItemECF(Configuracoes.Config.Config_Perifericos_Modelo_ECF, itemCancela, Configuracoes.Config.TerminalNumero, ClasseFuncoesGerais.ConfigLoja, ComCLS.comTempECF, Configuracoes.Config.ConexaoDadosLocal, Configuracoes.Config.Config_Perifericos_Serie_ECF, Configuracoes.Config.Config_Perifericos_Numero_ECF) Then
                                                Cancela_Item_ECF = True
                                                totItensFracaoCanc = totItensFracaoCanc + 1
                                                Controle.Items(i).ImageIndex = 3
                                            End If
                                        End If

                                        ' Pauses and repaints after each match so the new icon
                                        ' shows before the next printer call.
                                        Thread.Sleep(300)
                                        Controle.Refresh()

                                    End If
                                Next
                            End If
                        Next
                        Exit For
                    Next
                End If
            End If

        Catch ex As Exception
            ' Errors are shown and also logged. The Finally block still returns whatever was
            ' cancelled before the error.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            cancelaProdutoComAdicional = Cancela_Item_ECF
        End Try

    End Function

    Function TelaConsultaNFe() As Boolean
        TelaConsultaNFe = False

        Try
            ' The access check only runs if the password prompt succeeds. If the prompt fails, the
            ' function falls through with its initial False.
            If TelaPassword(False, "CONSULTA / CANCELAMENTO DE NF-e", "Visualizar", True) Then

                If UsuarioTrocaLogado() Then
                    ' The check is made for the logged user's code against the "CONSULTA /
                    ' CANCELAMENTO DE NF-e" right.
                    If Not ComCLS.ChecaDireitoAcesso("CONSULTA / CANCELAMENTO DE NF-e", Configuracoes.Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                        MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                    Else
                        Dim frm As New FRM_Consulta_NFe

                        With frm
                            ' The form's insert, save and delete rights come from Retorno1,
                            ' Retorno2 and Retorno3 as left by the access check above.
                            .SetInserir = ComCLS.Retorno1
                            .SetGravar = ComCLS.Retorno2
                            .SetExcluir = ComCLS.Retorno3
                            .ShowDialog()
                        End With
                    End If
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns False only in one case. Startup must fail while the integration is enabled, its
    ''' download is incomplete, and the user answers No to continuing without it. Any other failure
    ''' is logged and the function returns True, so the caller carries on.
    ''' </summary>
    Function IniciarSocioTorcedor(ByRef frm As Form, fecharFormulario As Boolean) As Boolean
        Try
            frm.Cursor = Cursors.WaitCursor
            ComCLS.IniciarSocioTorcedor()
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, frm, "", False)

            If Config.Config_SocioTorcedor.Habilitado AndAlso Not ComCLS.SocioTorcedor Is Nothing AndAlso Not ComCLS.SocioTorcedor.DownloadCompleto AndAlso MessageBox.Show(frm, $"{ex.Message} Deseja continuar sem utilizar os Recursos do Sócio Torcedor?{Environment.NewLine}Se sim, tente depois de uma hora reiniciar o Sistema.", Config.paf_aplicativo, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                If fecharFormulario Then
                    ' Closes the calling form only when the caller asks for it, so the screen
                    ' cannot be used without the integration.
                    frm.Close()
                End If

                Return False
            End If
        Finally
            ' The cursor is reset on every path, including the early False return.
            frm.Cursor = Cursors.Default
        End Try

        Return True
    End Function


    Sub CalculaDescontoCombo(ByRef comboDesconto As Combo,
                             ByRef lstProduto As ListView,
                             Optional ByRef contadorDescontoTelaDeDesconto As Integer = 0,
                             Optional ByRef valorDescontoTelaDeDesconto As Decimal = 0,
                             Optional ByRef contadorDescontoProdutoCombo As Integer = 0,
                             Optional ByRef valorDescontoProdutoCombo As Decimal = 0,
                             Optional lblTextoDesconto As Object = Nothing,
                             Optional lblValorDesconto As Object = Nothing,
                             Optional totalVenda As Decimal = 0,
                             Optional guidVenda As Guid = Nothing)
        Try

            ' When the sale is a card sale and card consumption is charged, the whole calculation
            ' is skipped. In that case the labels and ComCLS.DescontoCombo keep their earlier
            ' values.
            If Not (UCase(ComCLS.FrmVenda) = UCase("Cartão") And Config.Config_Cartao_Cobrar_Consumacao) Then

                Dim qtdeCombo As Integer = 0
                Dim valorDesconto As Decimal = 0

                ' Builds the combos from the items now in the list. The Resumo totals below come
                ' from that rebuild, so this call must come first.
                comboDesconto.MontarCombo(lstProduto)

                ' Adds the combos counted outside the list. Example: 2 built combos plus 1 product
                ' combo gives 3, and 1 discount from the discount screen makes the label
                ' "Desconto: (4)".
                qtdeCombo = comboDesconto.Resumo.QtdeCombo + contadorDescontoProdutoCombo

                valorDesconto = comboDesconto.Resumo.ValorCombos + valorDescontoProdutoCombo

                If lblTextoDesconto IsNot Nothing Then
                    If qtdeCombo + contadorDescontoTelaDeDesconto > 0 Then
                        lblTextoDesconto.Text = "Desconto: (" + (qtdeCombo + contadorDescontoTelaDeDesconto).ToString() + ")"
                        ComCLS.ExpliqueDescontoCombo = String.Format("Desconto Combo - Qtde: {0:000}, Valor: {1:C}", qtdeCombo, valorDesconto)
                    Else
                        lblTextoDesconto.Text = "Desconto: "
                        ComCLS.ExpliqueDescontoCombo = ""
                    End If
                End If

                ' Stores only the combo part of the discount. The discount-screen value is kept
                ' out of this field.
                ComCLS.DescontoCombo = valorDesconto

                ' The loyalty offer check gets the combo discount plus the discount-screen value,
                ' without the loyalty exchange discount.
                ComCLS.VerificaOfertaFidelidade(guidVenda, valorDesconto + valorDescontoTelaDeDesconto)

                ' The value label is updated only when the total of combo, discount-screen and
                ' loyalty discounts is above zero, or when the sale is at the counter. On other
                ' screens a total that drops to zero leaves the old text.
                If CDbl(FormataPreco(valorDesconto + valorDescontoTelaDeDesconto + ComCLS.DescontoTrocaFidelidade)) > 0 Or ComCLS.FrmVenda.Contains("Balcão") Then
                    lblValorDesconto.Text = FormataPreco(valorDesconto + valorDescontoTelaDeDesconto + ComCLS.DescontoTrocaFidelidade)
                End If

            End If

        Catch ex As Exception
            ' Unlocks the keys before logging, so an error here does not leave the screen blocked.
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Sub


    Sub GravarCombosVendidos(ByRef combo As Combo,
                             ByVal numBNF As String,
                             ByVal numNFD As String,
                             ByVal numCOO As String,
                             ByVal nsu As Integer,
                             guidVenda As Guid)
        Try

            Dim cupomComCombo As Boolean = False

            ' With no combo object, nothing is written.
            If Not combo Is Nothing Then

                Dim serieEcf As String

                serieEcf = Config.ConfigSerieECF

                Dim cooBNF As Decimal = 0

                Dim cupomFiscal As Boolean = False
                Dim cupomNaoFiscal As Boolean = False
                Dim cupomEletronico As Boolean = False

                ' The G-ECF model records combos with a blank series.
                If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                    serieEcf = ""
                End If

                ' A non-fiscal receipt takes priority over the other document types. The test uses
                ' ComCLS.NumeroBNF, but the number written comes from the numBNF argument.
                If Not String.IsNullOrEmpty(ComCLS.NumeroBNF) Then
                    cooBNF = C_decCampo(numBNF)
                    cupomNaoFiscal = True
                    cupomFiscal = False
                    cupomEletronico = False
                    cupomComCombo = False
                    serieEcf = ""

                ElseIf getPed() Then
                    cooBNF = C_decCampo(numNFD)
                    cupomComCombo = True
                    cupomFiscal = False
                    cupomNaoFiscal = False
                    cupomEletronico = ComCLS.nfe_Emite
                    serieEcf = ""
                Else
                    cooBNF = C_decCampo(numCOO)
                    cupomFiscal = True
                    cupomComCombo = False
                    cupomNaoFiscal = False
                    cupomEletronico = False
                End If

                ' The header has to be set before GravarCombosVendidos, since it carries the
                ' document number, type flags, register, PC name, NSU and sale id written with
                ' each combo.
                combo.SetCabecalhoCombo(serieEcf, cooBNF, ComCLS.FrmVenda, Config.CaixaNumero, Config.ConsultaNomePC(), cupomFiscal, cupomEletronico, cupomComCombo, cupomNaoFiscal, nsu, guidVenda)
                combo.GravarCombosVendidos()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Sub

    Function CalculaDescontoItem(ByVal PrecoOriginal As Decimal, ByRef ValorDesconto As Decimal, ByVal ArmazenaCodigo As String, ByVal arzQuantidade As String, Optional ByRef descontoSocioTorcedor As String = "") As Boolean
        Try
            Dim descontoSocio As Decimal

            ' With no sector selected, or no price for this product in the sector, the sale price
            ' stays the original price. The resulting discount is then zero.
            Dim precoVenda As Decimal = PrecoOriginal

            If Not ClassesDraveDex.GlobaisSetores.SetorSelecionado Is Nothing AndAlso ClassesDraveDex.GlobaisSetores.SetorSelecionado.ID.Trim <> "" Then

                Dim setorPreco As SetorPrecoTO

                Dim DalSetorPreco As New claSetoresPreco.DalSetoresPreco

                setorPreco = DalSetorPreco.BuscaPreco(Config.NumeroLojaIni, ArmazenaCodigo, CInt(GlobaisSetores.SetorSelecionado.ID))

                If Not setorPreco Is Nothing Then
                    precoVenda = setorPreco.precoVenda
                End If
            End If

            ' The sócio torcedor discount is computed from the original price and returned through
            ' descontoSocioTorcedor as text. It is not added to ValorDesconto.
            If ComCLS.VerificarSocioTorcedor AndAlso Not ComCLS.SocioTorcedor.AssociadoAtual Is Nothing AndAlso ComCLS.SocioTorcedor.AssociadoAtual.Cpf <> 0 Then
                descontoSocio = ComCLS.SocioTorcedor.CalcularDescontoSocioTorcedor(ArmazenaCodigo, PrecoOriginal, CDec(arzQuantidade))
                descontoSocioTorcedor = descontoSocio
            End If

            ' At the counter and in contingency the discount covers the whole quantity, and
            ' elsewhere it is per unit. Example: price 10, sector price 8, quantity 3 gives 6 at
            ' the counter and 2 otherwise.
            If ComCLS.FrmVenda.Contains("Balcão") Or ComCLS.FrmVenda.Contains("Contingência") Then
                ValorDesconto = (PrecoOriginal - precoVenda) * ComCLS.C_decCampo(arzQuantidade)
            Else
                ValorDesconto = PrecoOriginal - precoVenda
            End If

            Return True
        Catch ex As Exception
            ' After an error the function returns False, its default value, and ValorDesconto
            ' keeps whatever it held.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function


    Function Verifica_loja_Usuario(ByVal usuario As Integer) As Boolean
        Try
            Dim rst As Data.DataSet
            Dim comando, R As String

            rst = New Data.DataSet
            ' If the user is already linked to the current default store, the function returns
            ' True and changes nothing.
            rst = ComCLS.RetornaDataSet(Config.ConexaoDados, "Select loja from loja_usuario where usuario=" & usuario & " and loja=" & ComCLS.ConfigLojaPadrao & "", False, True)
            If rst.Tables(0).Rows.Count = 0 Then
                ' Otherwise it takes the user's lowest-numbered store. A user with no linked store
                ' gets False.
                R = "Select loja from loja_usuario where usuario=" & usuario & " order by loja"
                rst = ComCLS.RetornaDataSet(Config.ConexaoDados, R, Config.TemWEB, True)
                If rst.Tables(0).Rows.Count = 0 Then
                    Return False
                Else
                    ' Moves the user's access-control row for the current system mode to the new
                    ' store. PDV, CAIXA and CAIXABAR all set the PDV flag.
                    comando = "  UPDATE [Controle Acesso] " &
                "   SET [Loja] = " & crtNumero(rst.Tables(0).Rows(0).Item(0)) &
                " WHERE [Código Funcionário] = " & usuario &
                "   AND [PED] = " & Util.Booleano.banco(Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.PEDIDOS) &
                "   AND [PDV] = " & Util.Booleano.banco((Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.PDV) Or (Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.CAIXA) Or (Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.CAIXABAR)) &
                "   AND [Retaguarda] = " & Util.Booleano.banco((Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.RETAGUARDA)) &
                "   AND [NFe] = " & Util.Booleano.banco(Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFE)

                    ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, comando, Configuracoes.Config.TemWEB, True, False)

                    ComCLS.ConfigLojaPadrao = crtNumero(rst.Tables(0).Rows(0).Item(0))
                    ComCLS.ConfigLoja = crtNumero(rst.Tables(0).Rows(0).Item(0))

                    ' lojaEscolhida reads the store code from Retorno1, so it has to be set before
                    ' that call.
                    ComCLS.Retorno1 = crtNumero(rst.Tables(0).Rows(0).Item(0))
                    Call lojaEscolhida()
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Sub lojaEscolhida()
        Try
            ' Takes the store code from ComCLS.Retorno1, which the caller must have filled.
            ComCLS.ConfigLojaPadrao = ComCLS.Retorno1
            ComCLS.ConfigLoja = ComCLS.ConfigLojaPadrao

            Dim com As String
            Dim con As String = Config.ConexaoDados
            ' An offline terminal looks up the store name in the local MDB database.
            If ComCLS.TerminalOffLine = True Then
                con = Config.ConexaoMDB
            End If
            ' When the store is not found, the user is warned but the update below still runs.
            If Not ComCLS.CampoOptional(con, "Execute Lojas_Seleciona_Registro " & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False, "Nome Loja") Then
                MsgBox("A loja selecionada não foi encontrada no cadastro, verifique se o mesmo foi efetuado !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

            ' The store name is taken from ComCLS.Retorno1 as left by the lookup.
            ComCLS.ConfigLojaPadraoTexto = ComCLS.Retorno1
            com = "  UPDATE [Controle Acesso] " &
              "   SET [Loja] = " & ComCLS.ConfigLoja &
              " WHERE [Código Funcionário] = " & Config.ConfigUsuarioCodigo &
              "   AND [PED] = " & Util.Booleano.banco(Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.PEDIDOS) &
              "   AND [PDV] = " & Util.Booleano.banco((Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.PDV) Or (Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.CAIXA) Or (Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.CAIXABAR)) &
              "   AND [Retaguarda] = " & Util.Booleano.banco((Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.RETAGUARDA)) &
              "   AND [NFe] = " & Util.Booleano.banco(Config.MODO_SISTEMA = ClassesDraveDex.Configuracoes.ModoSistema.NFE)
            ' The update always runs against Config.ConexaoDados, whatever the terminal's offline
            ' state.
            ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, com, False, True, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Function TelaInputBoxPadraoTouch(ByVal Prompt As String, ByVal Title As String, ByVal dfltResponse As String,
                                     ByVal rspPermitida As Integer) As Boolean
        TelaInputBoxPadraoTouch = False
        Try
            ' Keeps asking until an answer is accepted. An empty answer ends the loop and returns
            ' False.
            Do While True
                RespostaInputBoxTouch = ""
                RespostaInputBoxTouch = frmtecladoTouch("Nº Pessoas", True, dfltResponse)
                If RespostaInputBoxTouch = "" Then
                    TelaInputBoxPadraoTouch = False
                    Exit Function
                ElseIf Not IsNumeric(RespostaInputBoxTouch) Then
                    MsgBox("Apenas numeros serão aceitos !", MsgBoxStyle.Exclamation, Config.paf_nome)
                ElseIf RespostaInputBoxTouch = 0 Then
                    MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                ElseIf RespostaInputBoxTouch > rspPermitida Then
                    MsgBox("Somente serão aceitos valores menores que " & rspPermitida, MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    Exit Do
                End If
            Loop
            ' True is only reached after an accepted answer. That answer stays in
            ' RespostaInputBoxTouch.
            TelaInputBoxPadraoTouch = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function frmtecladoTouch(ByVal operacao As String, ByVal close As Boolean, Optional ByVal textoinicializacao As String = "") As String
        frmtecladoTouch = ""
        Try
            ' Configures the shared FRM_Touch instance and then shows it modally. The typed value
            ' is read from ValorDigitadoTouch after the dialog closes.
            FRM_Touch.FrmOperacao = operacao
            FRM_Touch.FrmTempo = close
            FRM_Touch.ControleTeclado1.ExibeValor = textoinicializacao
            FRM_Touch.TopLevel = True
            FRM_Touch.ShowDialog()
            Return ValorDigitadoTouch
        Catch ex As Exception
            ' After an error the function returns "", which TelaInputBoxPadraoTouch treats as a
            ' cancelled input.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

End Module
