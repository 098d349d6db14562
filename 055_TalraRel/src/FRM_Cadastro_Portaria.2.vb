' Runs the gate registration screen, where an operator enters a card number and then completes or
' confirms the visitor's data. On load, LoadFrm enables menus from configuration flags and clears
' the form through FrmErase. Pressing Enter in the card box runs CarregaNumero, which validates
' the number and looks it up through a stored procedure. A found card fills the customer fields
' and sets the shared flag arzGerado; an unknown card gets the configured default consumption
' values. FrmLayout swaps the RG and telephone rows and the tab order depending on whether the
' gate searches by phone, and FrmErase resets fields and arzGerado between visitors.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Imports util = TalraRel.FuncoesDados

Imports System.IO

#End Region

Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Novo - Frm_Gerar_Cartoes "

    ''' <summary>
    ''' Form load entry point: when LoadFrm reports failure the form closes immediately, and any
    ''' exception raised here is swallowed without a message.
    ''' </summary>
    Private Sub FRM_Gerar_Cartoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If LoadFrm() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every setup step finishes; an exception shows its message and leaves
    ''' the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try

            ' Sets the screen and program names held on the shared util object before any other
            ' call, so later error reports from util carry this context.
            util.UsarCLS.FormularioProgramaErro = "Cadastro de Portaria"
            util.UsarCLS.ExeProgramaErro = "TalraRel"

            ' The card-generation menu gets the F5 shortcut only when cards must be generated
            ' beforehand; otherwise it is blocked.
            If util.UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = False Then
                util.BloqueiaMenu(PbMenuGerarCartoes)
            Else
                util.DesbloqueiaMenu(PbMenuGerarCartoes, Shortcut.F5)
            End If

            'apenas se for foto em portaria
            If util.UsarCLS.Config_Cartao_Foto_Portaria = False Then
                util.BloqueiaMenu(PbMenuCapturaFoto)
                util.BloqueiaMenu(PbMenuTestaCamera)
            Else

                util.DesbloqueiaMenu(PbMenuCapturaFoto, Shortcut.F10)    'tecla F10

                util.DesbloqueiaMenu(PbMenuTestaCamera, Shortcut.None)

            End If

            Me.VsTwain1.Register("LICENCIADO EXEMPLO", "licenca@empresa.example", "VINTASOFT_TWAIN_LICENSE_KEY")


            ' The operator's name is shown in the status bar, and their code is kept in its Tag.
            PBarraOperador.Text = util.UsarCLS.ConfigUsuarioNome
            PBarraOperador.Tag = util.UsarCLS.ConfigUsuarioCodigo

            ' Clearing runs before FrmLoading is set, so the form starts empty with focus
            ' requested on the card box.
            FrmErase()

            FrmLoading = True

            LoadFrm = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Repositions fields for the configured search mode and toggles optional rows from INI keys;
    ''' returns False and shows the message if anything throws.
    ''' </summary>
    Public Function FrmLayout() As Boolean
        FrmLayout = False
        Try
            Dim p1 As Point = lblRG.Location
            Dim p2 As Point = txtRG.Location

            Dim p3 As Point = lblTelefone.Location
            Dim p4 As Point = txtTelefone.Location

            Dim Y As Integer

            ' Phone-search mode puts the telephone row at y=64 near the top, with RG moved down to
            ' y=232. The other mode reverses this, and the tab order follows so the searched field
            ' comes right after the card and loyalty boxes.
            If util.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = True Then

                lblRG.Location = New Point(8, 232)
                txtRG.Location = New Point(80, 232)

                lblTelefone.Location = New Point(8, 64)
                txtTelefone.Location = New Point(80, 64)


                txtCartao.TabIndex = 0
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

                lblRG.Location = New Point(8, 64)
                txtRG.Location = New Point(80, 64)

                lblTelefone.Location = New Point(8, 232)
                txtTelefone.Location = New Point(80, 232)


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


            ' The default passed for "Exibe Visita" is "1" and for "Exibe Ingresso" is "0". The
            ' visit row follows only the INI value, while the generated-ticket row also requires
            ' card generation to be enabled.
            If util.UsarCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Visita", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" Then
                lblUltimaVisita.Visible = True
                txtUltimaVisita.Visible = True
            Else
                lblUltimaVisita.Visible = False
                txtUltimaVisita.Visible = False
            End If

            ' VB's And evaluates both sides, so the INI file is read even when card generation is
            ' off.
            If util.UsarCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Ingresso", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" And _
            util.UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                lblIngressoGerado.Visible = True
                txtIngressoGerado.Visible = True
                txtNomeIngressoGerado.Visible = True
                ' Showing the ticket row adds 40 pixels to the panel (414 to 454), and the button
                ' moves down by the same 40 (445 to 485) so it stays 31 pixels below the panel's
                ' height.
                PanelControl1.Height = 454
                PowerButton4.Location = New System.Drawing.Point(23, 485)
            Else
                lblIngressoGerado.Visible = False
                txtIngressoGerado.Visible = False
                txtNomeIngressoGerado.Visible = False
                PanelControl1.Height = 414
                PowerButton4.Location = New System.Drawing.Point(23, 445)
            End If

            ' DDD is aligned to the telephone's final Y after the swap, e.g. y=64 in phone mode
            ' and y=232 otherwise.
            Y = txtTelefone.Location.Y
            lblDDD.Location = New Point(lblDDD.Location.X, Y)
            txtDDD.Location = New Point(txtDDD.Location.X, Y)


            FrmLayout = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the screen only after the operator confirms with Yes.
    ''' </summary>
    Private Sub PbMenuCancelaOperacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelaOperacao.Click
        Try
            If MsgBox("Cancelar os dados da tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, util.UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                FrmErase()
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resets every field to a new-visitor state and re-enables the inputs that FrmDisabled and
    ''' CarregaNumero lock.
    ''' </summary>
    Private Sub FrmErase()
        Try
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
            txtCodigoIngresso.Text = Nothing
            txtNomeIngresso.Text = Nothing
            ' The Tags on the ticket name boxes go back to 0 because CarregaNumero stores the
            ' generated ticket's price in txtNomeIngressoGerado.Tag.
            txtNomeIngresso.Tag = 0
            txtIngressoGerado.Text = Nothing
            txtNomeIngressoGerado.Text = Nothing
            txtNomeIngressoGerado.Tag = 0

            ' Clears the shared flag so a ticket lookup for the next card cannot act on the
            ' previous card's state.
            arzGerado = False

            util.LimpaeFoco(txtCartao, True)

            If util.UsarCLS.Config_Cartao_Foto_Portaria = True Then
                ' The old image is disposed before the reference is dropped, releasing its
                ' resources. The picture box is shown again in place of the grid.
                If Not pboxFoto.Image Is Nothing Then
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                End If
                pboxFoto.Visible = True
                GridControl1.Visible = False
            End If

            'delete da foto temporaria no path
            Try
                If File.Exists("c:\ms\misterchefnet\foto.jpg") Then
                    File.Delete("c:\ms\misterchefnet\foto.jpg")
                End If
            Catch ex As Exception
            End Try

            GridControl1.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the identity fields after they are confirmed, then directs focus to the first data
    ''' field still empty or, when everything is filled, to the next step.
    ''' </summary>
    Private Sub FrmDisabled()
        Try
            txtRG.Enabled = False

            Dim Res As Boolean = False

            chkHomem.Enabled = False
            chkMulher.Enabled = False

            ' Each empty field triggers a LimpaeFoco call, so the field checked last among the
            ' empty ones is the final target. Fidelidade is checked last in both branches. In the
            ' RG mode the checks run in reverse tab order.
            If util.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = False Then

                If txtEmail.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtEmail, False)
                    Res = True
                End If

                If txtDDD.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtDDD, False)
                    Res = True
                End If

                If txtTelefone.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtTelefone, False)
                    Res = True
                End If

                If txtNascimento.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtNascimento, False)
                    Res = True
                End If

                If txtNome.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtNome, False)
                    Res = True
                End If

                If txtRG.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtRG, False)
                    Res = True
                End If

                If txtFidelidade.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtFidelidade, False)
                    Res = True
                End If

            Else

                If txtEmail.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtEmail, False)
                    Res = True
                End If

                If txtRG.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtRG, False)
                    Res = True
                End If

                If txtNascimento.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtNascimento, False)
                    Res = True
                End If

                If txtDDD.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtDDD, False)
                    Res = True
                End If

                If txtTelefone.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtTelefone, False)
                    Res = True
                End If

                If txtNome.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtNome, False)
                    Res = True
                End If

                If txtFidelidade.Text = "" Then
                    util.FrmEvento()
                    util.LimpaeFoco(txtFidelidade, False)
                    Res = True
                End If

            End If

            ' With nothing missing, focus goes to the consumption checkbox. CarregaNumero disables
            ' that checkbox for a found card, and in that case focus goes to the ticket code
            ' instead.
            If Res = False Then

                If chkCobrarConsumacao.Enabled = True Then
                    util.FrmEvento()
                    util.LimpaeFoco(chkCobrarConsumacao, False)
                Else
                    util.FrmEvento()
                    util.LimpaeFoco(txtCodigoIngresso, False)
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter disables the card box before the lookup, so a repeated Enter cannot start a second
    ''' lookup on the same number.
    ''' </summary>
    Private Sub txtCartao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCartao.KeyDown
        Try

            If e.KeyValue = Keys.Enter Then
                txtCartao.Enabled = False
                e.Handled = False
                CarregaNumero(True)
                Exit Sub
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Validates the card number in a fixed order: blank, zero, already paid (only if configured),
    ''' blocked, then range. Each rejection shows a message and returns focus to the card box. With
    ''' CampoTexto False it stops after validation and lookup, returning True without filling any
    ''' fields.
    ''' </summary>
    Private Function CarregaNumero(ByVal CampoTexto As Boolean) As Boolean
        CarregaNumero = False
        Try

            If Trim(txtCartao.Text) = "" Then
                util.LimpaeFoco(txtCartao, True)
                Exit Function
            Else

                If util.C_dblCampo(txtCartao.Text) = 0 Then
                    MsgBox("Cartão zero inválido !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                    util.LimpaeFoco(txtCartao, True)
                    Exit Function
                End If

                If util.UsarCLS.Config_Cartao_Bloquear_Apos_Venda = True Then
                    If util.UsarCLS.ValidaNumeroPago(util.UsarCLS.ConexaoDados, util.C_dblCampo(txtCartao.Text)) = True Then
                        MsgBox("Cartão já utilizado !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                        util.LimpaeFoco(txtCartao, True)
                        Exit Function
                    End If
                End If

                If util.UsarCLS.ValidaNumeroBloqueado(util.UsarCLS.ConexaoDados, util.C_dblCampo(txtCartao.Text)) = True Then
                    MsgBox("Cartão bloqueado !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                    util.LimpaeFoco(txtCartao, True)
                    Exit Function
                End If

                ' The range applies only when the final number is above 0. For example, with 100
                ' to 500, cards 99 and 501 are rejected and 250 passes; with a final of 0, any
                ' number is accepted.
                If util.CDbl2(util.UsarCLS.Config_Cartao_Numeracao_Final) > 0 Then

                    If util.CDbl2(util.C_dblCampo(txtCartao.Text)) < util.CDbl2(util.UsarCLS.Config_Cartao_Numeracao_Inicial) Or _
                    util.CDbl2(util.C_dblCampo(txtCartao.Text)) > util.CDbl2(util.UsarCLS.Config_Cartao_Numeracao_Final) Then
                        MsgBox("Cartão fora da numeração permitida !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                        util.LimpaeFoco(txtCartao, True)
                        Exit Function
                    End If

                End If

                ' The values are read back below by position: Retorno6 is tested as the
                ' passed-gate flag, Retorno1 fills the name, Retorno2 the sex, Retorno3 the charge
                ' flag, and Retorno4 and Retorno5 the two consumption amounts.
                If util.UsarCLS.ProcuraCampos("Nome Cliente", "Homem", "Consumação", "Valor Consumação Homem", "Valor Consumação Mulher", "Passou Portaria", "", "", "", "", util.ConexaoFuncoesDados, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " + util.C_numCampo(util.C_dblCampo(txtCartao.Text), False), False) = True Then

                    arzGerado = True

                    ' A card already through the gate is rejected, and arzGerado is cleared again
                    ' so the rejected card leaves no state behind.
                    If util.CBool2(util.UsarCLS.Retorno6) = True Then
                        MsgBox("Cartão " + txtCartao.Text + " já passou pela portaria !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                        arzGerado = False
                        util.LimpaeFoco(txtCartao, True)
                        Exit Function
                    End If

                Else

                    ' When cards must be generated first, an unknown number is refused. Otherwise
                    ' an unknown card gets the default values from ConfigValor and the function
                    ' returns False.
                    If util.UsarCLS.Config_Cartao_Necessario_Gerar_Cartoes = True Then
                        MsgBox("Este cartão não foi gerado !", MsgBoxStyle.Exclamation, util.UsarCLS.paf_nome)
                        util.LimpaeFoco(txtCartao, True)
                        Exit Function
                    End If

                    'campo numero
                    If CampoTexto = True Then
                        ConfigValor()
                        Exit Function
                    End If

                End If
            End If

            If CampoTexto = False Then
                CarregaNumero = True
                Exit Function
            End If

            txtNome.Text = util.UsarCLS.Retorno1
            chkCobrarConsumacao.Checked = util.CBool2(util.UsarCLS.Retorno3)

            ' A found card's charge setting comes from its record, so the checkbox is locked
            ' against edits.
            chkCobrarConsumacao.Enabled = False

            txtConsumHomem.Text = util.FormataPreco(util.UsarCLS.Retorno4)
            txtConsumMulher.Text = util.FormataPreco(util.UsarCLS.Retorno5)

            ' Exactly one sex box is checked, with male chosen when Retorno2 converts to True.
            If util.CBool2(util.UsarCLS.Retorno2) = True Then
                chkHomem.Checked = True
                chkMulher.Checked = False
            Else
                chkHomem.Checked = False
                chkMulher.Checked = True
            End If

            ' The generated ticket is fetched only when the INI flag is on, the ticket row is
            ' visible and the card was found. Its code, name and price fill the row.
            If util.UsarCLS.CampoRetornoINI("Cadastro Portaria", "Exibe Ingresso", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = "1" And _
            txtIngressoGerado.Visible = True Then
                If arzGerado = True Then
                    If util.UsarCLS.ProcuraCampoBD5("Código Produto", _
                                                    "Nome Produto", _
                                                    "Preço", "", "", _
                                                    util.UsarCLS.ConexaoDados, _
                                                    "SELECT * FROM [Movimentação] WHERE [Mesa] = " + util.C_numCampo(txtCartao.Text, False) + _
                                                    " AND [Gerado] = 1", False) = True Then
                        txtIngressoGerado.Text = util.UsarCLS.Retorno1
                        txtNomeIngressoGerado.Text = util.UsarCLS.Retorno2
                        txtNomeIngressoGerado.Tag = util.UsarCLS.Retorno3
                    Else
                        ' With no generated ticket row for the card, the function returns False
                        ' and leaves focus where it is.
                        CarregaNumero = False
                        Exit Function
                    End If
                End If
            End If

            ' Focus goes to the search field of the configured mode: RG normally, telephone in
            ' phone mode.
            If util.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = False Then
                util.LimpaeFoco(txtRG, True)
                CarregaNumero = True
            Else
                util.LimpaeFoco(txtTelefone, True)
                CarregaNumero = True
            End If

        Catch ex As Exception
            ' On an exception the message is shown and the operator is sent back to the card box.
            MsgBox(ex.Message)
            util.LimpaeFoco(txtCartao, True)
        End Try
    End Function

    ''' <summary>
    ''' Fills the consumption charge flag and the male and female amounts from configuration for a
    ''' card with no stored record. It then sends focus to the mode's search field.
    ''' </summary>
    Private Function ConfigValor() As Boolean
        ConfigValor = False
        Try
            chkCobrarConsumacao.Checked = util.UsarCLS.Config_Cartao_Cobrar_Consumacao

            txtConsumHomem.Text = util.FormataPreco(util.UsarCLS.Config_ConsumacaoHomem)
            txtConsumMulher.Text = util.FormataPreco(util.UsarCLS.Config_ConsumacaoMulher)

            util.FrmEvento()

            If util.UsarCLS.Config_Cartao_Busca_Telefone_Portaria = False Then
                util.LimpaeFoco(txtRG, True)
                Exit Function
            Else
                util.LimpaeFoco(txtTelefone, True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Both this menu item and the Escape key route through CloseFrm, so either way the operator
    ''' must confirm before the form closes.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFrm()
        Catch
        End Try
    End Sub

    Private Sub FRM_Cadastro_Portaria_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
                e.Handled = False
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form only on a Yes answer; any other answer leaves the screen untouched.
    ''' </summary>
    Private Sub CloseFrm()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, util.UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        Catch
        End Try
    End Sub

#End Region

End Class
