' Opens several screens behind a shared access gate, and records cash withdrawals, extra change
' and coupon-number resets. Each Tela function first calls UsuarioArmazenaLogado, then optionally
' shows TelaPassword and calls UsuarioTrocaLogado, checks the right for the screen title, shows
' the form modally and ends with VoltaUsuarioLogado. Every screen except the valet one also saves
' the web setting, calls TrocaLojaPadrao before and after the form, and then calls
' VoltaTemOriginalWEB. CaixaRealizaSangria and CaixaTrocoExtra print on the ECF through UsarECF or
' through UsarCLS, then write the movement. ZerarNumeroCupom refuses a reset while cashiers are
' open or orders are unfinished, and state is shared through UsarCLS fields such as Retorno1 to
' Retorno3, TemWEB and RotinaErro.
Partial Module FuncoesDados

    Public Function TelaSaidaAlmoxarifado(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean
        ' The result starts as False, so the Catch path, which has no Return, also yields False.
        TelaSaidaAlmoxarifado = False

        Try
            ' UsuarioArmazenaLogado runs before the password prompt and the user switch, because
            ' VoltaUsuarioLogado at the end is its counterpart.
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If

            If ComPWD Then
                ' Only when ComPWD is set; after a successful prompt UsuarioTrocaLogado runs, so
                ' the access check below uses whatever UsarCLS.ConfigUsuarioCodigo holds after the
                ' switch.
                If Not TelaPassword(False, "SAIDA DE ALMOXARIFADO", "Visualizar", True) Then
                    Return False
                ElseIf Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If

            ' This screen uses acessoConfirma, with an extra True argument, instead of
            ' ChecaDireitoAcesso, and shows no denial message of its own; a denial restores the
            ' user before returning False.
            If Not UsarCLS.acessoConfirma("SAIDA DE ALMOXARIFADO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) Then
                VoltaUsuarioLogado()
                Return False
            ElseIf Not ValorTemOriginalWEB() Then
                Return False
            End If

            UsarCLS.TemWEB = ComWEB
            FrmNullo()

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            End If

            '****** CHAMADA DO FORM ******
            Dim FrmScurity As New FRM_Saida_Almoxarifado
            ' Retorno1 to Retorno3 are read after ValorTemOriginalWEB and TrocaLojaPadrao have
            ' run, so any call added in between that sets those fields would change what the form
            ' receives.
            FrmScurity.arzIST = UsarCLS.Retorno1
            FrmScurity.arzUPT = UsarCLS.Retorno2
            FrmScurity.arzDEL = UsarCLS.Retorno3
            ' ShowDialog blocks until the form closes, so the second database switch and the
            ' restores run only afterwards.
            FrmScurity.ShowDialog()

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            ElseIf Not VoltaTemOriginalWEB() Then
                Return False
            ElseIf VoltaUsuarioLogado() Then
                ' True needs all three restore steps to succeed; a False from VoltaUsuarioLogado
                ' falls through to the Return False below.
                Return True
            End If

            Return False
        Catch ex As Exception
            ' After the message the function returns the False set at the top.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function TelaCadastroTerminaisEstoque(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroTerminaisEstoque = False

        ' RotinaErro is replaced with this function's name before anything in the Try can throw.
        UsarCLS.RotinaErro = "TelaCadastroTerminaisEstoque"
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If

            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE TERMINAIS x ESTOQUE", "Visualizar", True) Then
                    Return False
                ElseIf Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If

            ' On denial the message is shown and the user restored, and Exit Try leaves with the
            ' False assigned at the top.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE TERMINAIS x ESTOQUE", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            ElseIf Not ValorTemOriginalWEB() Then
                Return False
            End If

            UsarCLS.TemWEB = WebS

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            End If

            '****** CHAMADA DO FORM ******
            Dim FrmScurity As New FRM_Cadastro_Estoque_Terminais
            ' The three Retorno values of ChecaDireitoAcesso go to Inserir, Gravar and Excluir in
            ' that order.
            FrmScurity.Inserir = UsarCLS.Retorno1
            FrmScurity.Gravar = UsarCLS.Retorno2
            FrmScurity.Excluir = UsarCLS.Retorno3
            FrmScurity.ShowDialog()

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            ElseIf Not VoltaTemOriginalWEB() Then
                Return False
            ElseIf Not VoltaUsuarioLogado() Then
                Return False
            End If

            ' Reached only after the database switch back and the web and user restores have all
            ' succeeded.
            Return True
        Catch ex As Exception
            ' The error is both shown and inserted; the function still returns the initial False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function TelaValetesEstacionamento(ByVal Password As Boolean) As Boolean
        ' No False is assigned here, but a Boolean function that ends without Return yields False,
        ' so Exit Try and the Catch also return False; this screen has no web setting or database
        ' switch.
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If

            If Password Then
                If Not TelaPassword(False, "SERVIÇO DE VALETES", "Visualizar", True) Then
                    Return False
                ElseIf Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If

            ' The rights returned by ChecaDireitoAcesso are not passed to this form.
            If Not UsarCLS.ChecaDireitoAcesso("SERVIÇO DE VALETES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            End If

            '****** CHAMADA DO FORM ******
            Dim FrmSecurity As New FRM_Valetes_Estacionamento
            FrmSecurity.ShowDialog()

            ' The result depends only on restoring the user after the form closes.
            If VoltaUsuarioLogado() Then
                Return True
            End If

            Return False
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function TelaEtiquetasCodigoBarras(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaEtiquetasCodigoBarras = False

        UsarCLS.RotinaErro = "TelaEtiquetasCodigoBarras"
        Try
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If

            If PedeSenha Then
                If Not TelaPassword(False, "EMISSÃO DE ETIQUETAS DE COD. BARRAS", "Visualizar", True) Then
                    Return False
                ElseIf Not UsuarioTrocaLogado() Then
                    Return False
                End If
            End If

            ' The same gate as the terminals screen, but the form below receives no Retorno
            ' values.
            If Not UsarCLS.ChecaDireitoAcesso("EMISSÃO DE ETIQUETAS DE COD. BARRAS", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            ElseIf Not ValorTemOriginalWEB() Then
                Return False
            End If

            UsarCLS.TemWEB = WebS

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            End If

            '****** CHAMADA DO FORM ******
            Dim FrmScurity As New FRM_Etiqueta_Codigo_Barras
            ' The form gets no rights values, so access here is all-or-nothing from the check
            ' above.
            FrmScurity.ShowDialog()

            '****** TROCA DE BASE DE DADOS ******
            If Not TrocaLojaPadrao() Then
                Return False
            ElseIf Not VoltaTemOriginalWEB() Then
                Return False
            ElseIf Not VoltaUsuarioLogado() Then
                Return False
            End If

            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Records a withdrawal of Valor. With arzConta it first either takes the automatic path or
    ''' checks the balance and asks for an explanation, then prints, takes a new coupon number and
    ''' inserts a payment; without arzConta it prints and inserts a withdrawal row on ConnL.
    ''' </summary>
    Public Function CaixaRealizaSangria(ByVal ConnL As String, ByVal ConnR As String,
                                         ByVal Valor As String, ByVal TelaTP As String,
                                         ByVal arzConta As Boolean, ByVal TipoPagamento As String,
                                         ByVal arzAUTO As Boolean) As Boolean
        CaixaRealizaSangria = False

        Try
            Dim Cooz As String
            Dim CupomAtual As String

            If arzConta Then
                ' The automatic path skips the balance check and TelaExpliqueTwo, fixes the reason
                ' and copies the current user name into the provisional name that the print and
                ' insert calls below receive.
                If arzAUTO Then
                    UsarCLS.arzMotivoPadrao = "TROCO EM DINHEIRO"
                    UsarCLS.ConfigUsuarioNomeProvisorio = UsarCLS.ConfigUsuarioNome
                Else
                    ' A missing balance shows a message and Exit Try returns the initial False;
                    ' TelaExpliqueTwo being cancelled also returns False before anything is
                    ' printed.
                    If Not UsarCLS.CaixaTemSaldo(ConnL, Valor) Then
                        MsgBox("Valor não disponível no caixa !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        Exit Try
                    ElseIf Not TelaExpliqueTwo() Then
                        Return False
                    End If
                End If
            End If

            ' Exactly one printing route is taken: the ECF when UsandoECF is set, otherwise
            ' CaixaSangriaImprime on ConnR.
            If UsarCLS.UsandoECF Then
                '****** IMPRIME SANGRIA NO ECF ******
                If Not UsarECF.SangriaImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF,
                                            Valor, UsarCLS.Config_Perifericos_Serie_ECF,
                                           UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal,
                                           UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero,
                                           UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF,
                                           UsarCLS.ConfigEstado) Then
                    Return False
                ElseIf UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF, True, False) Then
                    ' The trimmed RetornoTexto of ChecaCOOECF becomes Cooz, which both insert
                    ' calls below receive; if that read fails the function returns False even
                    ' though the ECF print call above succeeded.
                    Cooz = Trim(UsarECF.RetornoTexto)
                Else
                    Return False
                End If
            ElseIf Not UsarCLS.CaixaSangriaImprime(ConnR, "CAIXA", UsarCLS.arqConfig,
                                                  UsarCLS.ConfigUsuarioNomeProvisorio, Valor,
                                                  UsarCLS.arzMotivoPadrao, arzConta,
                                                  TipoPagamento) Then
                Return False
            End If

            If arzConta Then
                '****** NUMERO DE CUPOM  ******
                If UsarCLS.ProcuraCampos1("Nº Cupom Atual", ConnR, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                    CupomAtual = UsarCLS.Retorno1
                Else
                    Return False
                End If

                '****** INSERT PAGAMENTOS DA SANGRIA ******
                If UsarCLS.CaixaInsertPagamento(ConnL, ConnR, TelaTP, Now, Valor, "SANGRIA DINHEIRO", CupomAtual, Now, True, Valor, 0, "", "", "", "", "", False,
                                               False, "", "", "", "", False, Cooz, "", False, "", 0, False, True, "",
                                                UsarCLS.arzMotivoPadrao, "", "", "", False, False,
                                               UsarCLS.Config_Data_Movimento_ECF,
                                               UsarCLS.ConfigUsuarioNomeProvisorio, arzAUTO, False) Then
                    ' CaixaInsertPagamento gets both connections, Valor as amount and as a later
                    ' argument, the text "SANGRIA DINHEIRO", the new coupon, Cooz, the reason, the
                    ' provisional name and arzAUTO; its result is the function's result.
                    Return True
                Else
                    Return False
                End If

            ElseIf UsarCLS.CaixaSangriaInsert(ConnL, False, Cooz, Now, Valor, TipoPagamento, "",
                                              UsarCLS.ConfigUsuarioNomeProvisorio,
                                              UsarCLS.ConfigPeriodo,
                                              UsarCLS.ConfigLoja, UsarCLS.CaixaNumero,
                                              UsarCLS.ConfigDataCaixa, True,
                                              UsarCLS.FrmVenda, UsarCLS.Config_Data_Movimento_ECF,
                                              UsarCLS.Config_Perifericos_Numero_ECF,
                                              UsarCLS.Config_Perifericos_Serie_ECF,
                                              UsarCLS.arzMotivoPadrao) Then
                ' Without arzConta no coupon number is generated; CaixaSangriaInsert writes to
                ' ConnL only, with TipoPagamento, Cooz and the shift, store and cashier settings.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception is shown and the initial False is returned.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function CaixaTrocoExtra(ByVal Conn As String, ByVal Valor As String) As Boolean
        CaixaTrocoExtra = False

        Try
            ' Answering No leaves before anything is printed or updated.
            If MsgBox("Confirma troco extra de " & FormataPreco(Valor) & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If UsarCLS.UsandoECF Then
                '****** IMPRIME SUPRIMENTO NO ECF ******
                If Not UsarECF.SuprimentoImprimeECF(UsarCLS.Config_Perifericos_Modelo_ECF,
                                                        Valor, "DINHEIRO", UsarCLS.Config_Perifericos_Serie_ECF,
                                                       UsarCLS.ComPAF, UsarCLS.ConexaoDadosLocal,
                                                       UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero,
                                                       UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF,
                                                       UsarCLS.ConfigEstado) Then
                    ' An ECF failure returns False without a message here, while the non-ECF
                    ' branch below shows one.
                    Return False
                End If
            Else
                If Not UsarCLS.TrocoExtraImprime(Conn, "CAIXA", UsarCLS.arqConfig,
                                              UsarCLS.ConfigUsuarioNomeProvisorio, Valor) Then
                    MsgBox("Erro ao imprimir suprimento !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            ' Troco_Extra_Update runs only after the print succeeded, with Valor passed through
            ' crtNumero and appended to the command text.
            If UsarCLS.QueryExecuteBD(Conn, "Execute Troco_Extra_Update " & crtNumero(Valor), False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gates cash closing by counting pending closing archives. It returns True when the control is
    ''' off or the allowed count is zero, and otherwise counts files matching LJ*.zip in the pending
    ''' folder.
    ''' </summary>
    Private Function ControleEnvioPendente() As Boolean
        ControleEnvioPendente = False
        ' Unlike the other functions, this one appends its name to RotinaErro instead of replacing
        ' it.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "ControleEnvioPendente"

        Try
            If Not UsarCLS.Config_Caixa_Controle_Envio_Fechamento_Central Then
                Return True
            End If

            ' A limit of zero means no limit is enforced.
            If CDbl2(UsarCLS.Config_Caixa_N_Fechamentos_Pendentes_Permitidos) = 0 Then
                Return True
            End If

            Dim txtCaminhoPadrao As String = "C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\"
            ' The folder is created first because DirectoryInfo.GetFiles throws when the directory
            ' does not exist.
            If Not System.IO.Directory.Exists(txtCaminhoPadrao) Then
                System.IO.Directory.CreateDirectory(txtCaminhoPadrao)
            End If

            Dim TheFiles As System.IO.FileInfo
            Dim txtPasta As New System.IO.DirectoryInfo("C:\Ms\SelleRioNet\Dados\Fechamentos\Pendentes\")

            Dim i As Integer = 0
            ' Only the top folder is searched; each matching file adds one to i.
            For Each TheFiles In txtPasta.GetFiles("LJ*.zip")
                i = i + 1
            Next

            ' The comparison is strictly greater: with a limit of 3, three pending files still
            ' allow closing and a fourth blocks it, returning the initial False.
            If i > CDbl2(UsarCLS.Config_Caixa_N_Fechamentos_Pendentes_Permitidos) Then
                MsgBox("Fechamento de caixa não permitido!" & vbCr &
                       "O numero de fechamentos pendentes atingiu o limite, entre em contato com seu revendedor.",
                       MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Try
            End If

            Return True
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With Zerado True it resets the coupon counter; with Zerado False it only records today's
    ''' entry through ZerarCupomInsert when none exists yet.
    ''' </summary>
    Public Function ZerarNumeroCupom(ByVal StringConnR As String, ByVal Zerado As Boolean) As Boolean
        ZerarNumeroCupom = False

        Try
            ' The lookup looks for a row dated today; Retorno1 receives the operator and Retorno2
            ' the Zerado flag. With Zerado False an existing row means nothing is left to do, and
            ' with Zerado True either kind of row blocks the reset.
            If UsarCLS.ProcuraCampos("Operador", "Zerado", "", "", "", "", "", "", "", "", StringConnR, "SELECT * FROM [Nº Cupons Zerados] WHERE [Data Zeramento] = " & crtData(Now), False) Then
                If Not Zerado Then
                    Return True
                End If

                If CBool2(UsarCLS.Retorno2) = True Then
                    MsgBox("O nº de cupom já foi zerado hoje pelo operador " & UsarCLS.Retorno1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                Else
                    MsgBox("Hoje houve uma outra abertura de caixa, não é possível zerar o nº de cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            Dim ds As New DataSet
            Dim ds1 As New DataSet
            Dim i As Integer

            Dim Msg As String = ""

            '****** VERIFICA SE TEM ALGUM CAIXA ABERTO ******
            ds = New DataSet
            ds = UsarCLS.RetornaDataSet(StringConnR, "SELECT * FROM [Caixas em Uso] ORDER BY [Numero Caixa]", False)

            ' Open cashiers block only a real reset. Each one is listed with a two-digit number,
            ' for example cashier 3 appears as "03. " followed by its name, and the message
            ' wording depends on whether one row or several came back.
            If Zerado AndAlso ds.Tables(0).Rows.Count <> 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    If Not IsDBNull(ds.Tables(0).Rows(i).Item("Nome Caixa")) And Not IsDBNull(ds.Tables(0).Rows(i).Item("Numero Caixa")) Then
                        Msg = Msg & CDbl2(ds.Tables(0).Rows(i).Item("Numero Caixa")).ToString("00") & ". " & ds.Tables(0).Rows(i).Item("Nome Caixa") & ql
                    End If
                Next

                If ds.Tables(0).Rows.Count = 1 Then
                    MsgBox("Existe um caixa aberto, não é possível zerar o número de cupom !" & ql & ql & Msg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                Else
                    MsgBox("Existem caixas abertos, não é possível zerar o número de cupom !" & ql & ql & Msg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            ' The DataSet is disposed once the open-cashier check is done.
            If Not IsNothing(ds) Then
                ds.Dispose()
            End If

            '****** VERIFICA SE TEM ALGUM PEDIDO AINDA NÃO FINALIZADO ******
            If UsarCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Nº Cupom] = M.[Nº Cupom Entrega]", False) Then
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            If UsarCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Nº Cupom] = M.[Nº Cupom Balcão]", False) Then
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            If UsarCLS.ProcuraCampos1("Nº Cupom", StringConnR, "SELECT TOP 1(C.[Nº Cupom]) FROM [Contas Fechadas] C INNER JOIN [Movimentação] M ON C.[Mesa] = M.[Mesa] WHERE C.[Mesa] > 0", False) Then
                If Zerado Then
                    MsgBox("Existem pedidos não finalizados, não é possível zerar o nº de cupom !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            If Zerado Then
                '****** TELA PASSWORD ******
                If Not TelaPassword(False, "ZERAR NUMERO DE CUPOM", "Visualizar", True) Then
                    Return False
                End If

                '****** LIMPA A TABELA DE CONTAS FECHADAS AUXILIARES ******
                If Not UsarCLS.QueryExecuteBD(StringConnR, "DELETE FROM [Contas Fechadas]", False) Then
                    Return False
                End If
            End If

            '****** ULTIMO NUMERO DE CUPOM ******
            If Not UsarCLS.ProcuraCampoBD1("Nº Cupom Atual", StringConnR, "SELECT [Nº Cupom Atual] FROM [Nº Cupom Atual]", False) Then
                Return False
            ElseIf CDbl2(UsarCLS.Retorno1) = 0 Then
                ' A stored counter of 0 is recorded as 1, so the value written below is never
                ' zero.
                UsarCLS.Retorno1 = 1
            End If

            If Not UsarCLS.ZerarCupomInsert(StringConnR, False, Now, UsarCLS.CaixaNumero,
                                            UsarCLS.ConfigUsuarioNome, UsarCLS.Retorno1,
                                           Zerado) Then
                ' ZerarCupomInsert writes today's row, which the lookup at the top finds on any
                ' later call the same day; with Zerado False the function ends here with True.
                Return False
            ElseIf Not Zerado Then
                Return True
            End If

            '****** ZERAR NUMERO DE CUPOM COM SUCESSO ******
            If UsarCLS.QueryExecuteBD(StringConnR, "Execute Numero_Cupom_Zeramento", False) Then
                ' Numero_Cupom_Zeramento runs only for a real reset; success sets True and leaves
                ' through Exit Try, and a failure falls to the error message with False.
                ZerarNumeroCupom = True
                MsgBox("Cupom zerado com sucesso !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Try
            End If

            ZerarNumeroCupom = False
            MsgBox("Erro ao zerar nº de cupom !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
        Catch ex As Exception
            ' An exception shows its message and returns the initial False.
            MsgBox(ex.Message)
        End Try
    End Function

End Module
