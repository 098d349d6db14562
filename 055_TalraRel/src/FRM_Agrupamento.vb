' Drives a screen that groups several tables or cards, as chosen by UsarCLS.FrmVenda, under one
' principal number. The operator enters the principal number, which is validated and whose
' existing group is loaded into ListaCartoesAgrupados; each further number entered is validated
' and appended as a pending item. Items with ImageIndex 1 are pending and items with ImageIndex 0
' are already grouped in the database; Agrupa_Cartoes persists the pending ones, while
' Cancela_Agrupamento ungroups one item, the last item or all of them. Leaving through FechaTela
' clears, via LimpaStatus, the status entries of every listed number and of the principal. The
' Closing handler cancels every close unless PodeFechar has been set, which happens only in
' FechaTela and after a failed load.
Imports System
Imports System.Web
Imports System.Web.HttpServerUtility
Imports System.Web.Mail
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ClassesSelleRioNet
Imports SegurancaSelleRio.SegurancaSelleRioNet
Imports TalraRel.FuncoesDados
Imports TalraRel.MontaGrid
Imports TalraRel.MontaReport
Imports CalendarioSelleRioNet
Imports Util

Partial Class FRM_Agrupamento

    ''' <summary>
    ''' Gate read by the Closing handler: while False any close attempt is cancelled, so the form
    ''' can only be left through FechaTela or after a failed load.
    ''' </summary>
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Set in PageLoad and passed to SelecionaListaAgrupados_Agrupamento; True when only the two
    ''' number columns are shown.
    ''' </summary>
    Public ListaSimples As Boolean
    ''' <summary>
    ''' These three hold words that agree with the mode chosen in PageLoad ("fechado" for cards,
    ''' "fechada" otherwise) and are spliced into the warning messages.
    ''' </summary>
    Dim TextoFechado As String
    Dim TextoAgrupado As String
    Dim TextoPlural As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Eventos de carga e forms "

    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failed PageLoad sets PodeFechar first, because otherwise the Closing handler would
        ' cancel this Close and leave a half-initialised form open.
        If Not PageLoad() Then
            PodeFechar = True
            Me.Close()
            Exit Sub
        End If
    End Sub
    Private Function PageLoad() As Boolean
        Dim Ok As Boolean = False
        ' Each routine sets RotinaErro on entry, and these two are set once here, as context held
        ' in UsarCLS alongside the error routines called from the Catch blocks.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Vendas Agrupamento"
            UsarCLS.ExeProgramaErro = "TalraRel"
            PodeFechar = False
            Call LimpaCampos()
            ' Only the exact string "Cartão" switches to card wording; any other FrmVenda value
            ' keeps the existing labels and gets the table word forms.
            If UsarCLS.FrmVenda = "Cartão" Then
                Me.lblMesaPrincipal.Text = "Cartão Principal"
                Me.lblMesaAgrupada.Text = "Cartão Agrupado"
                Me.PbHeaderPrincipal.Text = "Cartão Princ."
                Me.PbHeaderAgrupado.Text = "Cartão Agrup."
                TextoFechado = "fechado"
                TextoAgrupado = "agrupado"
                TextoPlural = "(ões)"
            Else
                TextoFechado = "fechada"
                TextoAgrupado = "agrupada"
                TextoPlural = "(s)"
            End If

            ' The five-column layout (consumption, sex, VIP) is used only for cards when portaria
            ' registration or card generation is configured; tables always get the simple
            ' two-column list. Example: FrmVenda "Mesa" with both flags True still takes the Else
            ' branch.
            If (UsarCLS.Config_Cartao_Cadastro_Portaria Or UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes) And UsarCLS.FrmVenda = "Cartão" Then 'Portaria
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Agrupado", 95, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Principal", 100, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Consumação", 95, HorizontalAlignment.Right)
                Me.ListaCartoesAgrupados.Columns.Add("Sexo", 90, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("VIP", 40, HorizontalAlignment.Center)
                Me.ListaSimples = False

            Else 'Config Cartao Lista Simples

                Me.ListaCartoesAgrupados.Columns.Add("Cartão Agrupado", 95, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Principal", 100, HorizontalAlignment.Left)
                ' The simple list has no consumption or VIP columns, so the matching header labels
                ' are blanked.
                Me.PbHeaderConsumacao.Text = ""
                Me.PbHeaderConsumido.Text = ""
                Me.PbHeaderVIP.Text = ""
                Me.ListaSimples = True
            End If

            ' Reached only when the whole setup ran without an exception; any exception leaves Ok
            ' False and the form is closed by the Load handler.
            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Ok
    End Function
    Private Sub LimpaCampos()
        UsarCLS.RotinaErro = "LimpaCampos"
        Try
            Call LimpaeFoco(Me.txtMesaPrincipal, True)
            Me.txtMesaAgrupada.Text = ""
            Call MudaCorFundoTxt(Me.txtMesaAgrupada)
            ' Clearing RetornoMesaMapa means it stays empty unless Agrupa_Cartoes completes and
            ' sets it to the principal number.
            RetornoMesaMapa = ""
            Me.ListaCartoesAgrupados.Items.Clear()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub LimpaStatus(ByVal LimparMesa As String, ByVal LimparTerminal As String)
        Try
            ' Deletes the status entry kept for that number and this terminal through
            ' UsarCLS.StatusNumeroDelete; the form calls it whenever a number is dropped from the
            ' screen.
            UsarCLS.StatusNumeroDelete(UsarCLS.ConexaoDados, LimparMesa, LimparTerminal, UsarCLS.FrmVenda, False)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region " Eventos dos textbox e validação "
    Private Sub txtMesaPrincipal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMesaPrincipal.KeyDown
        Try
            ' Key value 13 is Enter. The box is disabled before validating so a second Enter
            ' cannot start another validation while this one runs; AnalisaEnterMesaPrincipal hands
            ' the field back through LimpaeFoco on its validation exits.
            If e.KeyValue = 13 Then
                txtMesaPrincipal.Enabled = False
                e.Handled = False
                AnalisaEnterMesaPrincipal()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Validates the principal number in a fixed order: non-empty, allowed range, existing
    ''' movement, possible substitution, status check, not closed; then loads its existing group and
    ''' moves focus to the grouped-number box. Any failed check resets the principal box and returns
    ''' False.
    ''' </summary>
    Private Function AnalisaEnterMesaPrincipal() As Boolean
        Dim Ok As Boolean = False
        Dim varRetorno As String = ""
        Dim varRetEmAgrupada As Boolean = False
        UsarCLS.RotinaErro = "AnalisaEnterMesaPrincipal1"
        Try
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se a Mesa Principal não está vazio
            If Me.txtMesaPrincipal.Text = "" Then
                LimpaeFoco(Me.txtMesaPrincipal, True)
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se número da Mesa/Cartão Principal não é maior que o permitido
            If Not UsarCLS.ValidaNumeroMC(Me.txtMesaPrincipal.Text, True, UsarCLS.FrmVenda) Then
                LimpaeFoco(Me.txtMesaPrincipal, True)
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------------
            'Verifica se o CARTÃO ou MESA existe no ContadorMC
            If CDblMister(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, Me.txtMesaPrincipal.Text)) <= 0 Then
                MontaMsgBox(UsarCLS.FrmVenda & " principal não possui movimentação!", 2, UsarCLS.paf_nome)
                LimpaeFoco(Me.txtMesaPrincipal, True)
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se já existe número de Mesa/Cartão com status aberta
            varRetorno = UsarCLS.ValidaNumeroAgrupada(ConexaoFuncoesDados, Me.txtMesaPrincipal.Text)
            If varRetorno <> "" Then
                Me.txtMesaPrincipal.Text = varRetorno
            End If
            '-------------------------------------------------------------------------------------------------------
            'Analisa os Status de bloqueio da Mesa Principal
            '-------------------------------------------------------------------------------------------------------
            If Not UsarCLS.ValidaStatusNumero(ConexaoFuncoesDados, Me.txtMesaPrincipal.Text, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) Then
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se Número da Mesa/Cartão já está FECHADO
            varRetEmAgrupada = UsarCLS.ValidaNumeroFechado(ConexaoFuncoesDados, Me.txtMesaPrincipal.Text)
            ' A closed principal is rejected and its status entry for this terminal is removed,
            ' since the status check above has already passed for it.
            If varRetEmAgrupada = True Then
                MontaMsgBox(UsarCLS.FrmVenda & " " & Me.txtMesaPrincipal.Text & " " & TextoFechado & "!" & vbCr & "Agrupamento não permitido!", 2, UsarCLS.paf_nome)
                Call LimpaStatus(Me.txtMesaPrincipal.Text, UsarCLS.TerminalNumero)
                LimpaeFoco(Me.txtMesaPrincipal, True)
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            ' Seleciona lista de agrupados da mesa principal
            If Not SelecionaListaAgrupados_Agrupamento(Me.ListaCartoesAgrupados, Me.txtMesaPrincipal.Text, "", 0, Me.ListaSimples) Then
                LimpaeFoco(Me.txtMesaPrincipal, True)
                Exit Function
            End If

            '--------------------------------------------------------------------------------------------------------------------
            LimpaeFoco(Me.txtMesaAgrupada, True)
            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Ok
    End Function
    Private Sub txtMesaAgrupada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMesaAgrupada.KeyDown
        UsarCLS.RotinaErro = "txtMesaAgrupada_KeyDown"
        Try
            ' Unlike the principal box, LimpaeFoco runs here after every validation, whatever its
            ' result, so the box is reset for the next number.
            If e.KeyValue = 13 Then
                txtMesaAgrupada.Enabled = False
                e.Handled = False
                AnalisaEnterMesaAgrupada()
                Call LimpaeFoco(Me.txtMesaAgrupada, True)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Validates one number to add to the principal's group: non-empty, not the principal itself,
    ''' not already listed, in range, not already in a group, status check passed, not closed; then
    ''' appends it through SelecionaListaAgrupados_Agrupamento with mode 1. Returns True only when
    ''' the number was appended.
    ''' </summary>
    Private Function AnalisaEnterMesaAgrupada() As Boolean
        Dim Okk As Boolean = False
        Dim varRetEmAgrupada As Boolean = False
        UsarCLS.RotinaErro = "AnalisaEnterMesaAgrupada"
        Try
            '-------------------------------------------------------------------------------------------------
            If Me.txtMesaAgrupada.Text = "" Then
                Okk = False
                Exit Function
            ElseIf Me.txtMesaAgrupada.Text = Me.txtMesaPrincipal.Text() Then
                MontaMsgBox(UsarCLS.FrmVenda & " principal já está no agrupamento!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------
            If Not Localiza_Item_Lista() Then
                Okk = False
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------
            If Not UsarCLS.ValidaNumeroMC(Me.txtMesaAgrupada.Text, True, UsarCLS.FrmVenda) Then
                Okk = False
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se Número da Mesa/Cartão já está AGRUPADA
            Dim stRetorno As String = UsarCLS.ValidaEmAgrupamento(UsarCLS.ConexaoDados, Me.txtMesaAgrupada.Text)
            ' Any non-empty return means the number already belongs to a group; the returned text
            ' itself is not used.
            If stRetorno <> "" Then
                MontaMsgBox(UsarCLS.FrmVenda & " " & Me.txtMesaAgrupada.Text & " já está " & TextoAgrupado & "!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------
            If Not UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, Me.txtMesaAgrupada.Text, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) Then
                Okk = False
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            'Valida se Número da Mesa/Cartão já está FECHADO
            varRetEmAgrupada = UsarCLS.ValidaNumeroFechado(ConexaoFuncoesDados, Me.txtMesaAgrupada.Text)
            ' As for the principal, a closed number has its status entry removed, because its
            ' status check has already passed.
            If varRetEmAgrupada = True Then
                MontaMsgBox(UsarCLS.FrmVenda & " " & Me.txtMesaAgrupada.Text & " " & TextoFechado & "!" & vbCr & "Agrupamento não permitido!", 2, UsarCLS.paf_nome)
                Call LimpaStatus(Me.txtMesaAgrupada.Text, UsarCLS.TerminalNumero)
                Exit Function
            End If
            '-------------------------------------------------------------------------------------------------
            If Not SelecionaListaAgrupados_Agrupamento(Me.ListaCartoesAgrupados, Me.txtMesaPrincipal.Text, Me.txtMesaAgrupada.Text, 1, Me.ListaSimples) Then
                Okk = False
                Exit Function
            End If
            LimpaeFoco(Me.txtMesaAgrupada, True)
            Okk = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Okk
    End Function
    ''' <summary>
    ''' Returns True when the list is empty or no item's first column equals the trimmed input, and
    ''' False after warning on the first match. Example: a list holding "12" and input " 12 " gives
    ''' a match, so False.
    ''' </summary>
    Private Function Localiza_Item_Lista() As Boolean
        Dim Adicionou As Boolean = False
        UsarCLS.RotinaErro = "Seleciona_Item_ListView1"
        Try
            If Me.ListaCartoesAgrupados.Items.Count = 0 Then
                Localiza_Item_Lista = True
                Exit Function
            End If
            UsarCLS.RotinaErro = "Seleciona_Item_ListView2"
            For i As Integer = 0 To Me.ListaCartoesAgrupados.Items.Count - 1
                If Me.ListaCartoesAgrupados.Items(i).Text.ToString = Me.txtMesaAgrupada.Text.Trim Then
                    MontaMsgBox(UsarCLS.FrmVenda & " " & Me.txtMesaAgrupada.Text & " já está na lista de " & TextoAgrupado & "s!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
            Next
            Adicionou = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Adicionou
    End Function

#End Region

#Region " Menus do Topo "
    Private Sub PbMenuContinua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            Call Agrupa_Cartoes()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Persists each pending item (ImageIndex 1) against the principal through Agrupar_Mesa_Cartao,
    ''' marking it 0 right after its own call succeeds. If one call fails the loop stops: items
    ''' already persisted keep ImageIndex 0 and the form stays open, so pressing Continua again
    ''' sends only the remaining pending ones. Example: items A(1), B(0), C(1) call Agrupar for A,
    ''' then C.
    ''' </summary>
    Private Function Agrupa_Cartoes() As Boolean
        Dim bRetorno As Boolean = False
        Dim strcodigoMesaCartaoGerente As String
        UsarCLS.RotinaErro = "Agrupa_Cartoes1"
        Try

            If Not VerificaCamposObrigatorio(True) Then
                Exit Function
            End If

            For i As Integer = 0 To Me.ListaCartoesAgrupados.Items.Count - 1
                If Me.ListaCartoesAgrupados.Items(i).ImageIndex = 1 Then
                    strcodigoMesaCartaoGerente = Me.ListaCartoesAgrupados.Items(i).Text.ToString


                    If Not UsarCLS.Agrupar_Mesa_Cartao(ConexaoFuncoesDados, Me.txtMesaPrincipal.Text, strcodigoMesaCartaoGerente) Then
                        Exit Function
                    End If

                    Me.ListaCartoesAgrupados.Items(i).ImageIndex = 0
                End If
            Next
            ' With every item now at ImageIndex 0, VerificaCamposObrigatorio(False) inside
            ' FechaTela finds nothing pending, so the form closes without the unsaved-work prompt
            ' and RetornoMesaMapa carries the principal number.
            RetornoMesaMapa = Me.txtMesaPrincipal.Text
            FechaTela()
            bRetorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function
    ''' <summary>
    ''' Returns True only when the list is non-empty and holds at least one pending item (ImageIndex
    ''' 1). ExibirMsg chooses whether a failure is explained to the operator; FechaTela calls it
    ''' silently to detect unsaved work.
    ''' </summary>
    Private Function VerificaCamposObrigatorio(ByVal ExibirMsg As Boolean) As Boolean
        Dim Ok As Boolean
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            '--------------------------------------------------------------------------------------------------------------------
            If Me.ListaCartoesAgrupados.Items.Count = 0 Then
                If ExibirMsg Then
                    ' Case-insensitive comparison, so "MESA" or "mesa" also selects the table
                    ' wording.
                    If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                        MontaMsgBox("Não existem mesas na lista para serem agrupadas!", 2, UsarCLS.paf_nome)
                    Else
                        MontaMsgBox("Não existem cartões na lista para serem agrupados!", 2, UsarCLS.paf_nome)
                    End If
                End If
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            Dim BeCont As Boolean = False
            For i As Integer = 0 To Me.ListaCartoesAgrupados.Items.Count - 1
                If Me.ListaCartoesAgrupados.Items(i).ImageIndex = 1 Then
                    BeCont = True
                    Exit For
                End If
            Next
            If BeCont = False Then
                If ExibirMsg Then
                    If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                        MontaMsgBox("Todos as mesas da lista já estão agrupadas!", 2, UsarCLS.paf_nome)
                    Else
                        MontaMsgBox("Todos os cartões da lista já estão agrupados!", 2, UsarCLS.paf_nome)
                    End If
                End If
                Exit Function
            End If
            '--------------------------------------------------------------------------------------------------------------------
            Ok = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Ok
    End Function
    Private Sub ListaCartoesAgrupados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaCartoesAgrupados.KeyDown
        Try
            ' Delete acts on the first selected item only, and no confirmation is asked.
            If e.KeyCode = Keys.Delete Then
                e.Handled = False
                Call Cancela_Agrupamento(False, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuLimpaUltimoLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLimpaUltimoLista.Click
        Try
            If Not Cancela_Agrupamento(False, True) Then
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuCancelaAgrupamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaAgrupamento.Click
        Try
            If Not Cancela_Agrupamento(True, False) Then
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Function Cancela_Agrupamento(ByVal Todos As Boolean, ByVal Ultimo As Boolean) As Boolean
        Cancela_Agrupamento = False
        Cursor.Current = Cursors.WaitCursor
        Dim varNomeMesaCartao As String
        Try
            '----------------------------------------------------------------------------------------------------------------------------------------------------------
            If Todos = True Then
                If MontaMsgBox("Desfazer agrupamento completo?", 5, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    Exit Function
                End If
            End If
            '----------------------------------------------------------------------------------------------------------------------------------------------------------
            Me.ListaCartoesAgrupados.Enabled = False
            '----------------------------------------------------------------------------------------------------------------------------------------------------------
            If Me.ListaCartoesAgrupados.Items.Count > 0 Then
                For i As Integer = 0 To Me.ListaCartoesAgrupados.Items.Count - 1
                    If Todos = False Then
                        If Ultimo = True Then
                            ' Jumping the counter to the last index makes the loop handle only the
                            ' final item. Example: with three items, i becomes 2, item 2 is
                            ' processed and removed, and Exit For ends the loop.
                            i = Me.ListaCartoesAgrupados.Items.Count - 1
                        Else
                            If Me.ListaCartoesAgrupados.Items(i).Selected = False Then
                                GoTo NextItemDesagrupamento
                            End If
                        End If
                    End If
                    varNomeMesaCartao = Me.ListaCartoesAgrupados.Items(i).Text.ToString

                    ' Only items already persisted need a database ungroup; a failure here stops
                    ' the whole operation before the item is removed from the list.
                    If Me.ListaCartoesAgrupados.Items(i).ImageIndex = 0 Then
                        If Not UsarCLS.Desagrupar_Mesa_Cartao(ConexaoFuncoesDados, Me.txtMesaPrincipal.Text, varNomeMesaCartao) Then
                            Exit Function
                        End If
                    End If
                    Call LimpaStatus(varNomeMesaCartao, UsarCLS.TerminalNumero)
                    If Todos = False Then
                        Me.ListaCartoesAgrupados.Items.RemoveAt(i)
                        Exit For
                    End If
NextItemDesagrupamento:
                Next

                'happy hour em cartao principal
                If UsarCLS.Config_Cartao_Happy_Hour Then
                    If Not UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, Me.txtMesaPrincipal.Text, UsarCLS.ConfigLoja) Then
                        MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

            End If

            ' A full ungroup also releases the principal and resets the screen for a new principal
            ' number.
            If Todos = True Then
                Call LimpaStatus(Me.txtMesaPrincipal.Text, UsarCLS.TerminalNumero)
                Call LimpaeFoco(Me.txtMesaPrincipal, True)
                Me.ListaCartoesAgrupados.Items.Clear()
                Me.ListaCartoesAgrupados.Enabled = True
                MontaMsgBox("Desagrupamento efetuado!", 1, UsarCLS.paf_nome)
            End If
            Cancela_Agrupamento = True
            Exit Function
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Me.ListaCartoesAgrupados.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    Private Sub FRM_Agrupamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape takes the normal close path with its prompt; the numeric-keypad minus removes
            ' the last item, as the LimpaUltimo button does.
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                FechaTela()
                Exit Sub
            ElseIf e.KeyCode = Keys.Subtract Then
                e.Handled = False
                Call Cancela_Agrupamento(False, True)
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Call FechaTela()
    End Sub
    ''' <summary>
    ''' Cancels any close, including one from the window's own close box, unless PodeFechar was set
    ''' first.
    ''' </summary>
    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
                Exit Sub
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when pending items remain, then releases the status of every
    ''' listed number and of the principal through LimpaLista before allowing the close. If the
    ''' operator answers No, or LimpaLista fails, the form stays open.
    ''' </summary>
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Try
            If VerificaCamposObrigatorio(False) Then
                If MontaMsgBox("Encerrar essa tela sem concluir o agrupamento?", 4, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
            If Not LimpaLista() Then Exit Sub

            PodeFechar = True
            Me.Close()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub PbMenuLimpaLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLimpaLista.Click
        Try
            ' Clearing only drops items from the screen and leaves PodeFechar untouched: pending
            ' items are discarded, groupings already persisted are not undone, and the form stays
            ' open for a new principal.
            If MontaMsgBox("Limpar lista?", 4, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Call LimpaLista()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the status entry of each listed number and then of the principal; it never ungroups
    ''' anything in the database. Returns False only if an exception occurs.
    ''' </summary>
    Private Function LimpaLista() As Boolean
        Dim OkOk As Boolean = False
        Try
            If Me.ListaCartoesAgrupados.Items.Count > 0 Then
                For i As Integer = 0 To Me.ListaCartoesAgrupados.Items.Count - 1
                    LimpaStatus(Me.ListaCartoesAgrupados.Items(i).Text.ToString, UsarCLS.TerminalNumero)
                Next
            End If

            Me.ListaCartoesAgrupados.Items.Clear()

            If Me.txtMesaPrincipal.Text <> "" Then
                LimpaStatus(Me.txtMesaPrincipal.Text, UsarCLS.TerminalNumero)
                Call LimpaeFoco(Me.txtMesaPrincipal, True)
            End If

            OkOk = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return OkOk
    End Function
#End Region

    Private Sub txtMesaPrincipal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMesaPrincipal.TextChanged

    End Sub

    Private Sub txtMesaAgrupada_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMesaAgrupada.TextChanged

    End Sub
End Class
