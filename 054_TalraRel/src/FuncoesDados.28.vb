' Shared helpers for the TalraRel screens that reset sale state, collect input through modal forms
' and open management screens behind a login and permission check. LimpaMemoriaECFRestaurante
' reads a table's items from the database, sends each one to UsarECF, and then calls ComCLS checks
' that can end in a coupon cancellation. The input helpers read their result from the module-level
' variables VariavelInputPadrao or nFuncaoSelecionada after the dialog closes, not from the form.
' Each screen launcher runs the same steps in order: UsuarioArmazenaLogado, an optional
' TelaPassword and UsuarioTrocaLogado, an access check, the TemWEB and store switch, the form, the
' same switch calls again and then VoltaUsuarioLogado.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports TorneVan
Imports TalraRel.FrmPrincipal
Imports Util.Conversoes

Partial Module FuncoesDados
    ''' <summary>
    ''' TelaEscolheFuncao reads this after its dialog closes, and any non-empty value counts as a
    ''' chosen function; this module does not clear it before the dialog opens.
    ''' </summary>
    Public nFuncaoSelecionada As String
    ''' <summary>
    ''' ClienteResetTxt sets this to VazioTxt together with ModuloClienteCodigo.
    ''' </summary>
    Public ModuloClienteLoja As String


    ''' <summary>
    ''' Both keyboard forms are kept at module level and reused across calls. They are rebuilt only
    ''' when Nothing or disposed, so values such as the keyboard's Tag carry over from one call to
    ''' the next.
    ''' </summary>
    Public WithEvents FRM_Query As Frm_Teclado_Querty_Touch
    Public WithEvents FRM_Teclado As FRM_Teclado_Input_Padrao


    ''' <summary>
    ''' Returns True only when every row from the procedure is accepted by PreparaItemECF,
    ''' VerificaConsumoEncerrado passes, and, when Retorno1 is zero, CancelaCupomRestauranteECF
    ''' succeeds. The first rejected item ends the loop, and items already sent before it are not
    ''' undone here.
    ''' </summary>
    Public Function LimpaMemoriaECFRestaurante(ByVal Mesa As String, ByVal ContadorInteiros As String, ByVal Encerrado As Boolean, ByVal ImprimirConferenciaProdutos As Boolean, ByVal RegimeEspecial As Boolean) As Boolean
        LimpaMemoriaECFRestaurante = False
        Dim Cmd_Cx_Rest_Reader As SqlClient.SqlDataReader = Nothing
        Dim Conexao As SqlClient.SqlConnection = Nothing

        Try
            Dim Conexao_Cmd_Cx_Rest As New SqlClient.SqlCommand
            Conexao = New SqlClient.SqlConnection(Config.ConexaoDados)
            Dim Contador As Integer
            Contador = 1 'PerguntaCancelarCupomEmitido

            ' Mesa and ContadorInteiros go through crtNumero and Encerrado through crtBooleano
            ' before being joined into the Execute text for the stored procedure.
            Conexao_Cmd_Cx_Rest = New SqlCommand("Execute Movimentacao_Seleciona_Cancela_F8_ECFR " & Converters.crtNumero(Mesa) & "," & Converters.crtNumero(ContadorInteiros) & "," & Converters.crtBooleano(Encerrado), Conexao)

            Conexao.Open()
            Cmd_Cx_Rest_Reader = Conexao_Cmd_Cx_Rest.ExecuteReader
            While Cmd_Cx_Rest_Reader.Read
                ' Each row passes its "Código Produto", "Quantidade" and "Preço" columns along
                ' with the module's Config values; the remaining literal arguments are the same
                ' for every row.
                If UsarECF.PreparaItemECF(Config.Config_Perifericos_Modelo_ECF, Mesa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Cmd_Cx_Rest_Reader.Item("Código Produto"), Cmd_Cx_Rest_Reader.Item("Quantidade"), Cmd_Cx_Rest_Reader.Item("Preço"), "0", "", Config.ConfigEstado, Config.Config_Perifericos_Serie_ECF, False, Config.Config_Perifericos_Checar_Venda_Bruta, ImprimirConferenciaProdutos, RegimeEspecial, Nullo, Nullo, ComCLS.comTempECF, Config.ConexaoDados, Config.Config_Perifericos_Numero_ECF, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, Config.ConexaoDadosLocal, 0, 0, 0, False, True, True, Nothing) Then
                    Contador = Contador + 1 'PerguntaCancelarCupomEmitido
                Else
                    ' The reader and the connection are closed before the modal message, so the
                    ' dialog does not keep them open while it waits. The Finally block closes them
                    ' again on the way out.
                    Cmd_Cx_Rest_Reader.Close()
                    Conexao.Close()
                    MsgBox("Este produto não foi registrado !", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                End If

            End While
            Cmd_Cx_Rest_Reader.Close()
            Conexao.Close()

            ' This runs after the connection is closed. ComCLS.Retorno1 is read right after it
            ' returns.
            If Not ComCLS.VerificaConsumoEncerrado(Config.ConexaoDados, Mesa, Encerrado) Then Exit Function

            ' A Retorno1 that CDbl2 turns into 0 leads to the coupon cancellation, and any other
            ' value goes straight to success.
            If Converters.CDbl2(ComCLS.Retorno1) = 0 Then
                If Not UsarECF.CancelaCupomRestauranteECF(Config.Config_Perifericos_Modelo_ECF, Mesa, ComCLS.comTempECF, Config.ConexaoDados, Config.ConexaoDadosLocal) Then Exit Function
            End If

            LimpaMemoriaECFRestaurante = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every exit, including each Exit Function above. Closing a reader
            ' that is already closed has no effect, so the repeated close is harmless.
            If Cmd_Cx_Rest_Reader IsNot Nothing Then Cmd_Cx_Rest_Reader.Close()
            If Conexao IsNot Nothing Then Conexao.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Array.Clear resets every element to its default and keeps the array's length. If the array
    ''' is Nothing, reading .Length throws, and the empty Catch turns that into a silent no-op; the
    ''' same holds for the other Array.Clear helpers below.
    ''' </summary>
    Public Sub ChequeArrayDeleta()
        Try
            Array.Clear(ChequeArray, 0, ChequeArray.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CortesiaArrayDeleta()
        Try
            Array.Clear(InfosCortesia, 0, InfosCortesia.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub FiadoArrayDeleta()
        Try
            Array.Clear(ArrayFiado, 0, ArrayFiado.Length)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This replaces the list with a new empty one instead of emptying it. Code still holding the
    ''' old list reference keeps seeing the old cards, whereas CartaoArrayDeletaPos removes entries
    ''' from the existing list in place.
    ''' </summary>
    Public Sub CartaoArrayDeleta()
        Try
            CartoesCredito = New List(Of ClassesMisterChefNet.CartaoCredito)
        Catch ex As Exception
        End Try
    End Sub

    Private Function CartaoPosRemover(ByVal cartao As ClassesMisterChefNet.CartaoCredito) As Boolean
        ' Cards typed in for the POS terminal go; those a TEF transaction already approved (received
        ' at the comanda or paid through the TEF DLL) stay.
        Return Not (cartao.RecebimentoComanda OrElse cartao.TefPorDll)
    End Function

    Public Sub CartaoArrayDeletaPos()
        Try
            If CartoesCredito IsNot Nothing Then
                ' RemoveAll calls CartaoPosRemover on each card and drops those for which it
                ' returns True. A Nothing list is skipped.
                CartoesCredito.RemoveAll(AddressOf CartaoPosRemover)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Sub TicketArrayDeleta()
        Try
            Array.Clear(InfosTicket, 0, InfosTicket.Length)
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ClienteResetTxt()
        Try
            ModuloClienteCodigo = VazioTxt
            ModuloClienteLoja = VazioTxt
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ArrayFracionadoClear()
        Try
            ' This is a fresh list assignment, like CartaoArrayDeleta, so earlier references to
            ' the old list are left unchanged.
            ProdutosFracionados = New List(Of ClassesMisterChefNet.ProdutoFracionado)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The typed value comes back through the shared VariavelInputPadrao, because the form is
    ''' disposed before the result is checked. pValorInicial pre-fills the box only when it is
    ''' non-empty, and Zero is handed to the form as AceitaZero.
    ''' </summary>
    Public Function TelaInputDados(ByVal Tela As String, ByVal Zero As Boolean, Optional ByVal pValorInicial As String = "") As Boolean
        TelaInputDados = False
        Try
            Dim TelaInput As New FRM_InputDados_Padrao
            TelaInput.TelaTP = Tela
            TelaInput.AceitaZero = Zero
            If pValorInicial <> "" Then
                TelaInput.txtInput.Text = pValorInicial
            End If
            TelaInput.txtInput.Refresh()
            TelaInput.ShowDialog()
            TelaInput.Dispose()

            ' An empty VariavelInputPadrao leaves the result False, and so does any exception.
            If VariavelInputPadrao = "" Then Exit Function

            TelaInputDados = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the payment flag and the manual-entry flag reach the form. The result depends only on
    ''' whether nFuncaoSelecionada is non-empty once the dialog closes.
    ''' </summary>
    Public Function TelaEscolheFuncao(ByVal arzOperacao As String, Optional ByVal arzPagamento As Boolean = False, Optional ByVal permiteLancamentoManual As Boolean = False) As Boolean
        TelaEscolheFuncao = False
        Try
            Dim TelaFuncao As New FRM_Escolhe_Funcao
            TelaFuncao.ComPagamento = arzPagamento
            TelaFuncao.permiteLancamentoManual = permiteLancamentoManual
            TelaFuncao.ShowDialog()
            TelaFuncao.Dispose()

            If nFuncaoSelecionada <> "" Then
                TelaEscolheFuncao = True
            Else
                TelaEscolheFuncao = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Controle is late bound and must expose DataRowCount and GetRowCellDisplayText. It counts the
    ''' rows whose "Marcar" cell reads "Checked": with 0 or 1 marked the result is True, and with 2
    ''' or more a message is shown and the result is False. An exception returns False with no
    ''' message.
    ''' </summary>
    Public Function VerificaUmaLojaSelecionada(ByVal Controle As Object) As Boolean
        VerificaUmaLojaSelecionada = False
        Dim Contador As Integer
        Dim I As Integer
        Try
            Contador = 0
            For I = 0 To Controle.DataRowCount - 1
                If Controle.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                    Contador = Contador + 1
                End If
            Next

            If Contador >= 2 Then
                MsgBox("É permitido apenas uma loja por vez.", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            VerificaUmaLojaSelecionada = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Centres Controle's range on the current year: for year Y it sets Minimum to Y-50, Maximum to
    ''' Y+50 and Text to Y. The return value is always Nothing, because all the work is done on
    ''' Controle.
    ''' </summary>
    Public Function AjustaAno(ByVal Controle As Object) As Object
        Dim AnoAtual As String
        Dim AnoMinimo As String
        Dim AnoMaximo As String
        Try
            AnoAtual = Year(Now)
            ' AnoAtual holds the year as a string, so CDbl2 turns it into a number for the
            ' arithmetic. The result is then converted back into the String variable.
            AnoMinimo = CDbl2(AnoAtual) - 50
            AnoMaximo = CDbl2(AnoAtual) + 50

            Controle.Minimum = AnoMinimo
            Controle.Maximum = AnoMaximo
            Controle.Text = AnoAtual
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

#Region "Telas de Input"

#Region "Teclado"
    ''' <summary>
    ''' Retorna o valor do Input, Utiliza o TECLADO
    ''' </summary>
    ''' <value>Retorna o valor do Input digitado</value>
    Function TelaTecladoInputPadrao(ByVal TextolblOperacao As String, ByVal OperacaoTeclado As String, ByVal AceitaZero As Boolean) As Boolean
        ' This uses the shared module-level FRM_Teclado, made on first use. The
        ' label, operation and zero flag are set again on each call because the instance is
        ' reused.
        TelaTecladoInputPadrao = False
        Try
            If FRM_Teclado Is Nothing OrElse FRM_Teclado.IsDisposed Then FRM_Teclado = New FRM_Teclado_Input_Padrao
            FRM_Teclado.lblOperacao.Text = TextolblOperacao
            FRM_Teclado.OperacaoTeclado = OperacaoTeclado
            FRM_Teclado.AceitaZero = AceitaZero
            FRM_Teclado.ControleTeclado1.NumeroeFocoTeclado("2")
            FRM_Teclado.ShowDialog()

            If VariavelInputPadrao <> "" Then
                TelaTecladoInputPadrao = True
            Else
                TelaTecladoInputPadrao = False
            End If
            ' The form is kept rather than disposed, so its timer is switched off once the dialog
            ' returns and stays off until the next call.
            FRM_Teclado.Timer1.Enabled = False
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#End Region

    Function TecladoQwertyFuncao(ByVal Operacao As String) As Boolean
        TecladoQwertyFuncao = False
        Try

            If FRM_Query Is Nothing OrElse FRM_Query.IsDisposed Then FRM_Query = New Frm_Teclado_Querty_Touch
            FRM_Query.OperacaoTeclado = Operacao
            ' ShowDialog throws on a form that is already visible, so the reused instance is
            ' hidden first.
            FRM_Query.Visible = False
            FRM_Query.ShowDialog()

            ' Success needs both a non-empty VariavelInputPadrao and a keyboard Tag other than
            ' "Fim". Because this uses And instead of AndAlso, both sides are always evaluated.
            If VariavelInputPadrao <> "" And FRM_Query.TecladoQuerty1.Tag <> "Fim" Then
                TecladoQwertyFuncao = True
            Else
                TecladoQwertyFuncao = False
                ' The Tag is cleared on failure so that a "Fim" left on the reused form does not
                ' fail the next call.
                FRM_Query.TecladoQuerty1.Tag = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when every step, including each restore step after the form, succeeds. If
    ''' one restore step fails, the ones after it are skipped; for example, a failed TrocaLojaPadrao
    ''' after the form means VoltaTemOriginalWEB and VoltaUsuarioLogado are never called.
    ''' </summary>
    Function TelaTransferenciaEstoqueLojas(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaTransferenciaEstoqueLojas = False
        Try

            'Logado no aplicativo ?
            If Not UsuarioArmazenaLogado() Then Exit Function

            'Fazer login ?
            If PedeSenha Then
                If Not TelaPassword(False, "TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", "Visualizar", True) Then Exit Function
                'Logado em outro usuário ?
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            'Usuário possui acesso ?
            If Not ComCLS.ChecaDireitoAcesso("TRANSFERÊNCIA DE ESTOQUE ENTRE LOJAS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                ' When access is denied, the logged user is restored before leaving, and the
                ' result stays False whatever VoltaUsuarioLogado returns.
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            'Troca tem web e loja*
            If Not ValorTemOriginalWEB() Then Exit Function
            ' ValorTemOriginalWEB is called before TemWEB is overwritten with WebS, and
            ' VoltaTemOriginalWEB is called after the form closes.
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then Exit Function

            'Chama Tela
            Dim TelaTransferencia As New FRM_Transferencia_Estoques_Lojas
            ' The form's insert, save and delete flags are taken from ComCLS.Retorno1 to Retorno3
            ' after the access check.
            TelaTransferencia.Inserir = ComCLS.Retorno1
            TelaTransferencia.Gravar = ComCLS.Retorno2
            TelaTransferencia.Excluir = ComCLS.Retorno3
            TelaTransferencia.ShowDialog()
            TelaTransferencia.Dispose()

            'Volta Tem web e loja
            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function

            If Not VoltaUsuarioLogado() Then Exit Function

            TelaTransferenciaEstoqueLojas = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This follows the same sequence as the transfer screen, with these differences: access goes
    ''' through acessoConfirma with no denial message here, FrmNullo runs before the store switch,
    ''' and exceptions are only shown, not logged.
    ''' </summary>
    Function TelaSaidaAlmoxarifado(ByVal ComPWD As Boolean, ByVal ComWEB As Boolean) As Boolean
        TelaSaidaAlmoxarifado = False
        Try

            'Logado no aplicativo ?
            If Not UsuarioArmazenaLogado() Then Exit Function

            'Fazer login ?
            If ComPWD Then
                If Not TelaPassword(False, "SAIDA DE ALMOXARIFADO", "Visualizar", True) Then Exit Function
                'Logado em outro usuário ?
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            ' On a single-line If, every statement after Then that is joined by colons belongs to
            ' the If, so VoltaUsuarioLogado and Exit Function both run only when access is
            ' refused.
            If Not ComCLS.acessoConfirma("SAIDA DE ALMOXARIFADO", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1, True) Then VoltaUsuarioLogado() : Exit Function

            If Not ValorTemOriginalWEB() Then Exit Function
            Config.TemWEB = ComWEB
            FrmNullo()
            If Not TrocaLojaPadrao() Then Exit Function

            Dim TelaSaida As New FRM_Saida_Almoxarifado
            ' The arzIST, arzUPT and arzDEL flags receive Retorno1 to Retorno3, in the same order
            ' the transfer screen uses for Inserir, Gravar and Excluir.
            TelaSaida.arzIST = ComCLS.Retorno1
            TelaSaida.arzUPT = ComCLS.Retorno2
            TelaSaida.arzDEL = ComCLS.Retorno3
            TelaSaida.ShowDialog()
            TelaSaida.Dispose()

            If Not TrocaLojaPadrao() Then Exit Function

            'Volta Tem web e loja
            If Not VoltaTemOriginalWEB() Then Exit Function

            ' The final result reflects only whether restoring the logged user succeeded.
            If VoltaUsuarioLogado() Then
                TelaSaidaAlmoxarifado = True
            Else : TelaSaidaAlmoxarifado = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' This uses the same sequence and the same early exits as TelaTransferenciaEstoqueLojas, with
    ''' "CADASTRO DE TERMINAIS x ESTOQUE" as both the password prompt title and the access right.
    ''' </summary>
    Function TelaCadastroTerminaisEstoque(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroTerminaisEstoque = False
        Try

            'Logado no aplicativo ?
            If Not UsuarioArmazenaLogado() Then Exit Function

            'Fazer login ?
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE TERMINAIS x ESTOQUE", "Visualizar", True) Then Exit Function
                'Logado em outro usuário ?
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            'Usuário possui acesso ?
            If Not ComCLS.ChecaDireitoAcesso("CADASTRO DE TERMINAIS x ESTOQUE", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            'Troca tem web e loja*
            If Not ValorTemOriginalWEB() Then Exit Function
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then Exit Function

            'Chama Tela
            Dim TelaCadastroTerminaisEst As New FRM_Cadastro_Estoque_Terminais
            TelaCadastroTerminaisEst.Inserir = ComCLS.Retorno1
            TelaCadastroTerminaisEst.Gravar = ComCLS.Retorno2
            TelaCadastroTerminaisEst.Excluir = ComCLS.Retorno3
            TelaCadastroTerminaisEst.ShowDialog()
            TelaCadastroTerminaisEst.Dispose()

            'Volta Tem web e loja
            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function

            If Not VoltaUsuarioLogado() Then Exit Function

            TelaCadastroTerminaisEstoque = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This does not touch TemWEB or the store. With no explicit assignment the result defaults to
    ''' False, and exceptions are shown and logged, which also returns False.
    ''' </summary>
    Function TelaValetesEstacionamento(ByVal Password As Boolean) As Boolean
        Try

            'Logado no aplicativo ?
            If Not UsuarioArmazenaLogado() Then Exit Function

            'Fazer login ?
            If Password Then
                If Not TelaPassword(False, "SERVIÇO DE VALETES", "Visualizar", True) Then Exit Function
                'Logado em outro usuário ?
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            'Usuário possui acesso ?
            If Not ComCLS.ChecaDireitoAcesso("SERVIÇO DE VALETES", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                ' The result of restoring the user is ignored on this path, so the function still
                ' returns False.
                VoltaUsuarioLogado()
                Exit Function
            End If

            Dim TelaValetes As New FRM_Valetes_Estacionamento
            TelaValetes.ShowDialog()
            TelaValetes.Dispose()

            ' Only the user restore decides the result once the valet form has closed.
            If VoltaUsuarioLogado() Then
                TelaValetesEstacionamento = True
            Else : TelaValetesEstacionamento = False
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This uses the same sequence as the transfer screen, but the form gets no insert, save or
    ''' delete flags; the access check is its only permission gate.
    ''' </summary>
    Function TelaEtiquetasCodigoBarras(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaEtiquetasCodigoBarras = False
        Try

            'Logado no aplicativo ?
            If Not UsuarioArmazenaLogado() Then Exit Function

            'Fazer login ?
            If PedeSenha Then
                If Not TelaPassword(False, "EMISSÃO DE ETIQUETAS DE COD. BARRAS", "Visualizar", True) Then Exit Function
                'Logado em outro usuário ?
                If Not UsuarioTrocaLogado() Then Exit Function
            End If

            'Usuário possui acesso ?
            If Not ComCLS.ChecaDireitoAcesso("EMISSÃO DE ETIQUETAS DE COD. BARRAS", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            'Troca tem web e loja*
            If Not ValorTemOriginalWEB() Then Exit Function
            Config.TemWEB = WebS
            If Not TrocaLojaPadrao() Then Exit Function

            'Chama Tela
            Dim TelaEtiquetasCodigo As New FRM_Etiqueta_Codigo_Barras
            TelaEtiquetasCodigo.ShowDialog()
            TelaEtiquetasCodigo.Dispose()

            'Volta Tem web e loja
            If Not TrocaLojaPadrao() Then Exit Function
            If Not VoltaTemOriginalWEB() Then Exit Function

            If Not VoltaUsuarioLogado() Then Exit Function

            TelaEtiquetasCodigoBarras = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Module
