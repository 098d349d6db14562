' Turns date and time text into display strings, fills ListViews from stored procedures, opens
' modal dialogs, and decides whether a licensed update may proceed. Each Seleciona* function runs
' one Execute statement and hands each row to a matching add function (AdicionaListaPenduras,
' AdicionaListaProdutosPendura, TipoDescontoCarrega). If any row fails to add, the load stops and
' returns False. The dialog helpers pass results through module fields and ComCLS properties
' (AlterouCalendario, CodigoDesconto, OperadorDesconto, UsandoECF), so callers read those after
' the call returns. ValidaAtualizacaoMaster fills VersaoAtualizacao and reads
' Licenca_Data_Atualizacao, which must already hold a parseable date.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config

Partial Module FuncoesDados

    ''' <summary>
    ''' Set by ValidaAtualizacaoMaster once version and release are both present, as two zero-padded
    ''' parts joined by a dot, e.g. version "3" and release "7" give "03.07".
    ''' </summary>
    Public VersaoAtualizacao As String
    ''' <summary>
    ''' Read by TelaAlteracaoCalendarioRecebimento after its dialog closes to build its return
    ''' value; nothing in this module assigns it.
    ''' </summary>
    Public AlterouCalendario As Boolean
    ''' <summary>
    ''' Parsed with CDate in ValidaAtualizacaoMaster's scheduling check, so it must hold valid date
    ''' text whenever that check is reached, or the function ends in its Catch and returns False.
    ''' </summary>
    Public Licenca_Data_Atualizacao As String


#Region "Funções Tela de Penduras Arquivo RecebCPag.vb"

    ''' <summary>
    ''' Returns dd/MM/yyyy text, or an empty string for Nothing, "" (VB treats Nothing and "" as
    ''' equal here), non-date text, or dates not strictly after 1 Jan 1900. Any time part is
    ''' dropped: "2024-03-05 14:30" gives "05/03/2024". Parsing of ambiguous text such as
    ''' "03/05/2024" follows the current culture.
    ''' </summary>
    Function CDate2(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                CDate2 = ""
                Exit Function
            End If
            If Not IsDate(Texto) Then
                CDate2 = ""
                Exit Function
            End If
            ' Strictly greater, so 01/01/1900 itself also yields "". The year is not padded, which
            ' is harmless since every accepted year has four digits.
            If CDate(Texto) > DateValue("01/01/1900") Then
                CDate2 = CDate(Texto).Day.ToString("00") & "/" & CDate(Texto).Month.ToString("00") & "/" & CDate(Texto).Year
                Exit Function
            End If
            CDate2 = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Funções Tela de demais Forms"

    ''' <summary>
    ''' Gives the same results as CDate2 for every input. The only difference is that the final
    ''' empty result comes from an Else branch. If an exception occurs, the message is shown and the
    ''' function returns Nothing rather than "".
    ''' </summary>
    Public Function C_Date(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                C_Date = ""
                Exit Function
            End If
            If Not IsDate(Texto) Then
                C_Date = ""
                Exit Function
            End If

            If CDate(Texto) > DateValue("01/01/1900") Then
                C_Date = CDate(Texto).Day.ToString("00") & "/" & CDate(Texto).Month.ToString("00") & "/" & CDate(Texto).Year
            Else
                C_Date = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the current culture's long time text, e.g. "14:30:00", or the literal four-letter
    ''' text "null" for missing, non-date or pre-1900 input. Callers must test for "null", not for
    ''' an empty string as with CDate2. Date-only input such as "05/03/2024" parses as midnight and
    ''' yields "00:00:00".
    ''' </summary>
    Public Function CHora2(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                CHora2 = "null"
                Exit Function
            End If
            If Not IsDate(Texto) Then
                CHora2 = "null"
                Exit Function
            End If
            If CDate(Texto) > DateValue("01/01/1900") Then
                CHora2 = CDate(Texto).ToLongTimeString
                Exit Function
            End If
            CHora2 = "null"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns exactly what CHora2 returns for every input: long time text, or "null" in the same
    ''' three cases.
    ''' </summary>
    Public Function C_Hora(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                C_Hora = "null"
                Exit Function
            End If
            If Not IsDate(Texto) Then
                C_Hora = "null"
                Exit Function
            End If
            If CDate(Texto) > DateValue("01/01/1900") Then
                C_Hora = CDate(Texto).ToLongTimeString
                Exit Function
            End If
            C_Hora = "null"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the receivable's fields into FRM_Calendario_Recebimento_Alteracao, shows it modally,
    ''' disposes it, then returns AlterouCalendario. This function never resets that flag, so a True
    ''' left from an earlier run is returned again unless other code clears it.
    ''' </summary>
    Public Function TelaAlteracaoCalendarioRecebimento(ByVal DataVencimento As String, ByVal Taxa As String, ByVal ContaDeposito As String, ByVal Controle As String, ByVal DataCaixa As String, _
    ByVal Caixa As String, ByVal Fechamento As String, ByVal TipoPagamento As String, ByVal ValorTotal As String, ByVal ValorLiquido As String, _
    ByVal Cartao As Boolean, ByVal Ticket As Boolean) As Boolean
        Try
            Dim TelaAlterar As New FRM_Calendario_Recebimento_Alteracao

            ' DataVencimento is a string assigned to a DateTime property, so it is converted
            ' implicitly. Text that is not a date throws here, and the function returns False from
            ' the Catch.
            TelaAlterar.txtDataVencimento.DateTime = DataVencimento
            TelaAlterar.txtTaxa.Text = Taxa
            TelaAlterar.txtContaDeposito.Text = ContaDeposito
            TelaAlterar.txtNControle.Text = Controle
            TelaAlterar.txtDataCaixa.Text = DataCaixa
            TelaAlterar.txtNCaixa.Text = Caixa
            TelaAlterar.txtNFechamento.Text = Fechamento
            TelaAlterar.txtTipoPagamento.Text = TipoPagamento
            ' The same Taxa goes into txtTaxaAntiga as well as the editable txtTaxa, so the form
            ' starts with both rates equal.
            TelaAlterar.txtTaxaAntiga.Text = Taxa
            TelaAlterar.txtValorTotal.Text = ValorTotal
            TelaAlterar.txtValorLiquido.Text = ValorLiquido
            TelaAlterar.chkCartao.Checked = Cartao
            TelaAlterar.chkTicket.Checked = Ticket
            TelaAlterar.ShowDialog()
            TelaAlterar.Dispose()

            If AlterouCalendario = True Then
                TelaAlteracaoCalendarioRecebimento = True
                Exit Function
            Else
                TelaAlteracaoCalendarioRecebimento = False
            End If
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens its connection with the module-level ConexaoDados, not the strConn argument, and adds
    ''' one row per pendura of the given customer and store. It returns True only after every row
    ''' was added; an exception or a failed add leaves it False.
    ''' </summary>
    Public Function SelecionaListaPenduras(ByVal strConn As String, ByVal Controle As ListView, ByVal CodigoCliente As String, ByVal Loja As String) As Boolean
        Dim CnxStringDados As SqlClient.SqlConnection
        Dim ComandoStringDados As SqlClient.SqlCommand
        Dim strResultado As String
        Dim LeTabelas As SqlClient.SqlDataReader
        Dim CodigoProduto As Integer
        SelecionaListaPenduras = False
        Try
            CnxStringDados = New SqlClient.SqlConnection(ConexaoDados)
            ' The customer and store codes are concatenated into the Execute text after passing
            ' through Formata_Numerico_Dados, in the order the procedure expects: customer first,
            ' then store.
            strResultado = "Execute Penduras_Seleciona_Penduras_Cliente " & Formata_Numerico_Dados(CodigoCliente) & "," & Formata_Numerico_Dados(Loja)
            ComandoStringDados = New SqlClient.SqlCommand(strResultado, CnxStringDados)
            CnxStringDados.Open()
            LeTabelas = ComandoStringDados.ExecuteReader()
            While LeTabelas.Read() = True
                ' CodigoProduto is never assigned, so every row gets image index 0. The "Crédito"
                ' column is passed to a Boolean parameter, so its value must convert to Boolean or
                ' the Catch handles the error.
                If AdicionaListaPenduras(Controle, CodigoProduto, LeTabelas("Nº Cupom"), LeTabelas("Data Pendura"), LeTabelas("Valor"), LeTabelas("Crédito"), LeTabelas("Nº Caixa")) = False Then
                    SelecionaListaPenduras = False
                    ' Leaving here skips LeTabelas.Close, but the Finally block still closes the
                    ' connection.
                    Exit Function
                End If
            End While
            LeTabelas.Close()
            SelecionaListaPenduras = True
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        Finally
            CnxStringDados.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the update settings of the current license from the master Clientes table and returns
    ''' True only when every required field is present and the update is neither cancelled nor
    ''' scheduled later. Each missing field exits early with the default False. The tela argument is
    ''' passed on to CampoLeUpdater only in the cancel path.
    ''' </summary>
    Public Function ValidaAtualizacaoMaster(ByVal tela As String) As Boolean

        Try
            '0 FtpClasse, 1 Ftpclasse Pasta, 2 Ftp Usuario, 3 Ftp Senha, 4 Versao, 5 Release Autorizado 6 Atualizar 7 - Data da Atualizacao 8 Observacao da Atualizacao

            If CampoOptionalBDMaster(Nothing, "SELECT * FROM [Clientes] Where [Licença] = " & Util.Conversoes.Converters.crtNumero(ConfigLicenca), _
            True, True, "Atualizacao FTP", "Atualizacao FTP Pasta", "Atualizacao FTP Usuario", "Atualizacao FTP Senha", "Versão Autorizada", "Release Autorizado", "Atualizar",
            "Data Atualizacao", "Observacao Atualizacao", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then

                ValidaAtualizacaoMaster = False
                Exit Function
            End If

            Dim ftpcfgpasta As String
            Dim ftpcfghospedagem As String
            Dim ftpcfgusuario As String
            Dim ftpcfgsenha As String
            Dim ReleaseAutorizado As String
            Dim versaoAutorizada As String
            Dim AtualizarAgora As String
            Dim dataAtualizacao As String

            ' After the query, the values are read from ComCLS.Retorno1 through Retorno8 in the
            ' same order as the column names passed above. Any one equal to Nullo ends the
            ' function with False.
            If Not ComCLS.Retorno1 = Nullo Then
                ftpcfgpasta = ComCLS.Retorno1
            Else
                Exit Function
            End If

            If Not ComCLS.Retorno2 = Nullo Then
                ftpcfghospedagem = ComCLS.Retorno2
            Else
                Exit Function
            End If

            If Not ComCLS.Retorno3 = Nullo Then
                ftpcfgusuario = ComCLS.Retorno3
            Else
                Exit Function
            End If

            If Not ComCLS.Retorno4 = Nullo Then
                ftpcfgsenha = ComCLS.Retorno4
            Else
                Exit Function
            End If

            If Not ComCLS.Retorno5 = Nullo And Not ComCLS.Retorno6 = Nullo Then
                versaoAutorizada = ComCLS.Retorno5
                ReleaseAutorizado = ComCLS.Retorno6
            Else
                Exit Function
            End If
            ' CDbl2 plus the "00" format pads single digits, e.g. "12" and "3" give "12.03".
            ' Values of 100 or more simply print in full.
            VersaoAtualizacao = CDbl2(versaoAutorizada).ToString("00") & "." & CDbl2(ReleaseAutorizado).ToString("00")

            ' When REQAtualizador is already "UPGRADE ATUALIZADOR", both the Atualizar flag and
            ' the scheduled-date check are skipped, and the function returns True once the version
            ' fields exist.
            If Not ComCLS.REQAtualizador = "UPGRADE ATUALIZADOR" Then
                If Not ComCLS.Retorno7 = Nullo Then
                    AtualizarAgora = ComCLS.Retorno7
                    ' CBool needs Retorno7 to be Boolean or numeric text. A False value cancels
                    ' the update: it switches REQAtualizador to "LICENCA AUTENTICAR", calls
                    ' CampoLeUpdater, deletes the Atualizacao.seg file if present, and returns
                    ' False.
                    If Not CBool(AtualizarAgora) Then
                        ComCLS.REQAtualizador = "LICENCA AUTENTICAR"

                        Call CampoLeUpdater(False, "", tela)

                        If System.IO.File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") Then
                            System.IO.File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                        End If
                        MsgBox("Atualização cancelada !", MsgBoxStyle.Information, "Atualizador Pririro Misterchef")
                        Exit Function
                    End If
                Else
                    Exit Function
                End If
                If Not ComCLS.Retorno8 = Nullo Then
                    dataAtualizacao = ComCLS.Retorno8
                    ' Postpones only if both today and Licenca_Data_Atualizacao fall before the
                    ' scheduled date. With a scheduled date of 10/06, today 05/06 and a license
                    ' date of 01/06, the update is postponed; with a license date of 12/06, it
                    ' proceeds. The And does not short-circuit, so all three CDate calls always
                    ' run.
                    If Now.Date.Date < CDate(dataAtualizacao).Date And CDate(Licenca_Data_Atualizacao).Date < CDate(dataAtualizacao).Date Then
                        MsgBox("Atualização reprogramada para : " & dataAtualizacao & vbCrLf & "Programe-se para atualização na data programada, deixe todos os caixas fechados para que não haja imprevistos!", MsgBoxStyle.Information, Config.paf_nome)
                        Exit Function
                    End If
                Else
                    Exit Function
                End If
            End If

            ValidaAtualizacaoMaster = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Builds one row with five columns: coupon (item text with image), date, price-formatted
    ''' value, a credit marker, and cash register number. It then adds the row and scrolls to it,
    ''' returning False only if an exception occurs.
    ''' </summary>
    Public Function AdicionaListaPenduras(ByVal Controle As ListView, ByVal IndiceImagem As Integer, ByVal Cupom As String, ByVal Data As String, ByVal Valor As String, ByVal Credito As Boolean, ByVal Caixa As String) As Boolean

        AdicionaListaPenduras = False

        Try
            Dim Temp As New ListViewItem(Cupom, IndiceImagem)

            Temp.SubItems.Add(Data)

            Temp.SubItems.Add(FormataPreco(Valor))


            ' Credit rows show "X", others a single space, so the column is never empty.
            If Credito = True Then
                Temp.SubItems.Add("X")
            Else
                Temp.SubItems.Add(" ")
            End If

            Temp.SubItems.Add(Caixa)

            Controle.Items.Add(Temp)
            ' Scrolls the list so the newest row is visible during a bulk load.
            Controle.EnsureVisible(Controle.Items.Count - 1)

            AdicionaListaPenduras = True
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#Region "Funções Tela de Recebimento de Penduras Arquivo FRM_Pendura_Recebimento.vb"

    ''' <summary>
    ''' Loads the items of one pendura coupon into Controle using strConn. The procedure receives
    ''' the coupon, the cash date split into day, month and year, then register and store. For 5
    ''' March 2024, the three date arguments come from 5, 3 and 2024.
    ''' </summary>
    Public Function SelecionaProdutosPendura(ByVal strConn As String, ByVal Controle As ListView, ByVal Cupom As String, ByVal DataCaixa As Date, ByVal Caixa As String, ByVal Loja As String) As Boolean
        Dim CnxStringDados As SqlClient.SqlConnection
        Dim ComandoStringDados As SqlClient.SqlCommand
        Dim strResultado As String = ""
        Dim LeTabelas As SqlClient.SqlDataReader
        SelecionaProdutosPendura = False
        Try
            CnxStringDados = New SqlClient.SqlConnection(strConn)
            strResultado = "Execute " & "Pendura_Seleciona_Produtos "
            strResultado &= Formata_Numerico_Dados(Cupom)
            strResultado &= "," & Formata_Texto_Dados(DataCaixa.Day)
            strResultado &= "," & Formata_Texto_Dados(DataCaixa.Month)
            strResultado &= "," & Formata_Texto_Dados(DataCaixa.Year)
            strResultado &= "," & Formata_Numerico_Dados(Caixa)
            strResultado &= "," & Formata_Numerico_Dados(Loja)
            ComandoStringDados = New SqlClient.SqlCommand(strResultado, CnxStringDados)
            CnxStringDados.Open()
            LeTabelas = ComandoStringDados.ExecuteReader()
            While LeTabelas.Read() = True
                ' Columns are read by name; a renamed or missing column throws and is reported by
                ' the Catch.
                If AdicionaListaProdutosPendura(Controle, LeTabelas("Código Produto"), LeTabelas("Nome Produto"), LeTabelas("Quantidade"), LeTabelas("Preço")) = False Then
                    SelecionaProdutosPendura = False
                    Exit Function
                End If
            End While
            LeTabelas.Close()
            SelecionaProdutosPendura = True
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        Finally
            CnxStringDados.Close()
        End Try
    End Function

    ''' <summary>
    ''' Each row shows code, product name, quantity formatted by FormataQTDE, and the line total
    ''' rather than the unit price. For example, quantity 2 and price 12.50 show as the formatted
    ''' 25. Image index is always 0.
    ''' </summary>
    Public Function AdicionaListaProdutosPendura(ByVal Controle As ListView, ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal Preco As String) As Boolean
        AdicionaListaProdutosPendura = False
        Try
            Dim ItemListaPendura As New ListViewItem(Codigo, 0)

            ItemListaPendura.SubItems.Add(Produto)

            ItemListaPendura.SubItems.Add(ComCLS.FormataQTDE(Quantidade))
            ItemListaPendura.SubItems.Add(FormataPreco(CDbl2(Quantidade) * CDbl2(Preco)))

            Controle.Items.Add(ItemListaPendura)

            Controle.EnsureVisible(Controle.Items.Count - 1)
            AdicionaListaProdutosPendura = True
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Guards the signed-account screen, then runs it modally: the terminal must not be offline,
    ''' the password must pass, and the current screen must be stored first and restored afterwards.
    ''' The result is True only if all of these succeed.
    ''' </summary>
    Public Function TelaContaAssinada(modoContingencia As Boolean) As Boolean

        Dim TelaControleCredito As FRM_Conta_Corrente_Assinada

        TelaContaAssinada = False

        Try
            ' When getPed is True, UsandoECF is turned on and contingency mode is forced for the
            ' form. The Finally block checks getPed again and turns UsandoECF back off, even on
            ' early exits.
            If getPed() = True Then
                ComCLS.UsandoECF = True
                modoContingencia = True
            End If

            If ComCLS.TerminalOffLine = True Then
                MsgBox("Função não disponível para essa configuração!", MsgBoxStyle.Exclamation, Config.paf_nome)
                TelaContaAssinada = False
                Exit Function
            End If

            If TelaPassword(False, "CONTROLE DE CONTAS ASSINADA", "Visualizar", True) = False Then
                TelaContaAssinada = False
                Exit Function
            End If

            If ArmazenaTelaOriginal() = False Then
                TelaContaAssinada = False
                Exit Function
            End If
            ' FrmVenda is set to "Crédito" before the form opens and is not restored here.
            ComCLS.FrmVenda = "Crédito"


            TelaControleCredito = New FRM_Conta_Corrente_Assinada

            TelaControleCredito.modoContingencia = modoContingencia
            TelaControleCredito.ShowDialog()
            TelaControleCredito.Dispose()

            If VoltaTelaOriginal() = False Then
                TelaContaAssinada = False
                Exit Function
            End If

            TelaContaAssinada = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If getPed() = True Then
                ComCLS.UsandoECF = False
                modoContingencia = False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Changes a customer's blocked state only when it differs from StatusAtual. Asking to block an
    ''' already blocked customer, or to unblock an unblocked one, shows a notice and returns False.
    ''' Otherwise it asks for confirmation, then a password whose context differs for block and
    ''' unblock, then calls ComCLS.BloqueiaContaAssinada_Gerais.
    ''' </summary>
    Public Function BloqueiaContaAssinada_Dados(ByVal strConn As String, ByVal Bloquear As Boolean, ByVal StatusAtual As Boolean, _
    ByVal CodigoCliente As String, ByVal Loja As String) As Boolean
        Dim Contextobloqueio As String
        Dim contextoSenha As String
        BloqueiaContaAssinada_Dados = False

        Try
            If Bloquear Then
                If StatusAtual Then
                    MontaMsgBox("Cliente já bloqueado!", 2, Config.paf_nome)
                    Exit Function
                Else
                    Contextobloqueio = "Bloquear o cliente!"
                    contextoSenha = "BLOQUEAR CONTA ASSINADA"
                End If
            Else
                If Not StatusAtual Then
                    MontaMsgBox("Cliente já desbloqueado!", 2, Config.paf_nome)
                    Exit Function
                Else
                    Contextobloqueio = "Desbloquear o cliente!"
                    contextoSenha = "DESBLOQUEAR CONTA ASSINADA"
                End If
            End If

            ' A No answer to the confirmation box ends the function with False before any password
            ' prompt.
            If MontaMsgBox(Contextobloqueio, 4, Config.paf_nome) = vbNo Then
                BloqueiaContaAssinada_Dados = False
                Exit Function
            End If

            If TelaPassword(False, contextoSenha, "Visualizar", True) = False Then
                BloqueiaContaAssinada_Dados = False
                Exit Function
            End If

            ' The name recorded with the change is ConfigUsuarioNomeProvisorio, the one set by the
            ' password step just above.
            If ComCLS.BloqueiaContaAssinada_Gerais(strConn, CodigoCliente, Loja, ConfigUsuarioNomeProvisorio, Bloquear) = False Then
                BloqueiaContaAssinada_Dados = False
                Exit Function
            End If

            BloqueiaContaAssinada_Dados = True
        Catch ex As Exception
            ComCLS.MontaMsgErro(ex.Message, True)
            ComCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills Controle with discount types, using image index 0 for every row, because IndiceImagem
    ''' is never assigned. The connection is closed on every path.
    ''' </summary>
    Public Function SelecionaTipoDesconto(ByVal StringConexao As String, ByVal Controle As ListView) As Boolean
        SelecionaTipoDesconto = False
        Dim CnxStringDados As SqlClient.SqlConnection = Nothing
        Try
            Dim ComandoStringDados As SqlClient.SqlCommand
            CnxStringDados = New SqlClient.SqlConnection(StringConexao)
            ' Takes no arguments; every discount type returned is listed, read by the column names
            ' below.
            Dim strResultado As String = "Execute Descontos_Tipos_Carrega_Grade"
            Dim LeTabelas As SqlClient.SqlDataReader
            Dim IndiceImagem As Integer
            ComandoStringDados = New SqlClient.SqlCommand(strResultado, CnxStringDados)
            CnxStringDados.Open()
            LeTabelas = ComandoStringDados.ExecuteReader()
            While LeTabelas.Read() = True
                If TipoDescontoCarrega(Controle, IndiceImagem, LeTabelas("Código Desconto"), LeTabelas("Nome Desconto"), LeTabelas("Valor Desconto"), LeTabelas("Reais")) = False Then
                    SelecionaTipoDesconto = False
                    Exit Function
                End If
            End While
            LeTabelas.Close()
            CnxStringDados.Close()
            SelecionaTipoDesconto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If CnxStringDados IsNot Nothing Then
                CnxStringDados.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Adds one discount row with code, name, price-formatted value, and "X" or a space from the
    ''' Reais flag. It then scrolls to the row and selects the list's first item.
    ''' </summary>
    Public Function TipoDescontoCarrega(ByVal Controle As ListView, ByVal IndexImage As Integer, ByVal CodigoDesconto As String, ByVal NomeDesconto As String, ByVal ValorDesconto As String, ByVal emReais As Boolean) As Boolean
        TipoDescontoCarrega = False
        Try
            Dim Temp As New ListViewItem(CodigoDesconto, IndexImage)

            Temp.SubItems.Add(NomeDesconto)

            Temp.SubItems.Add(FormataPreco(ValorDesconto))
            If emReais = True Then
                Temp.SubItems.Add("X")
            Else
                Temp.SubItems.Add(" ")
            End If

            Controle.Items.Add(Temp)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            ' Reselecting item 0 on every add keeps the first row selected after the load. This
            ' line throws if Controle is empty before the add, which cannot happen right after
            ' Items.Add.
            Controle.Items.Item(0).Selected = True
            TipoDescontoCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Picks a discount and authorizes it, returning True when a code was chosen and authorized.
    ''' Order values of zero or less are refused at once. With Conta True and the Galetos setting
    ''' on, code "X2" is chosen without showing the dialog; otherwise ComCLS.CodigoDesconto is read
    ''' after FRM_Desconto_Seleciona_Tipo closes.
    ''' </summary>
    Public Function TelaEscolheDesconto(ByVal vlrPedido As String, ByVal Conta As Boolean, Optional ByRef flgZerouDesconto As Boolean = False) As Boolean
        TelaEscolheDesconto = False

        Try

            If CDbl2(vlrPedido) <= 0 Then
                MsgBox("Desconto impossível, valor da conta igual a zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Conta = True And Config.Config_Geral_Galetos = True Then

                ComCLS.CodigoDesconto = "X2"
                FrmNullo()
            Else
                Dim TelaDesconto As New FRM_Desconto_Seleciona_Tipo
                TelaDesconto.ShowDialog()
                TelaDesconto.Dispose()
                FrmEvento()
            End If

            Dim Validacao As String
            ' An empty code means nothing was chosen and returns False. "ZR" uses the same
            ' validation text as a registered discount, but also sets flgZerouDesconto; that ByRef
            ' flag stays True even if authorization then fails.
            Select Case ComCLS.CodigoDesconto
                Case ""
                    TelaEscolheDesconto = False
                    Exit Function
                Case "ZR"
                    flgZerouDesconto = True
                    Validacao = "APLICAR DESCONTO CADASTRADO"
                Case "X1"
                    Validacao = "APLICAR DESCONTO PADRÃO"
                Case "X2"
                    Validacao = "APLICAR DESCONTO CLIENTE"
                Case Else
                    Validacao = "APLICAR DESCONTO CADASTRADO"
            End Select

            ' For "ZR" and "X2", the current user is tried first through acessoConfirma. On
            ' success, OperadorDesconto is ConfigUsuarioNome and no password is asked. On failure,
            ' the flow falls through to the password screen like the other codes.
            If ComCLS.CodigoDesconto = "ZR" Or ComCLS.CodigoDesconto = "X2" Then
                If ComCLS.acessoConfirma(Validacao, ConfigUsuarioCodigo, "", 0, 0, 0, 1, False) = True Then
                    ComCLS.OperadorDesconto = ConfigUsuarioNome
                    TelaEscolheDesconto = True
                    Exit Function
                End If
            End If

            If TelaPassword(False, Validacao, "Visualizar", True) = False Then

                TelaEscolheDesconto = False
                Exit Function
            End If

            ' After a password, the operator recorded is ConfigUsuarioNomeProvisorio rather than
            ' the logged-in user's name.
            ComCLS.OperadorDesconto = ConfigUsuarioNomeProvisorio

            TelaEscolheDesconto = True
            FrmEvento()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Module
