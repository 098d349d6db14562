' Lets the user search for cards and change them, working with two grids. GridControl2 lists the
' cards and GridControl1 lists the paid ones, and both are filled from stored procedures, either
' filtered by the search box and criterion or unfiltered. Loading sets the error context, shows
' the operator, clears the counters, enables menus from the configuration flags, fills the totals
' and sets FrmLoading so the first Paint moves focus to the search box. Each menu action goes
' through EscolheOperacao. It copies the focused row of GridView2 into arzCartao, arzCliente and
' arzLojaCliente through SelectRow, opens the matching FuncoesDados screen, may reprint the card,
' and then reloads both grids and the totals.
Imports ClassesMisterChefNet

Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Indica que formulario esta aberto
    ''' </summary>
    Public Property FormAberto() As Boolean
        Get
            Return _formAberto
        End Get
        Set(ByVal value As Boolean)
            _formAberto = value
        End Set
    End Property

    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Raised before the skin registration and FrmLoad run, so the flag is already True
            ' even if either of them fails.
            FormAberto = True
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' FrmLoad returns False on any exception or when FrmTotaliza fails, and the form then
            ' closes before it is ever shown in use.
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function FrmLoad() As Boolean
        ' The result stays False unless every step reaches the end; an exception shows its message
        ' and leaves it False, which makes the Load handler close the form.
        FrmLoad = False

        Try
            ' Stores the form and executable names in shared fields of ClasseFuncoesGerais before
            ' any data call is made.
            ClasseFuncoesGerais.FormularioProgramaErro = "Procura Cartões Portaria"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'Capta o codigo do Garçom
            lblBarraOperador.Text = Configuracoes.Config.ConfigUsuarioNomeProvisorio
            ' The label shows the provisional user name while its Tag keeps the matching
            ' provisional code.
            lblBarraOperador.Tag = Configuracoes.Config.ConfigUsuarioCodigoProvisorio

            ' Counters and search box are cleared first; if setting index 0 changes the selection,
            ' the SelectedIndexChanged handler also switches the box to card formatting with a
            ' maximum length of 8.
            FrmErase()
            cboCriterioBusca.SelectedIndex = 0

            ' Both grids start empty; nothing is listed until the user filters or asks for all
            ' cards.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            ' The card-generation menu is enabled, with F11, only when the configuration flag is
            ' on.
            If Configuracoes.Config.Config_Cartao_Necessario_Gerar_Cartoes = False Then
                FuncoesDados.BloqueiaMenu(btnMenuGerarCartoes)
            Else
                FuncoesDados.DesbloqueiaMenu(btnMenuGerarCartoes, Shortcut.F11)
            End If

            ' The four prepaid-card menus follow one flag together; when enabled they get Ctrl+I,
            ' Ctrl+C and Ctrl+P, and the first has no shortcut.
            If Configuracoes.Config.Config_Cartao_Pre_Pago = False Then
                FuncoesDados.BloqueiaMenu(btnMenuCartaoPrePago)
                FuncoesDados.BloqueiaMenu(btnMenuConsultaSaldo)
                FuncoesDados.BloqueiaMenu(btnMenuLancaCredito)
                FuncoesDados.BloqueiaMenu(btnMenuAbaterProdutoCartao)
            Else
                FuncoesDados.DesbloqueiaMenu(btnMenuCartaoPrePago, Shortcut.None)
                FuncoesDados.DesbloqueiaMenu(btnMenuConsultaSaldo, Shortcut.CtrlI)
                FuncoesDados.DesbloqueiaMenu(btnMenuLancaCredito, Shortcut.CtrlC)
                FuncoesDados.DesbloqueiaMenu(btnMenuAbaterProdutoCartao, Shortcut.CtrlP)
            End If

            'Preenche contadores do formulario         
            If FrmTotaliza() = False Then
                FrmLoad = False : Exit Function
            End If


            ' FrmLoading is read by the Paint handler, which moves focus once and then clears it.
            Timer1.Enabled = True
            FrmLoading = True
            FrmLoad = True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub GridView2_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        Try

            ' For the Bloqueado column, a DBNull cell is written back as False in the row, so
            ' later reads of that cell see a Boolean instead of DBNull.
            Dim TESTEP As Object = GridView2.GetRowCellValue(e.RowHandle, e.Column)
            If e.Column.FieldName = "Bloqueado" Then
                If IsDBNull(TESTEP) = True Then
                    GridView2.SetRowCellValue(e.RowHandle, e.Column, False)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub RowErase()
        Try
            'Resseta os arrays que guardam a linha corrente na grade
            arzCartao = Nullo
            arzCliente = Nullo
            arzLojaCliente = Nullo


        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmErase()

        Try
            'Limpa formulario
            txtDigiteAqui.Text = Nullo
            txtTotalCartoes.Text = Nullo
            txtMulheres.Text = Nullo
            txtMulheresSC.Text = Nullo
            txtHomens.Text = Nullo
            txtHomensSC.Text = Nullo

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When the search box has text, the load is handed to FiltraGrade and True is returned
    ''' whatever FiltraGrade reports. Otherwise both grids are loaded unfiltered. Exibe only
    ''' controls whether the "no records" message is shown.
    ''' </summary>
    Private Function GridLoad(ByVal Exibe As Boolean) As Boolean
        GridLoad = False
        'Executa a rotina de carregamento da grade do modulo

        Try

            'Carrega grade


            If txtDigiteAqui.Text <> "" Then
                FiltraGrade(Exibe)
                GridLoad = True : Exit Function
            End If

            'Começa da estaca zero
            If FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl2, "Execute Procura_Cartoes_Carrega_Grade", False) = False Then
                GridLoad = False : Exit Function
            End If

            'Carrega grade
            If FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl1, "Execute Procura_Cartoes_Pagos_Carrega_Grade", False) = False Then
                GridLoad = False : Exit Function
            End If

            'Verifica se tem valor
            If GridView2.RowCount = 0 And GridView1.RowCount = 0 Then
                If Exibe = True Then MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtDigiteAqui, False)

                Exit Function
            End If

            'Se tem leva foco para a grade
            FuncoesDados.LimpaeFoco(GridControl2, False)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            ' Delete on the card grid runs the same elimination path as the menu item; Handled
            ' stays False, so the key is not marked as consumed.
            If e.KeyCode = Keys.Delete Then
                EscolheOperacao("Eliminar")
                e.Handled = False : Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes the form only while btnFim is enabled, and like btnFim it first sets
            ' ComCLS.FrmVenda to "Cartão".
            If e.KeyCode = Keys.Escape And btnFim.Enabled = True Then
                FuncoesDados.ComCLS.FrmVenda = "Cartão"
                e.Handled = False
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FuncoesDados.ComCLS.FrmVenda = "Cartão"
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Procura_Cartoes_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            ' Every paint maximizes the window; only the first paint after FrmLoad moves focus to
            ' the search box, because FrmLoading is cleared right after.
            WindowState = FormWindowState.Maximized
            If FrmLoading = True Then
                'Afasta o foco dos botões 
                FuncoesDados.LimpaeFoco(txtDigiteAqui, False)


                FrmLoading = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltar.Click
        Try
            ' The button and Enter in the search box both call FiltraGrade with True, so an empty
            ' result shows the message.
            FiltraGrade(True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDigiteAqui_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDigiteAqui.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade(True)
                e.Handled = False : Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodos.Click
        Try
            If MsgBox("Carregar todos os cartões ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                ' Called before GridLoad because GridLoad filters whenever the search box has
                ' text; the unfiltered load happens only if the box is empty at that point.
                FuncoesDados.LimpaeFoco(txtDigiteAqui, True)

                GridLoad(True)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Function FiltraGrade(ByVal Exibe As Boolean) As Boolean
        ' Both procedures get the same three parameters: the criterion text, the search value and
        ' a Boolean. At index 0 the value goes through crtNumero with False. Any other criterion
        ' sends the text wrapped in percent signs, so typing 12 sends crtTexto("%12%"), with True.
        ' An empty box asks before loading everything, and No returns False.
        FiltraGrade = False
        FuncoesDados.FrmEvento()
        Dim SqlUltimos As String
        Dim SqlPagos As String

        Try

            If txtDigiteAqui.Text <> "" Then
                If cboCriterioBusca.SelectedIndex = 0 Then
                    SqlUltimos = "Execute Procura_Cartoes_Filtra_Grade "
                    SqlUltimos = SqlUltimos & crtTexto(cboCriterioBusca.Text)
                    SqlUltimos = SqlUltimos & "," & crtNumero(txtDigiteAqui.Text)
                    SqlUltimos = SqlUltimos & "," & crtBooleano(False)

                    SqlPagos = "Execute Procura_Cartoes_Pagos_Filtra_Grade "
                    SqlPagos = SqlPagos & crtTexto(cboCriterioBusca.Text)
                    SqlPagos = SqlPagos & "," & crtNumero(txtDigiteAqui.Text)
                    SqlPagos = SqlPagos & "," & crtBooleano(False)
                Else
                    SqlUltimos = "Execute Procura_Cartoes_Filtra_Grade "
                    SqlUltimos = SqlUltimos & crtTexto(cboCriterioBusca.Text)
                    SqlUltimos = SqlUltimos & "," & crtTexto("%" & txtDigiteAqui.Text & "%")
                    SqlUltimos = SqlUltimos & "," & crtBooleano(True)

                    SqlPagos = "Execute Procura_Cartoes_Pagos_Filtra_Grade "
                    SqlPagos = SqlPagos & crtTexto(cboCriterioBusca.Text)
                    SqlPagos = SqlPagos & "," & crtTexto("%" & txtDigiteAqui.Text & "%")
                    SqlPagos = SqlPagos & "," & crtBooleano(True)
                End If

            Else

                ' Answering No leaves both grids and the counters as they were.
                If MsgBox("Carregar todos os cartões ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                    Exit Function
                End If

                SqlUltimos = "Execute Procura_Cartoes_Carrega_Grade"

                SqlPagos = "Execute Procura_Cartoes_Pagos_Carrega_Grade"
            End If

            'Carrega grade
            If FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl2, SqlUltimos, False) = False Then
                FiltraGrade = False : Exit Function
            End If

            'Carrega grade
            If FuncoesDados.GridLoadModulo(Configuracoes.Config.ConexaoDados, GridControl1, SqlPagos, False) = False Then
                FiltraGrade = False : Exit Function
            End If

            ' When both grids are empty the function returns False, with the message only when
            ' Exibe is True.
            If GridView2.RowCount = 0 And GridView1.RowCount = 0 Then
                If Exibe = True Then MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)

                FuncoesDados.LimpaeFoco(txtDigiteAqui, False)

                Exit Function
            End If

            'Se tem leva foco para a grade
            FuncoesDados.LimpaeFoco(GridControl2, False)

            FiltraGrade = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Private Sub cboCriterioBusca_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCriterioBusca.SelectedIndexChanged
        Try
            ' Index 0 uses card formatting with at most 8 characters; every other criterion uses
            ' SomenteNumeros formatting with up to 50. Either way the box gets focus through
            ' LimpaeFoco with True.
            Select Case cboCriterioBusca.SelectedIndex
                Case 0
                    txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cartao
                    txtDigiteAqui.MaxLength = 8
                    FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
                Case Else
                    txtDigiteAqui.Formatacao = Controles.TextoNumerico.TipoFormatacao.SomenteNumeros
                    txtDigiteAqui.MaxLength = 50
                    FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
            End Select

        Catch
        End Try
    End Sub
    Private Function SelectRow() As Boolean
        ' Reads only GridView2, the card grid. It returns False when the grid has no data rows,
        ' when the focused handle is negative (no data row focused), or when the Cartão cell is
        ' blank.
        SelectRow = False

        RowErase()

        Try

            If GridView2.DataRowCount <= 0 Then
                SelectRow = False : Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                SelectRow = False : Exit Function
            End If

            ' Display text is read, not the raw value, so these fields hold the cell as the grid
            ' formats it.
            arzCartao = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Cartão")
            arzCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            arzLojaCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja Cliente")

            If arzCartao = "" Then
                SelectRow = False : Exit Function
            End If

            SelectRow = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMenuElimina_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuElimina.ItemClick
        Try

            EscolheOperacao("Eliminar")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMudarSexo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMudarSexo.ItemClick
        Try

            EscolheOperacao("Mudar Sexo")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuBloquear_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuBloquear.ItemClick
        Try

            EscolheOperacao("Bloquear")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMudarConsumacao_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMudarConsumacao.ItemClick
        Try

            EscolheOperacao("Mudar Consumo")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuTirarConsumacao_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTirarConsumacao.ItemClick
        Try

            EscolheOperacao("Tirar Consumo")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLimite_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimite.ItemClick
        Try

            EscolheOperacao("Mudar Limite")

        Catch ex As Exception

        End Try
    End Sub

    Private Function EscolheOperacao(ByVal TelaTP As String) As Boolean
        ' Labels are compared in lower case, so the callers' capitalisation does not matter. If a
        ' screen returns False the function stops before any reprint or reload. A label matching
        ' no branch goes straight to the reload.
        EscolheOperacao = False
        Dim arzChoice As Boolean = True

        Try
            If SelectRow() = False Then
                EscolheOperacao = False : Exit Function
            End If

            If LCase(TelaTP) = "eliminar" Then
                If FuncoesDados.TelaEliminaCartao(arzCartao) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If

            If LCase(TelaTP) = "mudar sexo" Then
                If FuncoesDados.TelaMudaSexo(arzCartao) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If

            If LCase(TelaTP) = "bloquear" Then
                If FuncoesDados.TelaBloquearCartao(arzCartao) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If

            If LCase(TelaTP) = "mudar consumo" Then
                ' The same screen handles both consumption and limit changes; False here selects
                ' consumption and True, in the "mudar limite" branch, selects the limit.
                If FuncoesDados.TelaMudaLimiteConsumacao(arzCartao, False) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If

            If LCase(TelaTP) = "tirar consumo" Then

                ' If the focused row's Consumação is already False, a warning is shown and the
                ' function ends without opening the screen or reloading.
                If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Consumação") = False Then
                    MsgBox("Este cartão ja esta sem consumação !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                If FuncoesDados.TelaTiraConsumacao(arzCartao) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If
            If LCase(TelaTP) = "mudar limite" Then
                If FuncoesDados.TelaMudaLimiteConsumacao(arzCartao, True) = False Then
                    EscolheOperacao = False : Exit Function
                End If
            End If

            'caso seja essas pinturas, então fazer a impressão do cartão no Zebra
            If LCase(TelaTP) = "mudar sexo" Or LCase(TelaTP) = "mudar consumo" Or LCase(TelaTP) = "tirar consumo" Then

                If FuncoesDados.ComCLS.CampoRetornoINI("Cadastro Portaria", "Imprime", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then


                    'Traz os campos[Nome Cliente].[Valor Consumação],[Preço]  referente ao cartao  que esta sendo gerado            
                    If FuncoesDados.ComCLS.ProcuraCampoBD5("Nome Cliente", "Valor Consumação", "Preço", "", "", Configuracoes.Config.ConexaoDados, "SELECT G.[Nome Cliente], G.[Valor Consumação], M.[Preço] " & _
                       "FROM [Cartoes Gerados] G LEFT OUTER JOIN [Movimentação] M ON G.[Cartão] = M.[Mesa] AND M.[Preço] <> 0 " & _
                       "WHERE G.[Cartão] = " + FuncoesDados.crtNumero(arzCartao) + " " & _
                       "ORDER BY M.[Data/Hora]", False) = False Then
                        Exit Function
                    End If

                    ' A failed query or print ends the function without reloading the grids or the
                    ' totals.
                    If FuncoesDados.ComCLS.ZebraImprimeCartao(Configuracoes.Config.ConexaoDados, "CODIGO BARRAS", "C:\ms\misterchefnet\misterchefnet.ini", _
                                                              FuncoesDados.ComCLS.Retorno1, FuncoesDados.ComCLS.Retorno2, FuncoesDados.ComCLS.Retorno3, arzCartao, Now, Configuracoes.Config.ConfigUsuarioNome) = False Then
                        Exit Function

                    End If


                End If
            End If

            ' After an elimination the grids reload with the current search and without the "no
            ' records" message. The removed card may have been the only match. Other operations
            ' set the criterion to card and the text to the card just handled, so the reload shows
            ' that card.
            If LCase(TelaTP) = "eliminar" Then
                arzChoice = False
            Else
                cboCriterioBusca.SelectedIndex = 0
                ' The text is assigned after the index change because the SelectedIndexChanged
                ' handler calls LimpaeFoco on this box.
                txtDigiteAqui.Text = arzCartao
            End If

            If GridLoad(arzChoice) = False Then
                EscolheOperacao = False : Exit Function
            End If

            'Preenche contadores do formulario         
            If FrmTotaliza() = False Then
                EscolheOperacao = False : Exit Function
            End If

            ' After an elimination searched by card number, the box gets LimpaeFoco with True,
            ' ready for the next card; every other case calls it with False.
            If LCase(TelaTP) = "eliminar" And cboCriterioBusca.SelectedIndex = 0 Then
                FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
                EscolheOperacao = True : Exit Function
            End If

            FuncoesDados.LimpaeFoco(txtDigiteAqui, False)
            EscolheOperacao = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Private Function FrmTotaliza() As Boolean
        FrmTotaliza = False
        'Preenche totalizadores do formulario

        Try

            ' One procedure call returns six fields, passing the portaria-registration flag. The
            ' names map in order to Retorno1 to Retorno6. For example, "Homens Sem Consumação" is
            ' fifth, so Retorno5 fills txtHomensSC.
            If FuncoesDados.ComCLS.ProcuraCampos("Total", "Mulheres", "Mulheres Sem Consumação", "Homens", "Homens Sem Consumação", "Pagos", "", "", "", "", Configuracoes.Config.ConexaoDados, "Execute Procura_Cartoes_Totais " & crtBooleano(Configuracoes.Config.Config_Cartao_Cadastro_Portaria), False) = False Then
                FrmTotaliza = True : Exit Function
            End If

            txtTotalCartoes.Text = FuncoesDados.ComCLS.Retorno1
            txtMulheres.Text = FuncoesDados.ComCLS.Retorno2
            txtMulheresSC.Text = FuncoesDados.ComCLS.Retorno3
            txtHomens.Text = FuncoesDados.ComCLS.Retorno4
            txtHomensSC.Text = FuncoesDados.ComCLS.Retorno5
            txtPagos.Text = FuncoesDados.ComCLS.Retorno6

            FrmTotaliza = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMenuGerarCartoes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGerarCartoes.ItemClick
        Try
            FuncoesDados.TelaIntervaloCartao()
        Catch ex As Exception

        Finally
            ' Focus returns to the search box even if the card-generation screen throws.
            FuncoesDados.LimpaeFoco(txtDigiteAqui, True)
        End Try
    End Sub

    Private Sub btnMenuImprimirCadastrados_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirCadastrados.ItemClick
        Try
            ImprimeLista()
        Catch ex As Exception

        End Try
    End Sub
End Class
