' Helpers for a restaurant front end: date/time text formatting, dialogs that edit receivables and
' signed customer accounts, loading a customer's open tabs ("penduras") and their products into
' ListView controls, checking update permission in the master database, and choosing and
' validating discounts. Loader functions run a stored procedure and hand each row to a matching
' Adiciona/Carrega function, stopping with False at the first row that fails. Much state is shared
' through UsarCLS fields (Retorno1..Retorno8, CodigoDesconto, ValidadorDesconto,
' OperadorDesconto). TelaEscolheDesconto must run before ValidaTipoDesconto, which acts on the
' CodigoDesconto the first one leaves behind.
Imports MisterNetECF.NFCe
Imports System.Math
Imports ClassesMisterChefNet.cArquivos
Imports TalraRel.Util

Partial Module FuncoesDados

    ''' <summary>
    ''' Returns the text as dd/MM/yyyy when it parses as a date after 01/01/1900, otherwise an empty
    ''' string; e.g. "5/3/2024" becomes "05/03/2024" if the current culture reads day first. Day and
    ''' month are zero-padded and the year is not.
    ''' </summary>
    Public Function CDate2(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                CDate2 = ""
            ElseIf IsDate(Texto) = False Then
                CDate2 = ""
            ElseIf CDate(Texto) > DateValue("01/01/1900") Then
                Dim Mes, Ano, Dia As String
                Dia = CDate(Texto).Day.ToString("00")
                Mes = CDate(Texto).Month.ToString("00")
                Ano = CDate(Texto).Year
                CDate2 = Dia & "/" & Mes & "/" & Ano
            Else
                CDate2 = ""
            End If
        Catch ex As Exception
            ' After the message the function exits without assigning a result, so the caller gets
            ' Nothing rather than an empty string.
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Same rules as CDate2: dd/MM/yyyy for dates after 01/01/1900, an empty string for empty,
    ''' unparseable or earlier input, and Nothing after an exception.
    ''' </summary>
    Public Function C_Date(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                C_Date = ""
            ElseIf IsDate(Texto) = False Then
                C_Date = ""
            ElseIf CDate(Texto) > DateValue("01/01/1900") Then
                Dim Mes, Ano, Dia As String
                Dia = CDate(Texto).Day.ToString("00")
                Mes = CDate(Texto).Month.ToString("00")
                Ano = CDate(Texto).Year
                C_Date = Dia & "/" & Mes & "/" & Ano
            Else
                C_Date = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Returns the time part in the current culture's long time format, or the literal text "null"
    ''' (not an empty string) for empty, unparseable or pre-1900 input.
    ''' </summary>
    Public Function CHora2(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                CHora2 = "null"
            ElseIf IsDate(Texto) = False Then
                CHora2 = "null"
            ElseIf CDate(Texto) > DateValue("01/01/1900") Then
                CHora2 = CDate(Texto).ToLongTimeString
            Else
                CHora2 = "null"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Same behaviour as CHora2: a long time string, or the text "null" when there is no usable
    ''' date after 01/01/1900.
    ''' </summary>
    Public Function C_Hora(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                C_Hora = "null"
            ElseIf IsDate(Texto) = False Then
                C_Hora = "null"
            ElseIf CDate(Texto) > DateValue("01/01/1900") Then
                C_Hora = CDate(Texto).ToLongTimeString
            Else
                C_Hora = "null"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


    ''' <summary>
    ''' Shows the receivables calendar edit dialog filled with the given values and reports whether
    ''' something changed. The result is read from the AlterouCalendario flag after the modal dialog
    ''' closes, not from the dialog's DialogResult. Any failure, including a DataVencimento that
    ''' cannot convert to a date, is logged and returns False.
    ''' </summary>
    Public Function TelaAlteracaoCalendarioRecebimento(ByVal DataVencimento As String, ByVal Taxa As String, ByVal ContaDeposito As String, ByVal Controle As String, ByVal DataCaixa As String, ByVal Caixa As String, ByVal Fechamento As String, ByVal TipoPagamento As String, ByVal ValorTotal As String, ByVal ValorLiquido As String, ByVal Cartao As Boolean, ByVal Ticket As Boolean) As Boolean
        TelaAlteracaoCalendarioRecebimento = False
        UsarCLS.RotinaErro = "TelaAbreCaixa"
        Try
            Dim FRM As New FRM_Calendario_Recebimento_Alteracao
            ' The string is converted implicitly to the DateTime property, so an unparseable due
            ' date throws here and the dialog is never shown.
            FRM.txtDataVencimento.DateTime = DataVencimento
            FRM.txtTaxa.Text = Taxa
            FRM.txtContaDeposito.Text = ContaDeposito
            FRM.txtNControle.Text = Controle
            FRM.txtDataCaixa.Text = DataCaixa
            FRM.txtNCaixa.Text = Caixa
            FRM.txtNFechamento.Text = Fechamento
            FRM.txtTipoPagamento.Text = TipoPagamento
            ' The rate goes into both txtTaxa and txtTaxaAntiga, so the starting rate stays on the
            ' form next to the editable one.
            FRM.txtTaxaAntiga.Text = Taxa
            FRM.txtValorTotal.Text = ValorTotal
            FRM.txtValorLiquido.Text = ValorLiquido
            FRM.chkCartao.Checked = Cartao
            FRM.chkTicket.Checked = Ticket
            FRM.ShowDialog()
            If AlterouCalendario = True Then
                TelaAlteracaoCalendarioRecebimento = True
            Else
                TelaAlteracaoCalendarioRecebimento = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        End Try


    End Function
    ''' <summary>
    ''' Fills the ListView with the open tabs of one customer in one store by running
    ''' Penduras_Seleciona_Penduras_Cliente; each row goes to AdicionaListaPenduras. The connection
    ''' is opened on UsarCLS.ConexaoDados. Returns True only after every row is added.
    ''' </summary>
    Public Function SelecionaListaPenduras(ByVal strConn As String, ByVal Controle As ListView, ByVal CodigoCliente As String, ByVal Loja As String) As Boolean
        Dim ESS As SqlClient.SqlConnection
        SelecionaListaPenduras = False
        Dim item As Integer
        Try
            ESS = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            Dim cmd As SqlClient.SqlCommand
            Dim busca As String
            busca = "Execute Penduras_Seleciona_Penduras_Cliente " & Formata_Numerico_Dados(CodigoCliente) & "," & Formata_Numerico_Dados(Loja)
            cmd = New SqlClient.SqlCommand(busca, ESS)
            ESS.Open()
            Dim DR As SqlClient.SqlDataReader
            DR = cmd.ExecuteReader()
            While DR.Read
                ' Column names come from the procedure's result set; a missing column throws and
                ' ends in the Catch block with False.
                If AdicionaListaPenduras(Controle, item, DR.Item("Nº Cupom"), DR.Item("Data Pendura"), DR.Item("Valor"), DR.Item("Crédito"), DR.Item("Nº Caixa")) = False Then
                    SelecionaListaPenduras = False
                    ' The early exit skips DR.Close, but the Finally block still closes the
                    ' connection.
                    Exit Function
                End If
            End While
            DR.Close()
            SelecionaListaPenduras = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ESS.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads this license's update settings from the master database and returns True only when
    ''' every required field is present, the update is allowed, and it is not postponed. All values
    ''' arrive through UsarCLS.Retorno1..Retorno8 after the CampoOptionalBDMaster lookup. Any of
    ''' them equal to Nullo ends with False and no message.
    ''' </summary>
    Public Function ValidaAtualizacaoMaster() As Boolean
        Dim strPasta, strUsuario, strSenha, strVersao, strRelease, strLiberarUpgrade, strDataLimite As String
        Dim strTratamentoVersao As String
        ValidaAtualizacaoMaster = False
        Try
            If CampoOptionalBDMaster(Nothing, "SELECT * FROM [Clientes] Where [Licença] = " & UsarCLS.crtNumero(UsarCLS.ConfigLicenca), True, True, "Atualizacao FTP", "Atualizacao FTP Pasta", "Atualizacao FTP Usuario", "Atualizacao FTP Senha", "Versão Autorizada", "Release Autorizado", "Atualizar", "Data Atualizacao", "Observacao Atualizacao") = False Then Exit Function

            If UsarCLS.Retorno1 <> Nullo Then
                strPasta = UsarCLS.Retorno1
            Else
                Exit Function
            End If
            If UsarCLS.Retorno2 <> Nullo Then
                strUsuario = UsarCLS.Retorno2
            Else
                Exit Function
            End If
            If UsarCLS.Retorno3 <> Nullo Then
                strSenha = UsarCLS.Retorno3
            Else
                Exit Function
            End If
            If UsarCLS.Retorno4 <> Nullo Then
                strLiberarUpgrade = UsarCLS.Retorno4
            Else
                Exit Function
            End If

            If UsarCLS.Retorno5 <> Nullo And UsarCLS.Retorno6 <> Nullo Then
                strVersao = UsarCLS.Retorno5
                strRelease = UsarCLS.Retorno6
            Else
                Exit Function
            End If
            ' Builds the authorised version text from the two numbers, each padded to two digits;
            ' e.g. version "3" and release "12" give "03.12". It is set before the checks below,
            ' so it holds even when the function then returns False.
            VersaoAtualizacao = CDbl2(strVersao).ToString("00") & "." & CDbl2(strRelease).ToString("00")
            ' When the request is "UPGRADE ATUALIZADOR", the permission and date checks are
            ' skipped and only the fields read above are required.
            If UsarCLS.REQAtualizador <> "UPGRADE ATUALIZADOR" Then


                If UsarCLS.Retorno7 <> Nullo Then
                    strDataLimite = UsarCLS.Retorno7
                    ' A False permission flag cancels the update: the request becomes "LICENCA
                    ' AUTENTICAR", CampoLeUpdater is called, the Atualizacao.seg file is deleted
                    ' if present, and the user is told. Text that CBool cannot convert throws and
                    ' returns False through the Catch block.
                    If (CBool(strDataLimite)) = True Then
                    Else
                        UsarCLS.REQAtualizador = "LICENCA AUTENTICAR"
                        CampoLeUpdater(False, "")
                        If System.IO.File.Exists("C:\Ms\MisterChefnet\Atualizacao.seg") Then
                            System.IO.File.Delete("C:\Ms\MisterChefnet\Atualizacao.seg")
                        End If
                        MsgBox("Atualização cancelada !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Atualizador Mister Chef.net")
                        Exit Function
                    End If
                Else
                    Exit Function
                End If

                If UsarCLS.Retorno8 <> Nullo Then
                    strDataLimite = UsarCLS.Retorno8
                    ' Postpones only when both today and Licenca_Data_Atualizacao are before the
                    ' scheduled date. E.g. scheduled 10/05, today 08/05, last update 01/05:
                    ' message and False. On 10/05 or later it passes. And does not short-circuit,
                    ' so both dates are always converted.
                    If Now.Date.Date < CDate(strDataLimite).Date And CDate(Licenca_Data_Atualizacao).Date < CDate(strDataLimite).Date Then
                        MsgBox("Atualização reprogramada para : " & strDataLimite & vbNewLine & "Programe-se para atualização na data programada, deixe todos os caixas fechados para que não haja imprevistos!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    Exit Function
                End If
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Appends one tab row: coupon number with the given image index, then date, formatted value,
    ''' "X" or a blank for credit, and register number. This sub-item order must match the
    ''' ListView's column order.
    ''' </summary>
    Public Function AdicionaListaPenduras(ByVal Controle As ListView, ByVal IndiceImagem As Integer, ByVal Cupom As String, ByVal Data As String, ByVal Valor As String, ByVal Credito As Boolean, ByVal Caixa As String) As Boolean
        AdicionaListaPenduras = False
        Try
            Dim item As New ListViewItem(Cupom, IndiceImagem)
            item.SubItems.Add(Data)
            item.SubItems.Add(FormataPreco(Valor))
            If Credito = True Then
                item.SubItems.Add("X")
            Else
                item.SubItems.Add(" ")
            End If
            item.SubItems.Add(Caixa)
            Controle.Items.Add(item)
            ' Scrolls so the row just added (always the last) is visible.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            AdicionaListaPenduras = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Fills the ListView with the products of one tab, found by coupon, cash date, register and
    ''' store through Pendura_Seleciona_Produtos. Each row goes to AdicionaListaProdutosPendura, and
    ''' the first failure ends with False.
    ''' </summary>
    Public Function SelecionaProdutosPendura(ByVal strConn As String, ByVal Controle As ListView, ByVal Cupom As String, ByVal DataCaixa As Date, ByVal Caixa As String, ByVal Loja As String) As Boolean
        Dim ESS As SqlClient.SqlConnection
        SelecionaProdutosPendura = False
        Try
            ESS = New SqlClient.SqlConnection(strConn)
            Dim cmd As SqlClient.SqlCommand
            Dim busca As String = ""
            busca = "Execute Pendura_Seleciona_Produtos "
            busca = busca & Formata_Numerico_Dados(Cupom)
            ' Day, month and year are sent as three separate text arguments, unpadded; e.g. 5
            ' March 2024 sends "5", "3" and "2024".
            busca = busca & "," & Formata_Texto_Dados(CStr(DataCaixa.Day))
            busca = busca & "," & Formata_Texto_Dados(CStr(DataCaixa.Month))
            busca = busca & "," & Formata_Texto_Dados(CStr(DataCaixa.Year))
            busca = busca & "," & Formata_Numerico_Dados(Caixa)
            busca = busca & "," & Formata_Numerico_Dados(Loja)
            cmd = New SqlClient.SqlCommand(busca, ESS)
            ESS.Open()
            Dim DR As SqlClient.SqlDataReader
            DR = cmd.ExecuteReader()
            While DR.Read
                If AdicionaListaProdutosPendura(Controle, DR.Item("Código Produto"), DR.Item("Nome Produto"), DR.Item("Quantidade"), DR.Item("Preço")) = False Then
                    SelecionaProdutosPendura = False
                    Exit Function
                End If
            End While
            DR.Close()
            SelecionaProdutosPendura = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ESS.Close()
        End Try
    End Function
    ''' <summary>
    ''' Appends one product row with image 0: code, name, formatted quantity and a line total.
    ''' </summary>
    Public Function AdicionaListaProdutosPendura(ByVal Controle As ListView, ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal Preco As String) As Boolean
        AdicionaListaProdutosPendura = False
        Try
            Dim item As New ListViewItem(Codigo, 0)
            item.SubItems.Add(Produto)
            item.SubItems.Add(UsarCLS.FormataQTDE(Quantidade))
            ' The total is quantity times unit price, not the unit price; e.g. 2.5 × 4.00 = 10 is
            ' shown through FormataPreco("10").
            item.SubItems.Add(FormataPreco(CStr(CDbl2(Quantidade) * CDbl2(Preco))))
            Controle.Items.Add(item)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            AdicionaListaProdutosPendura = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Opens the signed-account (conta assinada) screen. Only when the server name equals the
    ''' offline name, compared case-insensitively. A password check comes first, then the current
    ''' screen is saved. FrmVenda is set to "Crédito" before the dialog, and the result is whether
    ''' the saved screen could be restored.
    ''' </summary>
    Public Function TelaContaAssinada() As Boolean
        TelaContaAssinada = False
        Try

            If UCase(Util.Banco.nameServer).Equals(UCase(Util.Banco.nameOffline)) = False Then
                MsgBox("Função não disponível para essa configuração!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Return False
            End If

            If TelaPassword(False, "CONTROLE DE CONTAS ASSINADA", "Visualizar", True) = False Then Exit Function
            If ArmazenaTelaOriginal() = False Then Return False
            UsarCLS.FrmVenda = "Crédito"
            Dim FRM As New FRM_Conta_Corrente_Assinada
            FRM.ShowDialog()
            If VoltaTelaOriginal() = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Blocks or unblocks a customer's signed account after a Yes/No confirmation and a password
    ''' prompt, then calls BloqueiaContaAssinada_Gerais with the provisional user name. StatusAtual
    ''' True means the account is already blocked.
    ''' </summary>
    Public Function BloqueiaContaAssinada_Dados(ByVal strConn As String, ByVal Bloquear As Boolean, ByVal StatusAtual As Boolean, ByVal CodigoCliente As String, ByVal Loja As String) As Boolean
        Dim strMsgResp, strMsg As String
        Dim TelaRetorno As Boolean
        BloqueiaContaAssinada_Dados = False
        UsarCLS.RotinaErro = "BloqueiaContaAssinada_Dados"
        Try
            If Bloquear = True Then
                ' Blocking an already blocked account, or unblocking one that is not blocked,
                ' shows a notice and returns False without asking anything.
                If StatusAtual = True Then
                    MontaMsgBox("Cliente já bloqueado!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
                strMsg = "Bloquear o cliente!"
                strMsgResp = "BLOQUEAR CONTA ASSINADA"
            Else
                If StatusAtual = True Then

                Else
                    MontaMsgBox("Cliente já desbloqueado!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
                strMsg = "Desbloquear o cliente!"
                strMsgResp = "DESBLOQUEAR CONTA ASSINADA"
            End If

            ' Style 4 is the Yes/No button set and 7 is the No answer, so declining stops here
            ' with False.
            If MontaMsgBox(strMsg, 4, UsarCLS.paf_nome) = 7 Then
                Return False
            End If
            ' The password prompt is titled with the operation name, so blocking and unblocking
            ' are authorised separately.
            TelaRetorno = TelaPassword(False, strMsgResp, "Visualizar", True)
            If TelaRetorno = False Then
                Return False
            End If

            If UsarCLS.BloqueiaContaAssinada_Gerais(strConn, CodigoCliente, Loja, UsarCLS.ConfigUsuarioNomeProvisorio, Bloquear) = False Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Loads every discount type from Descontos_Tipos_Carrega_Grade into the ListView through
    ''' TipoDescontoCarrega. i is never changed, so each row gets image index 0.
    ''' </summary>
    Public Function SelecionaTipoDesconto(ByVal StringConexao As String, ByVal Controle As ListView) As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim Conexao As SqlClient.SqlConnection
        Dim DR As SqlClient.SqlDataReader
        Dim buscacmd As String

        Dim i As Integer
        SelecionaTipoDesconto = False
        Try
            Conexao = New SqlClient.SqlConnection(StringConexao)
            buscacmd = "Execute Descontos_Tipos_Carrega_Grade"
            cmd = New SqlClient.SqlCommand(buscacmd, Conexao)
            Conexao.Open()
            DR = cmd.ExecuteReader()
            While DR.Read
                If TipoDescontoCarrega(Controle, i, DR.Item("Código Desconto"), DR.Item("Nome Desconto"), DR.Item("Valor Desconto"), DR.Item("Reais")) = False Then
                    SelecionaTipoDesconto = False
                    Exit Function
                End If
            End While
            DR.Close()
            SelecionaTipoDesconto = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            ' The check covers the case where the connection was never created because the
            ' constructor threw.
            If Conexao IsNot Nothing Then Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Appends one discount type row: code, name, formatted value, and "X" or a blank for whether
    ''' the value is in reais.
    ''' </summary>
    Public Function TipoDescontoCarrega(ByVal Controle As ListView, ByVal IndexImage As Integer, ByVal CodigoDesconto As String, ByVal NomeDesconto As String, ByVal ValorDesconto As String, ByVal emReais As Boolean) As Boolean
        TipoDescontoCarrega = False
        Try
            Dim item As New ListViewItem(CodigoDesconto, IndexImage)
            item.SubItems.Add(NomeDesconto)
            item.SubItems.Add(FormataPreco(ValorDesconto))
            If emReais = True Then
                item.SubItems.Add("X")
            Else
                item.SubItems.Add(" ")
            End If
            Controle.Items.Add(item)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            ' The first row is re-selected after every add, so after a full load the first
            ' discount is the selected one.
            Controle.Items(0).Selected = True
            TipoDescontoCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Lets the user pick a discount type and authorises it. The choice is left in
    ''' UsarCLS.CodigoDesconto and the authorising operator in UsarCLS.OperadorDesconto. A zero or
    ''' negative order value is refused up front. With Conta set and the Galetos option on, the
    ''' dialog is skipped and the customer discount "X2" is forced.
    ''' </summary>
    Public Function TelaEscolheDesconto(ByVal vlrPedido As String, ByVal Conta As Boolean) As Boolean
        TelaEscolheDesconto = False
        Dim strTipo As String
        Try
            If CDbl2(vlrPedido) <= 0 Then
                MsgBox("Desconto impossível, valor da conta igual a zero !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            If Conta = True And UsarCLS.Config_Geral_Galetos = True Then
                UsarCLS.CodigoDesconto = "X2"
                FrmNullo()
            Else
                Dim Frm As New FRM_Desconto_Seleciona_Tipo
                Frm.ShowDialog()
                FrmEvento()
            End If
            ' An empty code means the selection dialog was closed without a choice. "X1" is the
            ' standard discount, "X2" the customer discount, and any other code is a registered
            ' discount type.
            Select Case UsarCLS.CodigoDesconto
                Case Is = ""
                    TelaEscolheDesconto = False
                    Exit Function
                Case Is = "X1"
                    strTipo = "APLICAR DESCONTO PADRÃO"
                Case Is = "X2"
                    strTipo = "APLICAR DESCONTO CLIENTE"
                    ' For the customer discount the current user's own access is checked first. If
                    ' granted, that user is recorded and no password is asked. Otherwise the code
                    ' falls through to the password prompt below.
                    If UsarCLS.acessoConfirma(strTipo, UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1, False) = True Then
                        UsarCLS.OperadorDesconto = UsarCLS.ConfigUsuarioNome
                        TelaEscolheDesconto = True
                        Exit Function
                    End If
                Case Else
                    strTipo = "APLICAR DESCONTO CADASTRADO"
            End Select

            If TelaPassword(False, strTipo, "Visualizar", True) = False Then
                TelaEscolheDesconto = False
                Exit Function
            End If
            ' After a password prompt the operator recorded is the provisional user name, not the
            ' logged-in user's name.
            UsarCLS.OperadorDesconto = UsarCLS.ConfigUsuarioNomeProvisorio
            TelaEscolheDesconto = True
            FrmEvento()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Completes the discount chosen by TelaEscolheDesconto. "X1" asks for a value, "X2" asks for
    ''' the paying customer, and any other code needs the validator check followed by the subgroup
    ''' check for the table mEsa in the configured store. Returns False as soon as one step fails.
    ''' </summary>
    Public Function ValidaTipoDesconto(ByVal mEsa As String, ByVal vlrConta As String) As Boolean
        ValidaTipoDesconto = False
        Try
            If UsarCLS.CodigoDesconto = "X1" Then
                If TelaValorDesconto(vlrConta) = False Then
                    Return False
                End If
            ElseIf UsarCLS.CodigoDesconto = "X2" Then
                If TelaSelecionaClientePagamento("Desconto", vlrConta) = False Then
                    Return False
                End If
            Else
                If TelaValidadorDesconto(UsarCLS.CodigoDesconto) = False Then
                    Return False
                End If
                If ValidaSubgrupoDesconto(mEsa, UsarCLS.CodigoDesconto, UsarCLS.ConfigLoja) = False Then
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Looks up whether the discount type needs a validator; CBool2 of Retorno1 decides. When it is
    ''' False, the function returns True at once. Otherwise the validator dialog must leave a
    ''' non-blank UsarCLS.ValidadorDesconto for the result to be True.
    ''' </summary>
    Public Function TelaValidadorDesconto(ByVal CodigoDesconto As String) As Boolean
        TelaValidadorDesconto = False
        Try
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Código Validador] FROM [Descontos Tipos] WHERE [Código Desconto] = " & crtNumero(CodigoDesconto), False, True, "Código Validador") = False Then
                Return False
            End If
            If CBool2(UsarCLS.Retorno1) = False Then
                TelaValidadorDesconto = True
                Exit Function
            Else
                Dim frm As New FRM_Validador_Desconto
                frm.ShowDialog()
                FrmEvento()
                If Trim(UsarCLS.ValidadorDesconto) <> "" Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function
End Module
