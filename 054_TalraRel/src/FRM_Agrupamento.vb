' Runs a touch screen where a principal table or card is chosen and other tables or cards are
' grouped into it, or grouping is undone. The first number entered is taken as the principal while
' txtMesaPrincipal is still enabled. Once AnalisaEnterMesaPrincipal has run it disables the box,
' and each later keyboard entry goes through AnalisaEnterMesaAgrupada and is added to
' ListaCartoesAgrupados. Each list item's ImageIndex is its state: 1 means waiting to be grouped
' and 0 means grouped in the database. Agrupa_Cartoes writes the waiting items,
' Cancela_Agrupamento removes them, and FechaTela is the only way out, because Closing cancels
' every close until PodeFechar is set.
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports TalraRel.FuncoesDados

Public Class FRM_Agrupamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Gate read by FRM_Agrupamento_Closing; only FechaTela and a failed load set it to True, so
    ''' any other close request is cancelled.
    ''' </summary>
    Private PodeFechar As Boolean
    ''' <summary>
    ''' True when the list shows only the two number columns; passed to
    ''' SelecionaListaAgrupados_Agrupamento so it fills rows to match the columns built in PageLoad.
    ''' </summary>
    Public ListaSimples As Boolean
    ''' <summary>
    ''' Gendered word inserted into messages, so a closed card reads "fechado" and a closed table
    ''' reads "fechada".
    ''' </summary>
    Private TextoFechado As String
    Private TextoAgrupado As String
    Private TextoPlural As String
    ''' <summary>
    ''' Set to "AGRUPA" or "DESAGRUPA" by Agrupa_Cartoes and Cancela_Agrupamento, and passed to
    ''' AtualizaItenshappyHour to pick which way the happy-hour rows move.
    ''' </summary>
    Private Operacao As String

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The skin assembly is registered before PageLoad builds the screen; if PageLoad fails,
    ''' PodeFechar is raised first so the Closing handler lets this Close go through.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        If PageLoad() = False Then
            PodeFechar = True
            Me.Close()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when every step ran; any exception is shown and logged, and the result
    ''' stays False, so the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' UCase makes the test case-insensitive, so "Cartão" becomes "CARTÃO", which contains
            ' "CART" and gets the card keyboard; any other mode gets the table keyboard.
            If InStr(UCase(ComCLS.FrmVenda), "CART") = 0 Then
                '*** Carrega o Teclado Touch ***
                Dim parametro As String = "Mesa Agrupada"
                If ControleTeclado1.Configura_Teclado(parametro, False) = False Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Try
                End If
            Else
                '*** Carrega o Teclado Touch ***
                Dim parametro As String = "Cartão Agrupado"
                If ControleTeclado1.Configura_Teclado(parametro, False) = False Then
                    MsgBox("Erro ao carregar teclado touch !", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Try
                End If
            End If

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Vendas Agrupamento"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            ' Reset here because the Load handler may only set it to True on failure.
            PodeFechar = False
            LimpaCampos()
            ' This test is an exact match on "Cartão", unlike the case-insensitive InStr test used
            ' for the keyboard above.
            If ComCLS.FrmVenda = "Cartão" Then
                Me.lblMesaPrincipal.Text = "Cartão Principal"
                lblHeaderPrincipal.Text = "Cartão Princ."
                Me.lblHeaderAgrupado.Text = "Cartão Agrup."
                TextoFechado = "fechado"
                TextoAgrupado = "agrupado"
                TextoPlural = "(ões)"
            Else
                TextoFechado = "fechada"
                TextoAgrupado = "agrupada"
                TextoPlural = "(s)"
            End If
            ' Five columns are built only in card mode when either card setting is on. For
            ' example, a card sale with the gate-registration setting gives Consumação, Sexo and
            ' VIP columns and ListaSimples False. Every other case keeps two columns and blanks
            ' the three extra headers.
            If (ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Cadastro_Portaria Or ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes) And ComCLS.FrmVenda = "Cartão" Then
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Agrupado", 95, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Principal", 100, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Consumação", 95, HorizontalAlignment.Right)
                Me.ListaCartoesAgrupados.Columns.Add("Sexo", 90, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("VIP", 40, HorizontalAlignment.Center)
                ListaSimples = False
            Else
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Agrupado", 95, HorizontalAlignment.Left)
                Me.ListaCartoesAgrupados.Columns.Add("Cartão Principal", 100, HorizontalAlignment.Left)
                lblHeaderConsumacao.Text = ""
                lblHeaderConsumido.Text = ""
                lblHeaderVIP.Text = ""
                ListaSimples = True
            End If
            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets the form to wait for a principal number; the Tag value of "2" is the same one the
    ''' entry handlers set again after each accepted number.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            LimpaeFoco(txtMesaPrincipal, True)
            ControleTeclado1.Tag = "2"
            ' Cleared so that closing without grouping leaves it empty; only Agrupa_Cartoes fills
            ' it with the principal number.
            RetornoMesaMapa = ""
            ListaCartoesAgrupados.Items.Clear()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Every number that this form passes to the status checks is later released through here, for
    ''' this terminal, by LimpaLista, Cancela_Agrupamento or a rejected closed number.
    ''' </summary>
    Private Sub LimpaStatus(ByVal LimparMesa As String, ByVal LimparTerminal As String)
        Try
            ComCLS.StatusNumeroDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, LimparMesa, LimparTerminal, ComCLS.FrmVenda, False, False)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub txtMesaPrincipal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMesaPrincipal.KeyDown
        Try
            ' The box is disabled first, so later keyboard input counts as a grouped number.
            If e.KeyValue = Keys.Enter Then
                txtMesaPrincipal.Enabled = False
                e.Handled = False
                AnalisaEnterMesaPrincipal()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the principal in order: not empty, a valid number, has movement, status for this
    ''' terminal, not closed, and then loads its existing groups. Any rejection hands the box to
    ''' LimpaeFoco and returns False.
    ''' </summary>
    Private Function AnalisaEnterMesaPrincipal() As Boolean
        AnalisaEnterMesaPrincipal = False
        Try
            ' The later checks act on txtMesaPrincipal.Text itself, so an empty box is rejected
            ' before any database call.
            If txtMesaPrincipal.Text = "" Then
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If

            '*** Valida o numero da mesa/cartao principal digitado ***
            If ComCLS.ValidaNumeroMC(txtMesaPrincipal.Text, True, ComCLS.FrmVenda) = False Then
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If
            'Verifica se o contador é maior do que o contador maximo
            If CDblMister(ComCLS.ValidaContadorMaximo(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtMesaPrincipal.Text)) <= 0 Then
                ' A maximum counter of zero or less is treated as no movement, so a principal that
                ' has sold nothing cannot receive groups.
                MontaMsgBox(ComCLS.FrmVenda & " principal não possui movimentação!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If

            '*** Valida se é uma mesa a ser agrupada e se alguém já não agrupou ela ***
            Dim ValidaNumero As String = ComCLS.ValidaNumeroAgrupada(ConexaoFuncoesDados, txtMesaPrincipal.Text)
            ' A non-empty result replaces the typed number, so the status check, the closed check
            ' and the list load all use the returned number instead.
            If ValidaNumero = "" Then
            Else
                txtMesaPrincipal.Text = ValidaNumero
            End If
            '*** Verifica se a mesa/cartao principal ta desocupada/ocupada pelo terminal atual ***
            If ComCLS.ValidaStatusNumero(ConexaoFuncoesDados, txtMesaPrincipal.Text, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, ComCLS.FrmVenda, True, False) = False Then
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If
            '*** Verifica se eh nescessario abrir a mesa/cartao principal para inserir movimentacao ***
            Dim Retorno As Boolean = ComCLS.ValidaNumeroFechado(ConexaoFuncoesDados, txtMesaPrincipal.Text)
            ' The status was taken by the check above, so a closed principal releases it before
            ' the box is cleared.
            If Retorno = True Then
                MontaMsgBox(ComCLS.FrmVenda & " " & txtMesaPrincipal.Text & " " & TextoFechado & "!" & Chr(13) & "Agrupamento não permitido!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaStatus(txtMesaPrincipal.Text, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If

            '*** Preenche a listView com as mesa/cartao ja agrupadas ***
            If SelecionaListaAgrupados_Agrupamento(ListaCartoesAgrupados, txtMesaPrincipal.Text, "", 0, ListaSimples) = False Then
                ' Called with an empty grouped number and mode 0 to load what the principal
                ' already has; AnalisaEnterMesaAgrupada calls it with the typed number and mode 1.
                LimpaeFoco(txtMesaPrincipal, True)
                Exit Try
            End If
            ' Focus moves to the keyboard display, so the next Enter or OK is handled as a grouped
            ' number while the principal box stays disabled.
            ControleTeclado1.Tag = "2"
            ControleTeclado1.DisplayFocus()
            AnalisaEnterMesaPrincipal = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Validates the number on the keyboard display as a new grouped item and, if it passes, adds
    ''' it to the list. The two local checks, against the principal and against the list, run before
    ''' any database call. Returns False on every rejection.
    ''' </summary>
    Private Function AnalisaEnterMesaAgrupada() As Boolean
        AnalisaEnterMesaAgrupada = False
        Try
            '*** Verifica se o teclado ta vazio
            If ControleTeclado1.ExibeValor = "" Then
                ' An empty display is rejected without a message; OK_Touch sends an empty display
                ' to grouping or to a prompt before it ever gets here.
                AnalisaEnterMesaAgrupada = False
                Exit Try
            End If
            '*** Verifica se o cart/mesa principal já foi carregado para agrupamento
            If ControleTeclado1.ExibeValor = txtMesaPrincipal.Text Then
                ' A principal cannot be grouped into itself.
                MontaMsgBox(ComCLS.FrmVenda & " principal já está no agrupamento!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If
            '*** Verifica se o cart/mesa já foi carregado para agrupamento
            If Localiza_Item_Lista() = False Then Return False

            '*** Valida o numero da mesa/cartao a ser agrupado ***
            If ComCLS.ValidaNumeroMC(ControleTeclado1.ExibeValor, True, ComCLS.FrmVenda) = False Then
                ' Numbers already in the list were caught by Localiza_Item_Lista above, so this
                ' only checks the number's format and rules.
                AnalisaEnterMesaAgrupada = False
                Exit Try
            End If
            '*** Valida se esta cartão/mesa já foi agrupada ***
            If ComCLS.ValidaEmAgrupamento(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ControleTeclado1.ExibeValor) <> "" Then
                ' A non-empty result means the number already belongs to a group, this one or
                ' another, so it cannot be grouped again.
                MontaMsgBox(ComCLS.FrmVenda & " " & ControleTeclado1.ExibeValor & " já está " & TextoAgrupado & "!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            End If
            '*** Verifica se a mesa/cartao que sera agrupada ta desocupada/ocupada pelo terminal atual ***
            If ComCLS.ValidaStatusNumero(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ControleTeclado1.ExibeValor, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero, ComCLS.FrmVenda, True, False) = False Then
                AnalisaEnterMesaAgrupada = False
                Exit Try
            End If
            '*** Verifica se eh nescessario abrir a mesa/cartao que sera agrupada para inserir movimentacao ***
            Dim Retorno As Boolean = ComCLS.ValidaNumeroFechado(ConexaoFuncoesDados, ControleTeclado1.ExibeValor)
            ' The status check above has taken this number, so a closed number releases it again;
            ' the principal and the list are left as they were.
            If Retorno = True Then
                MontaMsgBox(ComCLS.FrmVenda & " " & ControleTeclado1.ExibeValor & " " & TextoFechado & "!" & Chr(13) & "Agrupamento não permitido!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                LimpaStatus(ControleTeclado1.ExibeValor, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                Exit Try
            End If

            '*** Preenche a listView com as mesa/cartao ja agrupadas ***
            If SelecionaListaAgrupados_Agrupamento(ListaCartoesAgrupados, txtMesaPrincipal.Text, ControleTeclado1.ExibeValor, 1, ListaSimples) = False Then
                ' Mode 1 adds the typed number to the list as a waiting item, which Agrupa_Cartoes
                ' later finds by its ImageIndex of 1.
                AnalisaEnterMesaAgrupada = False
                Exit Function
            End If

            ControleTeclado1.Tag = "2"
            ControleTeclado1.DisplayFocus()
            AnalisaEnterMesaAgrupada = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the keyboard value is not yet a row of the list, and False on a match or
    ''' on an error. Only the first column is compared, after trimming the keyboard value, so " 12"
    ''' matches a row "12".
    ''' </summary>
    Private Function Localiza_Item_Lista() As Boolean
        Localiza_Item_Lista = False
        Try
            ' An empty list cannot hold a duplicate.
            If ListaCartoesAgrupados.Items.Count = 0 Then
                Localiza_Item_Lista = True
                Exit Try
            End If
            Dim Contador As Integer
            For Contador = 0 To ListaCartoesAgrupados.Items.Count - 1
                If ListaCartoesAgrupados.Items(Contador).Text.ToString = ControleTeclado1.ExibeValor.Trim Then
                    MontaMsgBox(ComCLS.FrmVenda & " " & ControleTeclado1.ExibeValor & " já está na lista de " & TextoAgrupado & "s!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Try
                End If
            Next
            Localiza_Item_Lista = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Writes every waiting item (ImageIndex 1) to the database as grouped into the principal, in
    ''' list order. If the write for one item fails, it stops right away: earlier items are already
    ''' grouped and marked 0, and the form stays open.
    ''' </summary>
    Private Function Agrupa_Cartoes() As Boolean
        Agrupa_Cartoes = False
        Operacao = "AGRUPA"
        Dim itemLista As String
        Dim I As Integer
        Try
            If VerificaCamposObrigatorio(True) = False Then
                Exit Try
            End If
            ' VerificaCamposObrigatorio has made sure that at least one item is waiting.
            For I = 0 To ListaCartoesAgrupados.Items.Count - 1
                If ListaCartoesAgrupados.Items(I).ImageIndex = 1 Then
                    itemLista = ListaCartoesAgrupados.Items(I).Text.ToString
                    ' Rows already at 0 were loaded as grouped, so they are skipped.
                    If ComCLS.Agrupar_Mesa_Cartao(ConexaoFuncoesDados, txtMesaPrincipal.Text, itemLista) = False Then
                        Agrupa_Cartoes = False
                        Exit Try
                    End If
                    ' Moves the item's happy-hour rows onto the principal after the group is
                    ' recorded.
                    AtualizaItenshappyHour(itemLista, Operacao)

                    ' Adds 100 ms per grouped item, so ten waiting items take at least one second.
                    System.Threading.Thread.Sleep(100)
                    ListaCartoesAgrupados.Items(I).ImageIndex = 0
                End If
            Next
            ' Handed back through the shared RetornoMesaMapa so the caller knows which principal
            ' was grouped.
            RetornoMesaMapa = txtMesaPrincipal.Text

            ' All items are now 0, so FechaTela finds nothing waiting, closes without asking and
            ' releases every status.
            FechaTela()
            Agrupa_Cartoes = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True only when the list has at least one waiting item (ImageIndex 1). With ExibirMsg False
    ''' it checks silently; FechaTela uses it that way to decide whether to ask before closing.
    ''' </summary>
    Private Function VerificaCamposObrigatorio(ByVal ExibirMsg As Boolean) As Boolean
        Try
            ' An empty list returns False because the function result was never set to True.
            If ListaCartoesAgrupados.Items.Count = 0 Then
                If ExibirMsg = True Then
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                        MontaMsgBox("Não existem mesas na lista para serem agrupadas!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Else
                        MontaMsgBox("Não existem cartões na lista para serem agrupados!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    End If
                End If
                Exit Try
            End If
            '*** Verifica se tem cartão/mesa para agrupar ***
            Dim Contador As Integer
            Dim Achou As Boolean = False
            ' Stops at the first waiting item, since one is enough.
            For Contador = 0 To ListaCartoesAgrupados.Items.Count - 1
                If ListaCartoesAgrupados.Items(Contador).ImageIndex = 1 Then
                    Achou = True
                    Exit For
                End If
            Next
            If Achou = False Then
                If ExibirMsg = True Then
                    If UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                        MontaMsgBox("Todos as mesas da lista já estão agrupadas!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Else
                        MontaMsgBox("Todos os cartões da lista já estão agrupados!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    End If
                End If
                Exit Try
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Delete undoes only the first selected row; Cancela_Agrupamento leaves the loop after one
    ''' removal.
    ''' </summary>
    Private Sub ListaCartoesAgrupados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListaCartoesAgrupados.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                e.Handled = False
                Cancela_Agrupamento(False, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function Cancela_Agrupamento(ByVal Todos As Boolean, ByVal Ultimo As Boolean) As Boolean
        Cancela_Agrupamento = False
        Cursor.Current = Cursors.WaitCursor
        Operacao = "DESAGRUPA"
        Try
            If Todos = True Then
                ' A 7 reply, which matches MsgBoxResult.No, stops here before anything changes.
                If MontaMsgBox("Desfazer agrupamento completo?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then
                    Exit Try
                End If
            End If

            ListaCartoesAgrupados.Enabled = False
            '*** Limpa os status ***
            Dim I As Integer
            Dim itemLista As String
            If ListaCartoesAgrupados.Items.Count > 0 Then
                For I = 0 To ListaCartoesAgrupados.Items.Count - 1
                    If Todos = True Then
                    ElseIf Ultimo = True Then
                        ' Moves the index to the last row on the first pass; the removal below
                        ' then ends the loop. For example, with three rows, row 2 is undone and
                        ' removed.
                        I = ListaCartoesAgrupados.Items.Count - 1
                    Else
                        ' Unselected rows are skipped; if no row is selected, nothing is undone,
                        ' but the happy-hour discount below is still recalculated.
                        If ListaCartoesAgrupados.Items(I).Selected = False Then
                            Continue For
                        End If
                    End If

                    itemLista = ListaCartoesAgrupados.Items(I).Text.ToString
                    ' Only rows at 0 exist as groups in the database. Waiting rows (1) were never
                    ' written, so they just have their happy-hour rows returned and their status
                    ' released.
                    If ListaCartoesAgrupados.Items(I).ImageIndex = 0 Then
                        If ComCLS.Desagrupar_Mesa_Cartao(ConexaoFuncoesDados, txtMesaPrincipal.Text, itemLista) = False Then
                            Exit Try
                        End If
                    End If
                    ' Returns happy-hour rows whose movement came from this item from the
                    ' principal back to the item.
                    AtualizaItenshappyHour(itemLista, Operacao)
                    LimpaStatus(itemLista, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                    If Todos = False Then
                        ListaCartoesAgrupados.Items.RemoveAt(I)
                        Exit For
                    End If
                Next
                'cálculo do desconto no agrupamento*************************************

                If ClassesMisterChefNet.Configuracoes.Config.Config_Cartao_Happy_Hour = True Then
                    ' The principal's happy-hour discount is recalculated after any undo, because
                    ' its grouped items changed. A failure leaves the function here, but Finally
                    ' still enables the list.
                    If Not ComCLS.HappyCalculaDesconto(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtMesaPrincipal.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) Then
                        MontaMsgBox("Erro ao calcular o abatimento happy hour !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                        Exit Function
                    End If
                End If
                '***********************************************************************
            End If
            ' Undoing everything also releases the principal and resets the form, so a new
            ' principal can be entered.
            If Todos = True Then
                LimpaStatus(txtMesaPrincipal.Text, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                LimpaeFoco(txtMesaPrincipal, True)
                ListaCartoesAgrupados.Items.Clear()
                ListaCartoesAgrupados.Enabled = True
                MontaMsgBox("Desagrupamento efetuado!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
            Cancela_Agrupamento = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including early exits and exceptions, so the list is never left
            ' disabled.
            ListaCartoesAgrupados.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' The numeric keypad minus key undoes the last row, the same as the undo-last buttons.
    ''' </summary>
    Private Sub FRM_Agrupamento_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape follows the same closing path as Fim, including the pending-entry question.
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                '***fecha a tela
                FechaTela()
            ElseIf e.KeyCode = Keys.Subtract Then
                e.Handled = False
                '***Desagrupa somente ultimo
                Cancela_Agrupamento(False, True)
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The only gate on closing; the form title bar or Alt+F4 are cancelled unless FechaTela or a
    ''' failed load set PodeFechar first.
    ''' </summary>
    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            If PodeFechar = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The one closing path used by the Fim button, the Fim menu item, Escape and successful
    ''' grouping. It releases every status that this form holds before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            ' Asks only when waiting items exist; a 7 reply (MsgBoxResult.No) keeps the form open
            ' with the list as it is.
            If VerificaCamposObrigatorio(False) = True Then
                If MontaMsgBox("Encerrar essa tela sem concluir o agrupamento?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then Exit Try
            End If
            ' If releasing the statuses fails, the form stays open instead of closing with numbers
            ' still held.
            If LimpaLista() = False Then
                Exit Try
            End If
            PodeFechar = True
            Me.Close()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Releases the status of every row, whether waiting or grouped, and of the principal, then
    ''' empties the list. Database groups are not undone here.
    ''' </summary>
    Private Function LimpaLista() As Boolean
        LimpaLista = False
        Try
            If ListaCartoesAgrupados.Items.Count > 0 Then
                Dim I As Integer
                For I = 0 To ListaCartoesAgrupados.Items.Count - 1
                    LimpaStatus(ListaCartoesAgrupados.Items(I).Text.ToString, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                Next
            End If
            ListaCartoesAgrupados.Items.Clear()
            ' An empty principal box means no principal status was taken, so there is nothing to
            ' release.
            If txtMesaPrincipal.Text <> "" Then
                LimpaStatus(txtMesaPrincipal.Text, ClassesMisterChefNet.Configuracoes.Config.TerminalNumero)
                LimpaeFoco(txtMesaPrincipal, True)
            End If
            LimpaLista = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        FechaTela()
    End Sub
    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click
        OK_Touch()
    End Sub
    ''' <summary>
    ''' The main entry point for the OK button and the keyboard Enter. An empty display with rows
    ''' present triggers grouping, and an empty display with no rows shows a prompt. Otherwise the
    ''' enabled state of txtMesaPrincipal decides whether the value is the principal or a grouped
    ''' number. Errors are only shown, not logged.
    ''' </summary>
    Private Function OK_Touch() As Boolean
        Try
            If Trim(ControleTeclado1.ExibeValor) = "" And ListaCartoesAgrupados.Items.Count > 0 Then
                Agrupa_Cartoes()
            ElseIf Trim(ControleTeclado1.ExibeValor) = "" Then
                MsgBox("Digite o valor e depois click em ok !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Try
            Else
                ' The box is still enabled only before a principal has been accepted, so the value
                ' becomes the principal and the box is disabled before it is checked.
                If txtMesaPrincipal.Enabled = True Then
                    txtMesaPrincipal.Text = ControleTeclado1.ExibeValor
                    txtMesaPrincipal.Enabled = False
                    ControleTeclado1.Tag = 2
                    AnalisaEnterMesaPrincipal()
                    ControleTeclado1.DisplayFocus()
                Else
                    ' With the principal set, each later value is a candidate grouped number.
                    AnalisaEnterMesaAgrupada()
                    ControleTeclado1.Tag = 2
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub btnContinuar_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar_Touch.Click
        Try
            Agrupa_Cartoes()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCancelaAgrupamento_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaAgrupamento_Touch.Click
        Try
            Cancela_Agrupamento(True, False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCancelaUltimo_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaUltimo_Touch.Click
        Try
            Cancela_Agrupamento(False, True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnCancelaLista_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaLista_Touch.Click
        Try
            ' The list is cleared only on a 6 reply, which matches MsgBoxResult.Yes; the statuses
            ' are released without undoing groups.
            If MontaMsgBox("Limpar lista?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then LimpaLista()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the touch keyboard display acts like the OK button.
    ''' </summary>
    Private Sub ControleTeclado1_DisplayKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ControleTeclado1.DisplayKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                '***atribui a mesa principal
                OK_Touch()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        FechaTela()
    End Sub
    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Try
            Agrupa_Cartoes()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuLimpaLista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaLista.ItemClick
        Try
            If MontaMsgBox("Limpar lista?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then LimpaLista()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuLimpaUltimoLista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaUltimoLista.ItemClick
        Try
            Cancela_Agrupamento(False, True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelaAgrupamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaAgrupamento.ItemClick
        Try
            Cancela_Agrupamento(True, False)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelaUm_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaUm.ItemClick
    End Sub
    ''' <summary>
    ''' Moves happy-hour rows between a grouped number and the principal. Both numbers must parse as
    ''' Long, or nothing is touched. Neither caller reads the result.
    ''' </summary>
    Private Function AtualizaItenshappyHour(ByVal MesaAgrupada As String, ByVal Operacao As String) As Boolean
        Dim NumeroConferido As Long
        ' A number that does not parse, such as "A1", stops the function before any SQL is built
        ' from it.
        If Not Long.TryParse(MesaAgrupada, NumeroConferido) Then Return False
        If Operacao.ToUpper = "AGRUPA" Then
            If Not Long.TryParse(txtMesaPrincipal.Text, NumeroConferido) Then Return False
            ' Grouping: every happy-hour row of the grouped number in this store is moved to the
            ' principal. For example, grouping 12 into 5 changes each row with mesa 12 to mesa 5.
            Dim ds As DataSet = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "select contadorUnico from itenshappyhour where mesa = " & MesaAgrupada & " and codloja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            Dim c As Integer
            For c = 0 To ds.Tables(0).Rows.Count - 1
                ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "update itenshappyhour set mesa = " & txtMesaPrincipal.Text & " where codloja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja & " and contadorunico = " & ds.Tables(0).Rows(c).Item("contadorunico"), ClassesMisterChefNet.Configuracoes.Config.TemWEB)
            Next

        Else
            ' Undo: rows are found through the movement's original table rather than their current
            ' mesa, because after grouping they carry the principal's number. Undoing 12 finds the
            ' rows whose movement came from 12 and sets their mesa back to 12.
            Dim ds As DataSet = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "select contadorUnico from itenshappyhour i inner join movimentação m on m.[contador unico] = i.[contadorunico] where m.[mesa original] = " & MesaAgrupada & " and codloja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            Dim c As Integer
            For c = 0 To ds.Tables(0).Rows.Count - 1
                ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "update itenshappyhour set mesa = " & MesaAgrupada & " where codloja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja & " and contadorunico = " & ds.Tables(0).Rows(c).Item("contadorunico"), ClassesMisterChefNet.Configuracoes.Config.TemWEB)
            Next

        End If
    End Function


End Class
