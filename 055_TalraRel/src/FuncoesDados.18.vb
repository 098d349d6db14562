' Operator-facing sale and back-office actions built on shared state in UsarCLS. Input dialogs
' leave what the user typed in VariavelInputPadrao, and database lookups fill UsarCLS.Retorno
' fields, which the following steps read. Most actions follow the same order: a password prompt,
' then data entry, then stored-procedure calls, and finally a screen refresh or confirmation
' message. The inventory and composition screens save the logged-in user (and, for compositions,
' the TemWEB flag), may swap in the password user, and put the saved values back on every exit
' path. Findtask scans top-level window titles, and usuarioConectado checks access and whether the
' cash register is open.
Partial Module FuncoesDados
    '-----------------------------------------------------------------------
    Public Function FuncaoMudaQuantidade(ByVal Controle As ListView, ByVal Mesa As String, ByVal ConfiguracaoHappy As Boolean) As Boolean
        FuncaoMudaQuantidade = False
        ' Names the current routine in shared state before any error can be reported from the
        ' Catch block.
        UsarCLS.RotinaErro = "FuncaoMudaQuantidade"
        Try

            ' An empty list means there is no selected row to read, so the function returns False
            ' without prompting.
            If Controle.Items.Count = 0 Then
                Exit Function
            End If

            Dim Produto As String
            Dim Codigo As String
            Dim PrecoUnitario As String
            Dim QuantAntiga As String
            Dim Indice As Integer

            Indice = GetLstIndex(Controle)

            ' Column -1 is read as the product value, 2 as the current quantity, 3 as the unit
            ' price and 6 as the code. Columns 2 and 4 are written back at the end.
            Produto = GetLstTexto(Controle, Indice, -1)
            QuantAntiga = GetLstTexto(Controle, Indice, 2)
            PrecoUnitario = GetLstTexto(Controle, Indice, 3)
            Codigo = GetLstTexto(Controle, Indice, 6)

            ' Rows whose product or code is not numeric are skipped silently, and the result stays
            ' False.
            If IsNumeric(Produto) = False Or IsNumeric(Codigo) = False Then
                Exit Function
            End If

            If UsarCLS.UsandoECF = True Then
                MontaMsgBox("Esta função não está disponível com o uso do ECF !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.FrmVenda = "Balcão" Then
                ' In counter mode, image index 3 marks a cancelled item.
                If GetLstImage(Controle, Indice) = 3 Then
                    'Pedido Cancelado
                    MontaMsgBox("Este produto está cancelado !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If
            ' With a launch-only terminal license in delivery mode, only rows showing image 2 may
            ' be changed.
            If Licenca_Terminal_Lancamento = True And GetLstImage(Controle, Indice) <> 2 And UsarCLS.FrmVenda = "Entrega" Then
                MontaMsgBox("Esta licença não permite esse tipo de operação !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Rows of one fractioned product sit next to each other and share the code in column
            ' 6. Only existing neighbours are compared, so index -1 or Count is never read.
            ' Example: codes 10,10,12 with row 0 selected gives a match on row 1, and the change
            ' is blocked.
            If Controle.Items.Count > 1 Then

                'verificação de item fracionado------------------------------------------
                If Indice = 0 Then
                    If GetLstTexto(Controle, Indice + 1, 6) = Codigo Then
                        MontaMsgBox("Função não disponível para produtos fracionados !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                ElseIf Indice = Controle.Items.Count - 1 Then
                    If GetLstTexto(Controle, Indice - 1, 6) = Codigo Then
                        MontaMsgBox("Função não disponível para produtos fracionados !", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    If GetLstTexto(Controle, Indice - 1, 6) = Codigo Or GetLstTexto(Controle, Indice + 1, 6) = Codigo Then
                        MontaMsgBox("Função não disponível para produtos fracionados!", 2, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

            End If


            Dim Comando As String
            Dim Pontos_Antigos As String
            Dim Creditos_Antigos As String
            Dim Data As String
            Dim Qt As String

            ' The password must pass first. The loop then repeats until a different quantity is
            ' typed, and cancelling the input aborts. Example: old quantity 2, typing 2 warns and
            ' asks again, typing 3 continues.
            If TelaPassword(False, "TROCA QUANTIDADE", "Visualizar", True) = False Then
                Exit Function
            End If

            While True
                If TelaInputDados("Quantidade", False) = False Then
                    Exit Function
                Else
                    If CDbl2(VariavelInputPadrao) = CDbl2(QuantAntiga) Then
                        MontaMsgBox("A nova quantidade não pode ser igual a quantidade anterior !", 2, UsarCLS.paf_nome)
                    Else
                        Exit While
                    End If
                End If
            End While


            ' Calls the procedure with the table/card number, the product code and the constant 2.
            ' The requested fields are read back through UsarCLS.Retorno1 to Retorno13.
            Comando = "Execute Seleciona_Infos_Produto_Vendido " & Formata_Numerico_Dados(Mesa)
            Comando = Comando & "," & Formata_Numerico_Dados(Codigo)
            Comando = Comando & "," & Formata_Numerico_Dados(2)

            If UsarCLS.ProcuraCampos15("Pontos", "Créditos", "Garçom", "Nome Produto", "Preço", "Comanda", "Situação", "Impresso", "Local Impressão", "Observação", "Período", "Numero Sequencia", "Data/Hora", "", "", UsarCLS.ConexaoDados, Comando, False) = False Then
                Exit Function
            End If


            ' Retorno1 and Retorno2 are used as per-unit points and credits and are multiplied by
            ' the new quantity. Qt is the signed change: new 3 with old 5 gives -2.
            Pontos_Antigos = CDbl2(UsarCLS.Retorno1) * CDbl2(VariavelInputPadrao)
            Creditos_Antigos = CDbl2(UsarCLS.Retorno2) * CDbl2(VariavelInputPadrao)
            Data = Now
            Qt = CDbl2(VariavelInputPadrao) - CDbl2(QuantAntiga)

            ' Only a decrease is logged as a cancellation, of the absolute difference (2 units in
            ' the example above), with reason "TROCA DE QUANTIDADE". It uses the shared timestamp
            ' Data and the local connection. An increase goes straight to the edit.
            If CDbl2(Qt) < 0 Then
                If UsarCLS.ProdutoInserirCancelamento(UsarCLS.ConexaoDadosLocal, Mesa, UsarCLS.Retorno3, Produto, UsarCLS.Retorno4, Math.Abs(CType(Qt, Double)), UsarCLS.Retorno5, UsarCLS.Retorno13, UsarCLS.Retorno6, UsarCLS.Retorno7, UsarCLS.Retorno8, UsarCLS.Retorno9, UsarCLS.Retorno10, UsarCLS.Retorno11, UsarCLS.ConfigUsuarioNomeProvisorio, "TROCA DE QUANTIDADE", UsarCLS.ConfigLoja, UsarCLS.Retorno12, Data, UsarCLS.ConfigDataCaixa, Nothing, True) = False Then
                    Exit Function
                End If
            End If


            If UsarCLS.VendaEditaQuantidade(UsarCLS.ConexaoDados, Mesa, Produto, VariavelInputPadrao, Codigo, Pontos_Antigos, Creditos_Antigos, VariavelInputPadrao) = False Then
                Exit Function
            End If

            ' For modes other than Mesa and Cartão, the row is updated in place. Example: total =
            ' new quantity × unit price, so 3 × 4.50 = 13.50.
            If UsarCLS.FrmVenda <> "Mesa" And UsarCLS.FrmVenda <> "Cartão" Then
                Controle.Items(Indice).SubItems(2).Text = UsarCLS.FormataQTDE(VariavelInputPadrao)
                Controle.Items(Indice).SubItems(4).Text = FormataPreco(CDbl2(VariavelInputPadrao) * CDbl2(PrecoUnitario))
            Else
                ' For Mesa and Cartão, the happy-hour discount is recomputed when enabled, and the
                ' whole list is then reloaded from the database instead of being edited.
                If ConfiguracaoHappy = True Then
                    If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, Mesa, UsarCLS.ConfigLoja) = False Then
                        Exit Function
                    End If
                End If

                If ProdutoCarregaNumero(Controle, Mesa, False, True) = False Then
                    Exit Function
                End If
            End If

            FuncaoMudaQuantidade = True
        Catch Err As Exception
            UsarCLS.MontaMsgErro(Err.Message, True)
            UsarCLS.MontaInsertErro(Err.Message)
        End Try
    End Function
    Public Function usuarioConectado(ByVal CxAberto As Boolean, Optional ByVal Msg As Boolean = True) As Boolean
        usuarioConectado = False
        Try
            ' Failed access control ends the whole application at once through End.
            If acessoControle(UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, ConfigPcExpGUID) = False Then
                End
                Exit Function
            End If
            ' When no open register is required, passing the access check is enough.
            If CxAberto = False Then
                usuarioConectado = True
                Exit Function
            End If
            ' Otherwise the result follows the register state on the local connection. The warning
            ' is optional, and exceptions are swallowed, leaving False.
            If UsarCLS.abertoCaixa(UsarCLS.ConexaoDadosLocal) = True Then
                usuarioConectado = True
                Exit Function

            Else
                If Msg = True Then
                    MsgBox("O caixa não está aberto, o aplicativo será encerrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If

            End If
        Catch Err As Exception
        End Try
    End Function
    Public Function Findtask(ByRef f As Form, ByRef Nome As String) As Boolean
        Dim wParent
        Dim hwnd
        Dim Pos
        Dim temp
        Dim Buffer As String
        Dim Tcount
        Try
            ' Walks the top-level windows in Z order, starting at the first sibling of the form's
            ' window (GetWindow command 0) and moving to the next one (command 2). This includes
            ' the calling form itself.
            Findtask = False
            Pos = 0
            'get the parent
            hwnd = GetWindow(f.Handle.ToInt32, 0)
            'set the counter
            wParent = 0
            'begin loop
            Do While hwnd <> 0
                'increment the counter
                wParent = wParent + 1
                'get the text length
                temp = GetWindowTextLength(hwnd)
                'create a buffer
                Buffer = Space(temp + 1)
                'get the text
                temp = GetWindowText(hwnd, Buffer, temp + 1)
                'if we have text
                If (temp > 0) Then
                    'see if it is the task we are after
                    If Buffer = Nome & vbNullChar Then
                        'get the position
                        Pos = hwnd
                        'increment count of tasks with that name
                        Tcount = Tcount + 1
                    End If
                End If
                'get the next window
                hwnd = GetWindow(hwnd, 2)
            Loop
            'if the task was found
            If (Pos > 0) Then
                ' Buffer is one character longer than the title, which is why Nome is compared
                ' with vbNullChar appended. Any match makes the result True, and Pos keeps the
                ' last matching handle.
                Findtask = True
            End If

        Catch err As Exception
            ' Errors are shown, and the result stays False.
            MsgBox(err.Message)

        End Try
    End Function
    Public Function LiberaNumeroTravado() As Boolean
        LiberaNumeroTravado = False
        Try
            ' A password is required before the table/card number is asked for.
            If TelaPassword(False, "LIBERAR MESA/CARTAO TRAVADO", "Visualizar", True) = False Then
                Exit Function
            End If

            If TelaTecladoInputPadrao("Nº da Mesa/Cartão", "Mesa", False) = False Then
                Exit Function
            End If

            ' The lock is removed for the typed number under the current sale mode.
            If UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, VariavelInputPadrao, 0, UsarCLS.FrmVenda, False) = False Then
                MsgBox("Erro ao destravar a mesa ou cartão !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            MsgBox("Mesa ou cartão destravado com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)

            LiberaNumeroTravado = True
        Catch Err As Exception
            MsgBox(Err.Message)
        End Try
    End Function
    '-----------------------------------------------------------------------------------
    Public Function Transferir_Atendimento() As Boolean
        Transferir_Atendimento = False
        UsarCLS.RotinaErro = "Transferir_Atendimento"
        Try

            Dim Comando As String
            Dim Codigo_Atendente_Destino As String
            Dim Codigo_Atendente_Origem As String
            Dim Nome_Funcionario_Destino As String
            Dim Nome_Funcionario_Origem As String
            Dim msgb As String

            MontaMsgBox("Entre com o código e senha do Atendente origem.", 1, UsarCLS.paf_nome)

            ' The password screen identifies the origin attendant, whose provisional code and name
            ' are captured right after.
            If TelaPassword(False, "ABERTURA DE CAIXA", "Visualizar", True) = False Then
                Exit Function
            End If

            Codigo_Atendente_Origem = UsarCLS.ConfigUsuarioCodigoProvisorio
            Nome_Funcionario_Origem = UsarCLS.ConfigUsuarioNomeProvisorio

            ' Repeats until the typed code names a registered attendant; an empty Retorno1 means
            ' none was found. Codes are compared numerically, so "07" and "7" count as the same
            ' attendant and are refused.
            While True
                If TelaInputDados("Atendente", False) = False Then
                    Exit Function
                End If

                Comando = "Execute Funcionario_Seleciona_Nome " & Formata_Numerico_Dados(VariavelInputPadrao) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                If UsarCLS.ProcuraCampoBD("Nome Funcionário", "", UsarCLS.ConexaoDados, Comando, False) = False Then
                    Exit Function
                End If

                If UsarCLS.Retorno1 = "" Then
                    MontaMsgBox("Atendente não cadastrado!", 2, UsarCLS.paf_nome)

                Else

                    Codigo_Atendente_Destino = VariavelInputPadrao
                    Nome_Funcionario_Destino = UsarCLS.Retorno1

                    If CDbl2(Codigo_Atendente_Origem) = CDbl2(Codigo_Atendente_Destino) Then
                        MontaMsgBox("Transferência inválida, atendente destino igual a atendente origem!", 2, UsarCLS.paf_nome)
                    Else
                        Exit While
                    End If

                End If

            End While

            msgb = "Transferir do atendente: " & Nome_Funcionario_Origem & Chr(13) & "Para o atendente: " & Nome_Funcionario_Destino & "?"

            ' Type 4 asks a yes/no question, and the value 7 (No) cancels before anything is
            ' written.
            If CDbl(MontaMsgBox(msgb, 4, UsarCLS.paf_nome)) = 7 Then
                Exit Function
            End If

            ' One stored procedure moves the work from the origin code to the destination code.
            Comando = "Execute Transfere_Atendente " & Formata_Numerico_Dados(Codigo_Atendente_Origem) & "," & Formata_Numerico_Dados(Codigo_Atendente_Destino)
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Comando, False) = False Then
                Exit Function
            End If

            MontaMsgBox("Transferência de atendente efetuada com sucesso!", 1, UsarCLS.paf_nome)

            Transferir_Atendimento = True
        Catch Err As Exception
            UsarCLS.MontaMsgErro(Err.Message, True)
            UsarCLS.MontaInsertErro(Err.Message)
        End Try
    End Function
    ''' <summary>
    ''' Controle is late-bound and needs DataRowCount and GetRowCellDisplayText. The function
    ''' returns True at the first row whose display text in Coluna equals ValorCompara after CDbl2.
    ''' The warning shows only when MsgErro is True.
    ''' </summary>
    Public Function ItemGridView(ByVal Controle As Object, ByVal Coluna As String, ByVal ValorCompara As String, Optional ByVal MsgErro As Boolean = True) As Boolean
        ItemGridView = False
        Try
            ' An empty grid never has a duplicate.
            If Controle.DataRowCount = 0 Then Exit Function

            If Controle.DataRowCount <> 0 Then
                Dim Indice As Integer
                For Indice = 0 To Controle.DataRowCount - 1
                    If Controle.GetRowCellDisplayText(Indice, Coluna) = CDbl2(ValorCompara) Then

                        If MsgErro = False Then
                            ItemGridView = True
                            Exit Function
                        Else
                            MsgBox("Este item já está na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            ItemGridView = True
                            Exit Function
                        End If

                    End If
                Next
            End If

            ItemGridView = False
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Function
    Public Function TelaInventario(ByVal PedeSenha As Boolean) As Boolean
        TelaInventario = False
        UsarCLS.RotinaErro = "TelaInventario"
        Try

            ' The current user is saved first so every later exit can restore it.
            If UsuarioArmazenaLogado() = False Then Exit Function


            ' With PedeSenha, the user who typed the password becomes the logged-in user for the
            ' rights check and the screen.
            If PedeSenha = True Then
                If TelaPassword(False, "INVENTÁRIO", "Visualizar", True) = False Then
                    Exit Function
                End If
                If UsuarioTrocaLogado() = False Then Exit Function
            End If

            ' Rights are checked for whoever is logged in at this point. Denial restores the saved
            ' user.
            If UsarCLS.ChecaDireitoAcesso("INVENTÁRIO", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' TrocaLojaPadrao runs both before and after the modal dialog, bracketing it.
            If TrocaLojaPadrao() = False Then Exit Function

            Dim FRM As New FRM_Inventario
            FRM.ShowDialog()

            If TrocaLojaPadrao() = False Then Exit Function
            If VoltaUsuarioLogado() = False Then Exit Function


            TelaInventario = True
        Catch Err As Exception
            UsarCLS.MontaMsgErro(Err.Message, True)
            UsarCLS.MontaInsertErro(Err.Message)
        End Try
    End Function
    Public Function TelaCadastroComposicoes(ByVal AllowPWD As Boolean, ByVal WEB As Boolean) As Boolean
        TelaCadastroComposicoes = False
        Try

            ' Same user save-and-swap sequence as the inventory screen.
            If UsuarioArmazenaLogado() = False Then Exit Function


            If AllowPWD = True Then
                If TelaPassword(False, "CADASTRO DE COMPOSIÇÕES", "Visualizar", True) = False Then Exit Function

                If UsuarioTrocaLogado() = False Then Exit Function
            End If

            If UsarCLS.ChecaDireitoAcesso("CADASTRO DE COMPOSIÇÕES", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' The current TemWEB value is saved before WEB overrides it for this screen.
            If ValorTemOriginalWEB() = False Then Exit Function
            UsarCLS.TemWEB = WEB

            ' Each failure after the override restores TemWEB and then the user, so shared state
            ' matches what it was on entry.
            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Exit Function
            End If


            Dim FRM As New FRM_Composicoes
            FRM.ShowDialog()

            If TrocaLojaPadrao() = False Then
                VoltaTemOriginalWEB()
                VoltaUsuarioLogado()
                Exit Function
            End If
            ' The normal exit restores TemWEB before the user, in the same order as the failure
            ' paths.
            If VoltaTemOriginalWEB() = False Then
                VoltaUsuarioLogado()
                Exit Function
            End If
            If VoltaUsuarioLogado() = False Then Exit Function

            TelaCadastroComposicoes = True
        Catch Err As Exception
            MsgBox(Err.Message)
        End Try
    End Function
End Module
