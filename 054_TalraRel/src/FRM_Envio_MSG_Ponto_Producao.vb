' A form for sending a typed free-text message to a production point (kitchen, bar or one of the
' copa stations), tied to a table number. The caller sets Mesa, Atendente and Caixa before showing
' it, because Load reads _Mesa to prefill the table box. On load it lists the fixed production
' points and, when any sectors exist, shows a sector picker. Sending (button, F2 or Enter in the
' message box) needs a selected point. It joins the point and sector into an observation text and
' passes it to ComCLS.ImprimeTextoPontoProducao with the table, attendant and cashier, then closes
' the form on success.
Imports ClassesMisterChefNet
Public Class FRM_Envio_MSG_Ponto_Producao
#Region "VARIAVEIS PUBLICAS"
    ''' <summary>
    ''' Public fields that no code in this class reads or writes.
    ''' </summary>
    Public TipoTela As String
    Public Sqlinsert As String
    Public NomeCampo As String
#End Region
    Private _Mesa As Double
    Private _Atendente As String
    Private _Caixa As String
#Region "PROPRIEDADES"
    Public Property Mesa() As Double
        Get
            Return _Mesa
        End Get
        Set(value As Double)
            _Mesa = value
        End Set
    End Property
    Public Property Atendente() As String
        Get
            Return _Atendente
        End Get
        Set(value As String)
            _Atendente = value
        End Set
    End Property
    Public Property Caixa() As String
        Get
            Return _Caixa
        End Get
        Set(value As String)
            _Caixa = value
        End Set
    End Property
#End Region
    Private Sub FRM_Envio_MSG_Ponto_Producao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Dim ListaImpressoras As List(Of String) = RetornaImpressoras()

        If IsNothing(ListaImpressoras) Then
            ListViewImpressoras.Items.Add("PONTO DE IMPRESSÃO NÃO DISPONÍVEL NO PEDIDO")
            btnEnviar_Touch.Enabled = False
        Else
            For i = 0 To ListaImpressoras.Count - 1
                ListViewImpressoras.Items.Add(ListaImpressoras(i))
            Next

            ' A table number of zero or below leaves the box blank rather than showing 0.
            If _Mesa > 0 Then
                txtNumeroMesa.Text = _Mesa.ToString
            Else
                txtNumeroMesa.Text = ""
            End If

            CarregaSetores()
        End If
    End Sub
    ''' <summary>
    ''' Fills the optional sector combo from every sector in the data layer. Any exception is logged
    ''' and leaves the combo as it was.
    ''' </summary>
    Private Sub CarregaSetores()
        Try
            Dim DalSetores As New claSetores.DalSetores
            Dim listaSetoresFiltro As New ListOfGridRows
            Dim FiltroSetor As New SetorTO

            FiltroSetor.Setor = ""

            listaSetoresFiltro = DalSetores.ListarTodos
            ' An empty-named sector is appended as a blank choice, so a count of 1 means the data
            ' layer returned no sectors and the picker stays untouched.
            listaSetoresFiltro.Add(FiltroSetor)

            If listaSetoresFiltro.Count = 1 Then
                Exit Sub
            End If
            lblSetor.Visible = True : lblSetor.Enabled = True
            cbSetor.Visible = True : cbSetor.Enabled = True

            Me.cbSetor.DisplayMember = "Setor"
            Me.cbSetor.DataSource = listaSetoresFiltro
            ' Clears the automatic first-item selection so no sector is chosen unless the global
            ' one below matches.
            Me.cbSetor.SelectedIndex = -1

            If Not IsNothing(GlobaisSetores.SetorSelecionado) Then
                cbSetor.Text = GlobaisSetores.SetorSelecionado.Setor
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears the shared ClasseFuncoesGerais.arzExpliquePadrao before closing; every close path of
    ''' this form goes through here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            ClasseFuncoesGerais.arzExpliquePadrao = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Envio_MSG_Ponto_Producao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

            ' F2 sends only while the send button is enabled and the keyboard button is visible.
            If e.KeyCode = Keys.F2 Then
                If btnEnviar_Touch.Enabled And btnTeclado_Touch.Visible Then
                    btnEnviar_Touch_Click(sender, e)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every repaint: while the message is empty, the first production point is selected
    ''' again, and LimpaeFoco is called on the table box.
    ''' </summary>
    Private Sub FRM_Envio_MSG_Ponto_Producao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If txtMsg.Text = "" Then
                If ListViewImpressoras.Items.Count > 0 Then
                    ListViewImpressoras.Items(0).Selected = True
                End If
            End If

            LimpaeFoco(txtNumeroMesa, False)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFim_Touch_Click(sender As Object, e As EventArgs) Handles btnFim_Touch.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEnviar_Touch_Click(sender As Object, e As EventArgs) Handles btnEnviar_Touch.Click
        enviarImpressao()
    End Sub

    ''' <summary>
    ''' Shared by the send button, F2 and Enter in the message box.
    ''' </summary>
    Private Sub enviarImpressao()
        Dim CaminhoIni As String = "C:\Ms\Misterchefnet\Misterchefnet.ini"
        Dim StringObservacao As String

        If ListViewImpressoras.SelectedIndices.Count = 0 Then
            MontaMsgBox("Selecione um ponto de produção.", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Exit Sub
        End If

        ' The table number typed by the user replaces the value passed in through Mesa, as
        ' converted by C_dblCampo.
        _Mesa = C_dblCampo(Me.txtNumeroMesa.Text)
        ' Point and sector joined with a space, then trimmed: "COPA 2" with no sector gives "COPA
        ' 2", and "COPA 2" with sector "SALAO" gives "COPA 2 SALAO".
        StringObservacao = (ListViewImpressoras.Items(ListViewImpressoras.SelectedIndices(0)).Text & " " & cbSetor.Text).Trim

        If (ComCLS.ImprimeTextoPontoProducao(txtMsg.Text.Trim, StringObservacao, CaminhoIni, _Mesa, _Atendente, _Caixa)) Then
            ' The form closes whenever the print call returns true; the success message appears
            ' only if ValidaImpressao(True) also returns true.
            If ComCLS.ValidaImpressao(True) Then
                MontaMsgBox("Mensagem enviada com sucesso.", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
            FechaTela()
        End If
    End Sub

    Private Sub btnTeclado_Touch_Click(sender As Object, e As EventArgs) Handles btnTeclado_Touch.Click
        Try
            Me.TecladoQwerty(txtMsg)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the on-screen keyboard and appends what was typed to the target's Text, with a space
    ''' before it if text is already there. For example, "SEM SAL" plus "URGENTE" becomes "SEM SAL
    ''' URGENTE". Objeto is late-bound, so it needs a Text member. Returns False if the keyboard
    ''' call returns False or an exception is swallowed.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        TecladoQwerty = False

        Try
            If Not TecladoQwertyFuncao("Digite o texto") Then
                TecladoQwerty = False
                Exit Function
            End If

            If Objeto.Text = "" Then
                Objeto.Text = VariavelInputPadrao
            Else
                Objeto.Text = Objeto.Text + (" " & VariavelInputPadrao)
            End If

            TecladoQwerty = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Distinct print locations already used by this table's movements, leaving out 'NENHUM'.
    ''' Returns Nothing when the query yields no table or no rows.
    ''' </summary>
    Private Function RetornaImpressorasDoPedido() As DataTable
        Dim SqlImpressoras As String
        Dim DadosImpressoras As New DataSet

        Try
            SqlImpressoras = "Select DISTINCT [Local Impressão] as LocalImpressao From [Movimentação] where  [Local Impressão] <> 'NENHUM' AND Mesa = " & _Mesa.ToString
            ComCLS.RetornaConsulta(DadosImpressoras, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, SqlImpressoras, False, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        If DadosImpressoras.Tables.Count = 0 Then Return Nothing
        If DadosImpressoras.Tables(0).Rows.Count = 0 Then Return Nothing

        Return DadosImpressoras.Tables(0)
    End Function

    ''' <summary>
    ''' A fixed list of twelve production point names, in display order.
    ''' </summary>
    Private Function RetornaImpressoras() As List(Of String)
        Dim ListaImpressasora As New List(Of String)

        Try
            ListaImpressasora.Add("COZINHA")
            ListaImpressasora.Add("BAR")
            ListaImpressasora.Add("COPA")
            ListaImpressasora.Add("COPA 2")
            ListaImpressasora.Add("COPA 3")
            ListaImpressasora.Add("COPA 4")
            ListaImpressasora.Add("COPA 5")
            ListaImpressasora.Add("COPA 6")
            ListaImpressasora.Add("COPA 7")
            ListaImpressasora.Add("COPA 8")
            ListaImpressasora.Add("COPA 9")
            ListaImpressasora.Add("COPA 10")
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        Return ListaImpressasora
    End Function

    Private Sub txtMsg_KeyDown(sender As Object, e As KeyEventArgs) Handles txtMsg.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter with an empty message does nothing.
            If txtMsg.Text.Length > 0 Then
                enviarImpressao()
            End If
        End If
    End Sub

End Class
