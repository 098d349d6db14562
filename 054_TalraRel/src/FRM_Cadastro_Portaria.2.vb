' Runs the card-entry screen for Cadastro de Portaria. On load, LoadFrm sets error-report names,
' enables or locks menus from Config flags, shows the operator and calls FrmErase. It also sets
' FrmLoading so the first Paint passes txtCartao to LimpaeFoco. Pressing Enter in txtCartao runs
' CarregaNumero, which checks the number, looks the card up and fills name, consumption, sex and
' the optional generated ticket; cards with no record take defaults from ConfigValor.
' CarregaNumero and the ticket query share the lookup results through ComCLS.Retorno1 to Retorno6,
' and the arzGerado flag carries whether the card was found. FrmErase resets everything for the
' next card.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex


Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FRM GERAR CARTÕES LOAD PADRAO"

    ''' <summary>
    ''' Registers the skin assembly before LoadFrm runs. If LoadFrm returns False the form closes at
    ''' once. Exceptions are caught and ignored, so a failure in skin registration skips LoadFrm and
    ''' leaves the form open.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Call DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            Dim carregou As Boolean = LoadFrm()
            If (Not carregou) Then
                Me.Close()
                Return
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns True only if every step completes. On an exception it shows the message and returns
    ''' False, and the Load handler then closes the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        Dim RetornoFunc As Boolean = False

        Try

            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Portaria"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            ' "Cartão" is set only when FrmVenda is still Nothing, so a value set earlier
            ' elsewhere is kept.
            If ComCLS.FrmVenda Is Nothing Then
                ComCLS.FrmVenda = "Cartão"
            End If

            ' The same flag also controls whether the generated-ticket fields can appear in
            ' FrmLayout. It also decides whether CarregaNumero rejects cards that have no record.
            If Not Config.Config_Cartao_Necessario_Gerar_Cartoes Then
                Call BloqueiaMenu(btnMenuGerarCartao)
            Else
                Call DesbloqueiaMenu(btnMenuGerarCartao, Shortcut.F5)
            End If

            'Camera
            If Not Config.Config_Cartao_Foto_Portaria Then
                ' Both camera menus follow the one photo flag. Capture gets F10 and the camera
                ' test gets no shortcut.
                Call BloqueiaMenu(btnMenuCapturaFoto)
                Call BloqueiaMenu(btnMenuTestaCamera)
            Else
                Call DesbloqueiaMenu(btnMenuCapturaFoto, Shortcut.F10)
                Call DesbloqueiaMenu(btnMenuTestaCamera, Shortcut.None)
            End If

            lblBarraOperador.Text = Config.ConfigUsuarioNome
            ' The Tag holds the operator code while the label shows the name.
            lblBarraOperador.Tag = Config.ConfigUsuarioCodigo

            Call FrmErase()

            ' FrmLoading is set after FrmErase, so the first Paint after a successful load hands
            ' txtCartao to LimpaeFoco just once.
            FrmLoading = True

            RetornoFunc = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetornoFunc

    End Function
    ''' <summary>
    ''' Sets tab order and field visibility from Config and the INI file. Returns True on success,
    ''' or False after showing the exception message.
    ''' </summary>
    Public Function FrmLayout() As Boolean

        Dim RetornoFunc As Boolean = False

        Try
            Dim alturaLBL As Integer

            If Config.Config_Cartao_Busca_Telefone_Portaria Then

                'Atribui TabIndex
                txtCartao.TabIndex = 0
                ' In phone-search mode, fidelidade, phone and DDD come right after the card (1 to
                ' 3), ahead of name. The other mode puts RG at 2 and pushes phone and DDD to 6 and
                ' 7. Both modes keep the checkboxes at 9 to 11 and the ticket fields at 12 and 13.
                txtFidelidade.TabIndex = 1
                txtTelefone.TabIndex = 2
                txtDDD.TabIndex = 3
                txtNome.TabIndex = 4
                txtNascimento.TabIndex = 5
                txtUltimaVisita.TabIndex = 6
                txtRG.TabIndex = 7
                txtEmail.TabIndex = 8

                chkCobrarConsumacao.TabIndex = 9
                chkHomem.TabIndex = 10
                chkMulher.TabIndex = 11

                txtCodigoIngresso.TabIndex = 12
                txtNomeIngresso.TabIndex = 13


            Else

                'Atribui TabIndex
                txtCartao.TabIndex = 0
                txtFidelidade.TabIndex = 1
                txtRG.TabIndex = 2
                txtNome.TabIndex = 3
                txtNascimento.TabIndex = 4
                txtUltimaVisita.TabIndex = 5
                txtTelefone.TabIndex = 6
                txtDDD.TabIndex = 7
                txtEmail.TabIndex = 8

                chkCobrarConsumacao.TabIndex = 9
                chkHomem.TabIndex = 10
                chkMulher.TabIndex = 11

                txtCodigoIngresso.TabIndex = 12
                txtNomeIngresso.TabIndex = 13

            End If

            'Exibe Ultima Visita
            If ComCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Visita", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                ' The INI default here is "1", so the last-visit fields show unless the INI sets
                ' another value.
                lblUltimaVisita.Visible = True
                txtUltimaVisita.Visible = True
            Else
                lblUltimaVisita.Visible = False
                txtUltimaVisita.Visible = False
            End If


            'Exibe Ingresso
            If ComCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Ingresso", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" And Config.Config_Cartao_Necessario_Gerar_Cartoes Then
                ' The default is "0", so these stay hidden unless the INI says "1" and generated
                ' cards are required. CarregaNumero checks txtIngressoGerado.Visible, so this also
                ' decides whether ticket history is loaded. The non-short-circuit And always reads
                ' the INI.
                lblIngressoGerado.Visible = True
                txtIngressoGerado.Visible = True
                txtNomeIngressoGerado.Visible = True
            Else
                lblIngressoGerado.Visible = False
                txtIngressoGerado.Visible = False
                txtNomeIngressoGerado.Visible = False
            End If

            'Alinha o DDD na altura do Telefone
            alturaLBL = txtTelefone.Location.Y

            ' Only Y is changed, so the designer's X positions are kept.
            lblDDD.Location = New Point(lblDDD.Location.X, alturaLBL)
            txtDDD.Location = New Point(txtDDD.Location.X, alturaLBL)


            RetornoFunc = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetornoFunc
    End Function

    ''' <summary>
    ''' Returns the form to its state before a card is entered. It re-enables the fields and
    ''' checkboxes that FrmDisabled and CarregaNumero disable, clears ticket data and arzGerado,
    ''' removes the captured photo file and clears the grid.
    ''' </summary>
    Private Sub FrmErase()
        Try


            'Limpa foto
            If pboxFoto.Image IsNot Nothing Then pboxFoto.Image.Dispose()
            ' The image is disposed before the reference is dropped, so its resources are released
            ' now rather than at finalization.
            pboxFoto.Image = Nothing

            'Edit
            txtFidelidade.Text = Nothing
            txtFidelidadeCopia.Text = Nothing
            txtRG.Text = Nothing
            txtRG.Enabled = True
            txtNome.Text = Nothing
            txtNome.Enabled = True
            txtNascimento.Text = Nothing
            txtNascimento.Enabled = True
            txtUltimaVisita.Text = Nothing
            txtDDD.Text = Nothing
            txtDDD.Enabled = True
            txtTelefone.Text = Nothing
            txtTelefone.Enabled = True
            txtEmail.Text = Nothing
            txtEmail.Enabled = True


            chkCobrarConsumacao.Checked = False
            chkCobrarConsumacao.Enabled = True
            chkHomem.Checked = False
            chkHomem.Enabled = True
            chkMulher.Checked = False
            chkMulher.Enabled = True

            txtConsumHomem.Text = Nothing
            txtConsumMulher.Text = Nothing

            'Ingresso
            txtCodigoIngresso.Text = Nothing
            txtNomeIngresso.Text = Nothing
            ' A Tag of 0 means no ticket is resolved. txtCodigoIngresso_TextChanged uses the same
            ' value.
            txtNomeIngresso.Tag = 0

            'Ingresso Gerado
            txtIngressoGerado.Text = Nothing
            txtNomeIngressoGerado.Text = Nothing
            txtNomeIngressoGerado.Tag = 0

            ' Cleared so one card's found status does not carry into the next card's lookup.
            arzGerado = False
            LimpaeFoco(txtCartao, True)


            ' With photo mode on, the photo box replaces the grid. With it off, the visibility of
            ' both is left unchanged.
            If Config.Config_Cartao_Foto_Portaria Then
                If pboxFoto.Image IsNot Nothing Then
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                End If

                pboxFoto.Visible = True
                GridControl1.Visible = False
            End If


            ' The inner Try keeps a failed delete, such as a file in use, from stopping the grid
            ' and sócio torcedor reset that follow.
            Try
                'Apaga arquivo camera
                If System.IO.File.Exists("c:\ms\misterchefnet\foto.jpg") = True Then
                    System.IO.File.Delete("c:\ms\misterchefnet\foto.jpg")
                End If
            Catch ex As Exception

            End Try

            'Grid
            GridControl1.DataSource = Nothing

            'Reinicia sócio torcedor caso exista
            If (ComCLS.VerificarSocioTorcedor()) Then
                Call ComCLS.SocioTorcedor.ReiniciaSocioTorcedor()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Locks RG and the sex checkboxes, then checks the required fields in a fixed order that
    ''' depends on the phone-search mode. Each empty field triggers FrmEvento and LimpaeFoco, so the
    ''' last empty field checked is the last one handed to LimpaeFoco. txtFidelidade is checked last
    ''' in both modes. For example, with phone search off and Email and Nome empty, txtEmail goes
    ''' first and txtNome last.
    ''' </summary>
    Private Sub FrmDisabled()
        Try
            txtRG.Enabled = False
            Dim FaltaPreencher As Boolean = False
            chkHomem.Enabled = False
            chkMulher.Enabled = False

            If Not Config.Config_Cartao_Busca_Telefone_Portaria Then
                If txtEmail.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtEmail, False)
                    FaltaPreencher = True
                End If
                If txtDDD.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtDDD, False)
                    FaltaPreencher = True
                End If
                If txtTelefone.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtTelefone, False)
                    FaltaPreencher = True
                End If
                If txtNascimento.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtNascimento, False)
                    FaltaPreencher = True
                End If
                If txtNome.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtNome, False)
                    FaltaPreencher = True
                End If
                If txtRG.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtRG, False)
                    FaltaPreencher = True
                End If
                If txtFidelidade.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtFidelidade, False)
                    FaltaPreencher = True
                End If


            Else

                If txtEmail.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtEmail, False)
                    FaltaPreencher = True
                End If
                If txtRG.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtRG, False)
                    FaltaPreencher = True
                End If
                If txtNascimento.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtNascimento, False)
                    FaltaPreencher = True
                End If
                If txtDDD.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtDDD, False)
                    FaltaPreencher = True
                End If
                If txtTelefone.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtTelefone, False)
                    FaltaPreencher = True
                End If
                If txtNome.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtNome, False)
                    FaltaPreencher = True
                End If
                If txtFidelidade.Text = vbNullString Then
                    Call FrmEvento()
                    Call LimpaeFoco(txtFidelidade, False)
                    FaltaPreencher = True
                End If

            End If


            ' Only when no field was empty. chkCobrarConsumacao is still enabled only if no card
            ' record locked it in CarregaNumero; otherwise the next target is txtCodigoIngresso.
            If Not FaltaPreencher Then
                'Nenhum campo em branco
                If chkCobrarConsumacao.Enabled Then
                    Call FrmEvento()
                    Call LimpaeFoco(chkCobrarConsumacao, False)
                Else
                    Call FrmEvento()
                    Call LimpaeFoco(txtCodigoIngresso, False)
                End If



            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtCartao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCartao.KeyDown
        Try
            If e.KeyValue = Keys.Enter Then
                ' The card box is disabled before the lookup so the number cannot change while it
                ' is checked. CarregaNumero(True) then runs the full path, including filling the
                ' fields.
                txtCartao.Enabled = False
                e.Handled = False
                Call CarregaNumero(True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rejections follow in order: blank, zero, already paid, blocked, outside the number range,
    ''' already passed and not generated. Each one shows a message, passes txtCartao to LimpaeFoco
    ''' and returns True, so True does not mean the card was accepted. Only a missing ticket history
    ''' or an exception returns False. With CampoTexto False, the checks and lookup run but no field
    ''' is filled.
    ''' </summary>
    Private Function CarregaNumero(ByVal CampoTexto As Boolean) As Boolean
        Try

            ' Blank or whitespace-only input returns with no message.
            If Trim(txtCartao.Text) = "" Then
                Call LimpaeFoco(txtCartao, True)
                Return True
            Else

                'Nulo
                If C_dblCampo(txtCartao.Text) = 0 Then
                    MsgBox("Cartão zero inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Call LimpaeFoco(txtCartao, True)
                    Return True
                End If
                'Pago
                If Config.Config_Cartao_Bloquear_Apos_Venda Then
                    ' The paid-card check runs only when cards are locked after sale. The blocked
                    ' check below always runs.
                    If ComCLS.ValidaNumeroPago(Config.ConexaoDados, C_dblCampo(txtCartao.Text)) Then
                        MsgBox("Cartão já utilizado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Call LimpaeFoco(txtCartao, True)
                        Return True
                    End If
                End If
                'Bloqueado
                If ComCLS.ValidaNumeroBloqueado(Config.ConexaoDados, C_dblCampo(txtCartao.Text)) Then
                    MsgBox("Cartão bloqueado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Call LimpaeFoco(txtCartao, True)
                    Return True
                End If

                'Range Inicial e Final
                If CDbl2(Config.Config_Cartao_Numeracao_Final) > 0 Then
                    ' The range applies only when the final number is above zero, and both bounds
                    ' are inclusive. For example, with inicial 100 and final 500, cards 99 and 501
                    ' are rejected while 100 and 500 pass.
                    If CDbl2(C_dblCampo(txtCartao.Text)) < CDbl2(Config.Config_Cartao_Numeracao_Inicial) Or CDbl2(C_dblCampo(txtCartao.Text)) > CDbl2(Config.Config_Cartao_Numeracao_Final) Then
                        MsgBox("Cartão fora da numeração permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Call LimpaeFoco(txtCartao, True)
                        Return True
                    End If
                End If

                'Statos
                If ComCLS.ProcuraCampos("Nome Cliente", "Homem", "Consumação", "Valor Consumação Homem", "Valor Consumação Mulher", "Passou Portaria", "", "", "", "", ConexaoFuncoesDados, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & C_numCampo(C_dblCampo(txtCartao.Text), False), False) Then

                    ' The stored procedure fills ComCLS.Retorno1 to Retorno6 in the order the
                    ' fields are named. The code below reads them by position: 1 name, 2 Homem, 3
                    ' Consumação, 4 and 5 the consumption values, 6 Passou Portaria. Finding a
                    ' record marks the card as generated.
                    arzGerado = True

                    'Caso ja passou pela portaria
                    If CBool2(ComCLS.Retorno6) Then
                        MsgBox("Cartão " & txtCartao.Text & " já passou pela portaria !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        ' A card already through the portaria is refused, and its generated flag
                        ' is cleared.
                        arzGerado = False
                        Call LimpaeFoco(txtCartao, True)
                        Return True
                    End If

                Else
                    'Cartão não gerado pelo Mister Chef
                    If Config.Config_Cartao_Necessario_Gerar_Cartoes Then
                        ' A card with no record is refused only when cards must be generated.
                        ' Otherwise, with CampoTexto True, ConfigValor supplies defaults and the
                        ' function returns before the record-based fill.
                        MsgBox("Este cartão não foi gerado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Call LimpaeFoco(txtCartao, True)
                        Return True
                    End If

                    If CampoTexto Then
                        'Precisa definir parametro 0 . . .
                        Call ConfigValor()
                        Return True
                    End If

                End If

                ' Stops here after the checks when the caller asked not to fill fields.
                If Not CampoTexto Then Return True

                txtNome.Text = ComCLS.Retorno1

                chkCobrarConsumacao.Checked = CBool2(ComCLS.Retorno3)
                ' Locked to the stored setting. This keeps it enabled only for cards with no
                ' record, which FrmDisabled relies on to choose its next field.
                chkCobrarConsumacao.Enabled = False
                txtConsumHomem.Text = FormataPreco(ComCLS.Retorno4)
                txtConsumMulher.Text = FormataPreco(ComCLS.Retorno5)

                'Sexo
                If CBool2(ComCLS.Retorno2) Then
                    ' Exactly one box ends up checked: Homem when Retorno2 is true, Mulher
                    ' otherwise.
                    chkHomem.Checked = True
                    chkMulher.Checked = False
                Else
                    chkHomem.Checked = False
                    chkMulher.Checked = True
                End If


                'Se o cartao foi gerado exibe o ingresso no historico do cartao
                If ComCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Ingresso", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" And txtIngressoGerado.Visible = True Then

                    'ingresso gerado
                    If arzGerado Then
                        'Carrega historico do ingresso gerado
                        If Not ComCLS.ProcuraCampoBD5("Código Produto", "Nome Produto", "Preço", "", "", Config.ConexaoDados, "SELECT * FROM [Movimentação] WHERE [Mesa] = " & C_numCampo(txtCartao.Text, False) & " AND [Gerado] = 1", False) Then
                            ' The Movimentação query with Gerado = 1 for this Mesa found no row.
                            ' The card is reset and False is returned.
                            Call LimpaeFoco(txtCartao, True)
                            Return False
                        End If

                        ' Retorno1 to Retorno3 now come from ProcuraCampoBD5, not the card lookup:
                        ' product code, name and price. The price is kept in the Tag.
                        txtIngressoGerado.Text = ComCLS.Retorno1

                        txtNomeIngressoGerado.Text = ComCLS.Retorno2
                        txtNomeIngressoGerado.Tag = ComCLS.Retorno3
                    End If
                End If

                ' Next field: fidelidade when RG is required; otherwise RG with phone search off,
                ' or Telefone with it on.
                If Config.Config_Cartao_RG_Obrigatorio_Portaria Then
                    'Carrega numero do fidelidade
                    Call LimpaeFoco(txtFidelidade, True)
                    Return True
                Else
                    If Not Config.Config_Cartao_Busca_Telefone_Portaria Then
                        Call LimpaeFoco(txtRG, True)
                        Return True
                    End If
                End If

                Call LimpaeFoco(txtTelefone, True)
                Return True
            End If

        Catch ex As Exception
            ' The function ends without a Return here, so it yields False.
            MsgBox(ex.Message)
            Call LimpaeFoco(txtCartao, True)
        End Try
    End Function
    ''' <summary>
    ''' Defaults for a card with no record: the consumption flag and values come from Config. The
    ''' next field follows the phone-search mode alone, not the RG-required flag. RetornoFunc is
    ''' never set, so it returns False, and CarregaNumero does not read the result.
    ''' </summary>
    Private Function ConfigValor() As Boolean
        Dim RetornoFunc As Boolean = False
        Try
            chkCobrarConsumacao.Checked = Config.Config_Cartao_Cobrar_Consumacao
            txtConsumHomem.Text = FormataPreco(Config.Config_ConsumacaoHomem)
            txtConsumMulher.Text = FormataPreco(Config.Config_ConsumacaoMulher)

            Call FrmEvento()
            If Not Config.Config_Cartao_Busca_Telefone_Portaria Then
                Call LimpaeFoco(txtRG, True)
            Else
                Call LimpaeFoco(txtTelefone, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetornoFunc
    End Function

    Private Sub FRM_Cadastro_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape goes to CloseFrm, which asks for confirmation before closing.
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CloseFrm()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = vbYes Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Cadastro_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Paint runs often, so the form is forced to maximized on each repaint. FrmLoading
            ' limits the initial LimpaeFoco on txtCartao to the first Paint after load.
            Me.WindowState = FormWindowState.Maximized
            If FrmLoading Then
                LimpaeFoco(txtCartao, False)
                FrmLoading = False
            End If
        Catch ex As Exception

        End Try


    End Sub
    Private Sub txtCodigoIngresso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIngresso.TextChanged

        Try
            ' Changing the ticket code drops the previously resolved name and Tag, so a new code
            ' never carries an old ticket.
            txtNomeIngresso.Tag = 0
            txtNomeIngresso.Text = Nullo
        Catch ex As Exception

        End Try
    End Sub
End Class
