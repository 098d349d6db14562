' Binds this workstation to a row of [terminal server], gates and opens several dialog screens,
' checks an order against required product groups and recomputes cost prices of composite
' products. Terminal setup runs terminalSeletor to find or pick a terminal number, then
' terminalAtribui to load that row's licence flags into the shared Licenca_* globals and stamp a
' fresh GUID, which terminalZeraGuid later clears from the same column. The permission-gated
' screens share one sequence: save the logged-in user, optionally prompt for a password and switch
' user, check access rights, switch the WEB flag and store, show the form, then undo each change
' in reverse order. Most functions report failure by returning False and showing or logging the
' exception instead of throwing.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports BelriTiaECF


Partial Module FuncoesDados
    ''' <summary>
    ''' Zeroes every licence column on every row of [terminal server], since the update has no WHERE
    ''' clause; the confirmation message is shown only after the update reports success.
    ''' </summary>
    Public Function terminalZeraCaixa(ByVal StringConnR As String) As Boolean
        Dim YRetorno As Boolean = False
        Try
            If UsarCLS.QueryExecuteBD(StringConnR, "update [terminal server] set [balcão nfd] = 0, [balcão ecf] = 0, [mesa nfd] = 0, [mesa ecf] = 0, [cartão nfd] = 0, [cartão ecf] = 0, [entega nfd] = 0, [entrega ecf] = 0, [touch nfd] = 0, [touch ecf] = 0", False) = False Then
                YRetorno = False
                Exit Try
            End If
            MsgBox("As licenças de caixa foram zeradas, se necessário cadastre-as novamente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            YRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Resolves the terminal number for a user into the shared NumeroPcExp, taking it from the
    ''' user's row in [terminal server] when one exists and otherwise letting the user pick one in
    ''' FRM_Escolhe_Terminal_Server.
    ''' </summary>
    Public Function terminalSeletor(ByVal StringConnR As String, ByVal usuario As String) As Boolean
        Dim YRetorno As Boolean = False
        ' Reset first so that, if the selection dialog leaves NumeroPcExp unchanged, the zero
        ' check below makes the function return False.
        NumeroPcExp = 0
        Try
            ' Single quotes in the user name are doubled so the value stays inside the SQL string
            ' literal.
            If UsarCLS.ProcuraCampos1("terminal", StringConnR, "select [terminal] from [terminal server] where [usuario] = '" & Replace(usuario, "'", "''") & "'", False) = True Then
                NumeroPcExp = Trim(UsarCLS.Retorno1)
            Else
                Dim UsarForm As New FRM_Escolhe_Terminal_Server
                UsarForm.ShowDialog()
                ' After the dialog closes, a value that converts to 0 counts as nothing chosen and
                ' gives False; any nonzero number is accepted.
                If Util.Numero.c_double(NumeroPcExp) = 0 Then
                    YRetorno = False : Exit Try
                End If
            End If
            YRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Claims a terminal row: reads its licence columns into the shared Licenca_* flags, sets the
    ''' caixa and terminal numbers, and writes a new GUID into the row; returns True only when that
    ''' GUID update succeeds.
    ''' </summary>
    Public Function terminalAtribui(ByVal strCon As String, ByVal terminal As String) As Boolean
        Dim YRetorno As Boolean = False
        Try
            ' The query must find a row for the given terminal; if not, nothing is changed and
            ' False is returned.
            If UsarCLS.CampoOptional(strCon, "select * from [terminal server] where [terminal] = " & Util.Numero.banco(terminal, False), False, True, _
            "Office", "Balcão NFD", "Balcão ECF", "Mesa NFD", "Mesa ECF", "Cartão NFD", "Cartão ECF", "Entega NFD", "Entrega ECF", "Touch NFD", "Touch ECF", "Portaria", "Terminal de Lançamento", "Fidelidade", "NFe", "Monitoramento", _
            "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                YRetorno = False : Exit Try
            End If
            UsarCLS.CaixaNumero = terminal
            ' TerminalNumero is offset from the caixa number by 31, so terminal "3" gives
            ' CaixaNumero "3" and TerminalNumero 34.
            UsarCLS.TerminalNumero = Util.Numero.c_double(terminal) + 31
            ' When getPed() is True only the NFD flags are taken, from the even Retorno slots that
            ' line up with the NFD names in the field list, and every ECF flag plus Office,
            ' Portaria, Terminal de Lançamento and NFe is forced False; otherwise the NFD flags
            ' are forced False and the rest are read.
            If getPed() = True Then
                Licenca_BalcaoNFD = Util.Booleano.c_boolean(UsarCLS.Retorno2)
                Licenca_MesaNFD = Util.Booleano.c_boolean(UsarCLS.Retorno4)
                Licenca_CartaoNFD = Util.Booleano.c_boolean(UsarCLS.Retorno6)
                Licenca_EntregaNFD = Util.Booleano.c_boolean(UsarCLS.Retorno8)
                Licenca_TouchNFD = Util.Booleano.c_boolean(UsarCLS.Retorno10)
                Licenca_Office = False
                Licenca_BalcaoECF = False
                Licenca_MesaECF = False
                Licenca_CartaoECF = False
                Licenca_EntregaECF = False
                Licenca_TouchECF = False
                Licenca_Portaria = False
                Licenca_Terminal_Lancamento = False
                Licenca_NFe = False
            Else
                Licenca_BalcaoNFD = False
                Licenca_MesaNFD = False
                Licenca_CartaoNFD = False
                Licenca_EntregaNFD = False
                Licenca_TouchNFD = False
                Licenca_Office = Util.Booleano.c_boolean(UsarCLS.Retorno1)
                Licenca_BalcaoECF = Util.Booleano.c_boolean(UsarCLS.Retorno3)
                Licenca_MesaECF = Util.Booleano.c_boolean(UsarCLS.Retorno5)
                Licenca_CartaoECF = Util.Booleano.c_boolean(UsarCLS.Retorno7)
                Licenca_EntregaECF = Util.Booleano.c_boolean(UsarCLS.Retorno9)
                Licenca_TouchECF = Util.Booleano.c_boolean(UsarCLS.Retorno11)
                Licenca_Portaria = Util.Booleano.c_boolean(UsarCLS.Retorno12)
                Licenca_Terminal_Lancamento = Util.Booleano.c_boolean(UsarCLS.Retorno13)
                Licenca_NFe = Util.Booleano.c_boolean(UsarCLS.Retorno15)
            End If
            ' Fidelidade and Monitoramento are read in both modes.
            Licenca_Fidelidade = Util.Booleano.c_boolean(UsarCLS.Retorno14)
            Licenca_Monitoramento = Util.Booleano.c_boolean(UsarCLS.Retorno16)
            Dim campoGuid As String = ""
            Dim terminalGUID As String = Guid.NewGuid.ToString
            ' The GUID column follows the same getPed() test, so each mode keeps its own claim on
            ' the row; terminalZeraGuid picks the column the same way and must stay in step with
            ' this choice.
            If getPed() = True Then
                campoGuid = "guid_ped"
            Else
                campoGuid = "guid"
            End If

            If UsarCLS.QueryExecuteBD(strCon, "update [terminal server] set [" & campoGuid & "] = " & Util.Texto.banco(terminalGUID) & " where [terminal] = " & Util.Numero.banco(terminal, False), False) Then
                ' ConfigPcExpGUID is set only after the database write succeeds, so the global and
                ' the row hold the same GUID.
                ConfigPcExpGUID = terminalGUID
                YRetorno = True : Exit Try
            End If

            ' Reached only when the GUID update fails; the licence flags set above stay as loaded.
            MsgBox("Erro ao colocar terminal (" & terminal & ") em uso !", vbCritical + vbOKOnly, UsarCLS.paf_nome)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Releases the claim made by terminalAtribui by blanking the GUID column for the terminal,
    ''' choosing guid_ped or guid with the same getPed() test; returns True once execute returns
    ''' without throwing.
    ''' </summary>
    Public Function terminalZeraGuid(ByVal strCon As String, ByVal terminal As String) As Boolean
        Try
            Dim Audit As New Util.Banco(strCon)
            Dim campoGuid As String = ""

            If getPed() = True Then
                campoGuid = "guid_ped"
            Else
                campoGuid = "guid"
            End If
            Audit.execute("update [terminal server] set [" & campoGuid & "] = '' where [terminal] = " & Util.Numero.banco(terminal, False), False)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Opens the SINTEGRA screen behind the shared access sequence and returns True only if every
    ''' restore step after the form closes also succeeds.
    ''' </summary>
    Public Function TelaGeradorSintegra(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "TelaGeradorSintegra"
        Try
            ' The current user is stored before any switch so VoltaUsuarioLogado can restore it
            ' afterwards, including on the access-denied path.
            If UsuarioArmazenaLogado() = False Then YRetorno = False : Exit Try
            If PedeSenha = True Then
                ' With PedeSenha the password screen is shown and, on success, UsuarioTrocaLogado
                ' makes the authenticating user the one whose rights are checked next.
                If TelaPassword(False, "SINTEGRA", "Visualizar", True) = False Then YRetorno = False : Exit Try
                If UsuarioTrocaLogado() = False Then YRetorno = False : Exit Try
            End If
            ' Rights are checked for UsarCLS.ConfigUsuarioCodigo, which after a password prompt is
            ' the switched user; on denial the original user is restored and the function returns
            ' False.
            If UsarCLS.ChecaDireitoAcesso("SINTEGRA", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            End If
            ' The current WEB setting is saved before TemWEB is overwritten with WebS, and
            ' VoltaTemOriginalWEB restores it after the form.
            If ValorTemOriginalWEB() = False Then YRetorno = False : Exit Try
            UsarCLS.TemWEB = WebS
            ' TrocaLojaPadrao is called both before and after the form; a False from either call
            ' ends the function with False at that point.
            If TrocaLojaPadrao() = False Then YRetorno = False : Exit Try
            Dim UsarForm As New FRM_Sintegra
            UsarForm.ShowDialog()
            If TrocaLojaPadrao() = False Then YRetorno = False : Exit Try
            If VoltaTemOriginalWEB() = False Then YRetorno = False : Exit Try
            If VoltaUsuarioLogado() = False Then YRetorno = False : Exit Try
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Checks that an order (mEsa) holds at least one item from every group flagged [Pedido
    ''' Completo]; when some are missing the user is asked whether to continue, and answering No
    ''' gives False.
    ''' </summary>
    Public Function PedidoCompleto(ByVal mEsa As String, ByVal Loja As String) As Boolean
        Dim YRetorno As Boolean = False
        Dim L, M As Integer
        Dim ItemFaltas As String
        Dim DsGrupo As DataSet
        Dim DsMovimentação As DataSet
        Try
            If RetornaConsulta(DsGrupo, UsarCLS.ConexaoDados, "SELECT [Descrição] FROM [Grupo Subgrupo] WHERE [Pedido Completo] = 1 AND [Grupo] = 'GRUPO' ORDER BY [Descrição]", False) = False Then
                YRetorno = False : Exit Try
            End If
            ' With no required groups the movement query is skipped and the order passes.
            If DsGrupo.Tables(0).Rows.Count <> 0 Then
                ' Collects the group of each item on this mEsa, joined to Estoque for the given
                ' store, so the loop below can compare group names.
                If RetornaConsulta(DsMovimentação, UsarCLS.ConexaoDados, "SELECT [Grupo] FROM [Movimentação] INNER JOIN [Estoque] ON [Movimentação].[Código Produto] = [Estoque].[Código Produto] AND [Estoque].[Loja] = " & UsarCLS.C_numCampo(Loja, False) & " WHERE [mEsa] = " & UsarCLS.C_numCampo(mEsa, False) & " ORDER BY [Grupo]", False) = False Then
                    YRetorno = False : Exit Try
                End If
                ' For each required group the movement rows are scanned; the first equal Grupo
                ' jumps to ProximoGrupo, so only a group with no match is appended. Example:
                ' required BEBIDAS and SOBREMESA with only BEBIDAS items gives ItemFaltas "-
                ' SOBREMESA" followed by a carriage return.
                For L = 0 To DsGrupo.Tables(0).Rows.Count - 1
                    ' Required groups whose Descrição is null are skipped and never reported
                    ' missing; movement rows with a null Grupo never match.
                    If IsDBNull(DsGrupo.Tables(0).Rows(L).Item("Descrição")) = False Then
                        For M = 0 To DsMovimentação.Tables(0).Rows.Count - 1
                            If IsDBNull(DsMovimentação.Tables(0).Rows(M).Item("Grupo")) = False Then
                                If DsGrupo.Tables(0).Rows(L).Item("Descrição") = DsMovimentação.Tables(0).Rows(M).Item("Grupo") Then
                                    GoTo ProximoGrupo
                                End If
                            End If
                        Next
                        ItemFaltas += ("- " & DsGrupo.Tables(0).Rows(L).Item("Descrição") & vbCr)
                    End If
ProximoGrupo:
                Next
                If UsarCLS.ZeraConsulta(DsMovimentação) = False Then YRetorno = False : Exit Try
            End If
            If UsarCLS.ZeraConsulta(DsGrupo) = False Then YRetorno = False : Exit Try
            If Trim(ItemFaltas) <> "" Then
                If MsgBox("Pedido incompleto..." & vbCr & ItemFaltas & "não foram encontrados no pedido, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then YRetorno = False : Exit Try
            End If
            YRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Shows Texto under the title Titulo in a modal FRM_Exibe_Texto_Padrao; returns True once the
    ''' dialog closes.
    ''' </summary>
    Public Function TelaExibeTexto(ByVal Titulo As String, ByVal Texto As String) As Boolean
        Dim YRetorno As Boolean = False
        Try
            Dim UsarForm As New FRM_Exibe_Texto_Padrao
            UsarForm.Text = Titulo
            UsarForm.txtExibeTexto.Text = Texto
            UsarForm.ShowDialog()
            YRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Hands the customer code and store to FRM_Historico_Cliente_Txt before showing it modally.
    ''' </summary>
    Public Function TelaHistoricoCliente(ByVal Codigo As String, ByVal Loja As String) As Boolean
        Dim YRetorno As Boolean = False
        Try
            Dim UsarForm As New FRM_Historico_Cliente_Txt
            UsarForm.arzCodigo = Codigo
            UsarForm.arzLoja = Loja
            UsarForm.ShowDialog()
            YRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Same access sequence as TelaGeradorSintegra under the right "LANÇAMENTO DE PRODUTOS
    ''' CORTESIA", with the customer code and store prefilled in the form's text boxes before it
    ''' opens.
    ''' </summary>
    Public Function TelaLancaProdutoCortesia(ByVal PedeSenha As Boolean, ByVal WebS As Boolean, ByVal Cliente As String, ByVal LjCliente As String) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "TelaLancaProdutoCortesia"
        Try
            If UsuarioArmazenaLogado() = False Then YRetorno = False : Exit Try
            If PedeSenha = True Then
                If TelaPassword(False, "LANÇAMENTO DE PRODUTOS CORTESIA", "Visualizar", True) = False Then YRetorno = False : Exit Try
                If UsuarioTrocaLogado() = False Then YRetorno = False : Exit Try
            End If
            If UsarCLS.ChecaDireitoAcesso("LANÇAMENTO DE PRODUTOS CORTESIA", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            End If
            If ValorTemOriginalWEB() = False Then YRetorno = False : Exit Try
            UsarCLS.TemWEB = WebS
            If TrocaLojaPadrao() = False Then YRetorno = False : Exit Try
            Dim UsarForm As New FRM_Lanca_Produto_Cortesia_Cliente
            UsarForm.txtCodigoCliente.Text = Cliente
            UsarForm.txtLojaCliente.Text = LjCliente
            UsarForm.ShowDialog()
            If TrocaLojaPadrao() = False Then YRetorno = False : Exit Try
            If VoltaTemOriginalWEB() = False Then YRetorno = False : Exit Try
            If VoltaUsuarioLogado() = False Then YRetorno = False : Exit Try
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Shows Frm_Calculadora modally; returns True unless creating or showing it throws.
    ''' </summary>
    Public Function AbreTelaCalculadora() As Boolean

        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "AbreTelaCalculadora"
        Try
            Dim usarFormCalculadora As New Frm_Calculadora
            usarFormCalculadora.ShowDialog()
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Looks up the preparation text through the Modo_Preparo_Select procedure with numeric code
    ''' and store; a missing row and an empty value both show the same not-found message and return
    ''' False, otherwise the text is displayed through TelaExibeTexto.
    ''' </summary>
    Public Function ProcuraModoPreparo(ByVal Codigo As String, ByVal Loja As String) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "ProcuraModoPreparo"
        Try
            If UsarCLS.ProcuraCampos1("Modo Preparo", UsarCLS.ConexaoDados, "Exec Modo_Preparo_Select " & UsarCLS.Formata_Numerico_Dados(Codigo) & "," & UsarCLS.Formata_Numerico_Dados(Loja), False) = False Then
                MontaMsgBox("Modo de preparo não encontrado!", 2, UsarCLS.paf_nome)
                Exit Try
            End If
            If UsarCLS.Retorno1 = "" Then
                MontaMsgBox("Modo de preparo não encontrado!", 2, UsarCLS.paf_nome)
                Exit Try
            End If
            TelaExibeTexto(":: Modo de Preparo ::", UsarCLS.Retorno1)
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Returns True only if the form leaves PreencheuCartao True, so closing without filling in the
    ''' card gives False.
    ''' </summary>
    Public Function TelaCartaoCreditoCliente(ByVal Indice As Integer, ByVal Valor As String, ByVal Modelo As String) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "TelaCartaoCreditoCliente"
        Try
            Dim UsarForm As New FRM_Entrega_Cartao_Credito_Cliente
            UsarForm.Indice = Indice
            UsarForm.Valor = Valor
            UsarForm.Modelo = Modelo
            UsarForm.ShowDialog()
            If UsarForm.PreencheuCartao = False Then YRetorno = False : Exit Try
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Clears NewRegistroCadastrado; any exception is ignored.
    ''' </summary>
    Public Sub LimpaNewRegistro()
        Try
            UsarCLS.NewRegistroCadastrado = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same user, password and rights sequence as the other screens, but without the WEB flag and
    ''' store switches; only VoltaUsuarioLogado is undone after the form.
    ''' </summary>
    Public Function TelaVisualizaPedidosGeral(ByVal PedeSenha As Boolean) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "TelaVisualizaPedidosGeral"
        Try
            If UsuarioArmazenaLogado() = False Then YRetorno = False : Exit Try
            If PedeSenha = True Then
                If TelaPassword(False, "VISUALIZA PEDIDOS DE ENTREGA", "Visualizar", True) = False Then YRetorno = False : Exit Try
                If UsuarioTrocaLogado() = False Then YRetorno = False : Exit Try
            End If
            If UsarCLS.ChecaDireitoAcesso("VISUALIZA PEDIDOS DE ENTREGA", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Try
            End If
            Dim usarFormVisualiza As New FRM_Visualiza_Cupons_Geral
            usarFormVisualiza.ShowDialog()
            If VoltaUsuarioLogado() = False Then YRetorno = False : Exit Try
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Resets CompostoProdutoLOAD to VazioTxt, ignoring any error.
    ''' </summary>
    Public Sub CancelaTxtComposto()
        Try
            CompostoProdutoLOAD = VazioTxt
        Catch ex As Exception
        End Try
    End Sub
    Public Function MudaWS()

    End Function
    ''' <summary>
    ''' Hides then closes the shared progress form; exceptions are swallowed, so it can run from the
    ''' failure branch and again from Finally in AtulizaCustoComposicao.
    ''' </summary>
    Public Sub FrmCloseProporção()
        Try
            FRM_pBar.Hide() : FRM_pBar.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes [Preço Compra] of each composite product in the configured store as the sum over
    ''' its components of purchase price divided by [Dividido Por] times quantity, writing each
    ''' result back to Estoque while a progress form tracks the pass.
    ''' </summary>
    Public Function AtulizaCustoComposicao(ByVal Perguntar As Boolean) As Boolean
        Dim YRetorno As Boolean = False
        UsarCLS.RotinaErro = "AtulizaCustoComposicao"
        Try
            If Perguntar = True Then
                If MontaMsgBox("Atualizar custo dos produtos compostos ?", 4, UsarCLS.paf_nome) = MsgBoxResult.No Then YRetorno = False : Exit Try
            End If
            Dim SQLString As String
            Dim DsComposto As DataSet
            Dim DsComposição As DataSet
            Dim PrecoCusto As String
            Dim C, D, Cnt As Integer
            DsComposto = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Código Produto], [Nome Produto] FROM Estoque WHERE [Produto Composto] = 1 AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Código Produto]", UsarCLS.TemWEB)
            ' An empty list returns False; the message appears only when Perguntar is True, so
            ' calls without prompting stay silent.
            If DsComposto.Tables(0).Rows.Count = 0 Then
                If Perguntar = True Then
                    MontaMsgBox("Essa loja não possui produtos compostos !", 2, UsarCLS.paf_nome)
                End If
                YRetorno = False : Exit Try
            End If
            ' The full pass runs three times; when a component is itself a composite its [Preço
            ' Compra] is read from Estoque, so a later pass picks up the value an earlier pass
            ' wrote for it.
            For D = 0 To 2
                FRM_pBar.Text = ("  Aguarde...atualizando preço de custo das composições")
                FRM_pBar.pBar.Position = 0
                FRM_pBar.Show()
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Application.DoEvents()
                For C = 0 To DsComposto.Tables(0).Rows.Count - 1
                    ' PrecoCusto restarts at 0 for each composite.
                    PrecoCusto = 0
                    FRM_pBar.GbProporcao.Text = " " & DsComposto.Tables(0).Rows(C).Item("Nome Produto")
                    Application.DoEvents()
                    SQLString = "SELECT C.[Código Composição], E.[Preço Compra], E.[Dividido Por], C.Quantidade "
                    SQLString &= "FROM Composições C INNER JOIN "
                    SQLString &= "Estoque E ON C.[Código Composição] = E.[Código Produto] AND C.Loja = E.Loja "
                    SQLString &= "WHERE C.[Código Composto] = " & DsComposto.Tables(0).Rows(C).Item("Código Produto") & " AND C.Loja = " & UsarCLS.ConfigLoja & " "
                    SQLString &= "ORDER BY C.[Código Composição]"
                    DsComposição = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQLString, UsarCLS.TemWEB)
                    For Cnt = 0 To DsComposição.Tables(0).Rows.Count - 1
                        ' Example: a component with [Preço Compra] 12, [Dividido Por] 6 and
                        ' Quantidade 3 adds 12 / 6 * 3 = 6.
                        PrecoCusto += CDbl2((CDbl2(DsComposição.Tables(0).Rows(Cnt).Item("Preço Compra")) / CDbl2(DsComposição.Tables(0).Rows(Cnt).Item("Dividido Por"))) * CDbl2(DsComposição.Tables(0).Rows(Cnt).Item("Quantidade")))
                    Next
                    ' The total is rounded to two decimals by FormatNumber before being formatted
                    ' for SQL; a failed update closes the progress form and returns False, ending
                    ' all passes.
                    If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, ("UPDATE Estoque SET [Preço Compra] = " & Formata_Numerico_Dados(FormatNumber(PrecoCusto, 2)) & " WHERE [Código Produto] = " & DsComposto.Tables(0).Rows(C).Item("Código Produto") & " AND Loja = " & UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                        FrmCloseProporção() : YRetorno = False : Exit Try
                    End If
                    Try
                        ' Progress is the share of composites done in this pass: the 5th of 10
                        ' gives 100 * (5 / 10) = 50; errors setting it are ignored.
                        FRM_pBar.pBar.Position = CInt(100 * ((C + 1) / DsComposto.Tables(0).Rows.Count))
                    Catch ex As Exception
                    End Try
                Next
            Next
            YRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on success, failure and early Exit Try alike, so the progress form is closed
            ' and the cursor restored on every path.
            FrmCloseProporção()
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
        Return YRetorno
    End Function
    ''' <summary>
    ''' Runs the ECF configuration call and then closes the driver for the configured ECF model, in
    ''' that order; exceptions are shown in a message box.
    ''' </summary>
    Public Function FinalizaECF()
        Try
            If UsarECF.ConfiguraAplicativoECF(UsarCLS.Config_Perifericos_Modelo_ECF, "Nao Identificado", "Nao Identificado", False) = False Then
            End If
            If UsarECF.FechaDriverECF(UsarCLS.Config_Perifericos_Modelo_ECF) = False Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Array.Clear resets every element of EntregaPagamento to its default value while keeping the
    ''' array length.
    ''' </summary>
    Public Sub LimpaArrayEntrega()
        Try
            '' limpa array das formas de pagamento's 
            Array.Clear(EntregaPagamento, 0, EntregaPagamento.Length)
        Catch ex As Exception
        End Try
    End Sub
End Module
