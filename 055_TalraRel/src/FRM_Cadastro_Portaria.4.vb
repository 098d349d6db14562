' Looks up a customer of the current store, shows the record on the gate form, handles a blocked
' customer and captures a photo through a TWAIN device. ProcuraPeloCliente queries the Clientes
' table and fills the shared Armazena fields. arzCampoTexto copies those fields into the controls,
' and ValidaBloqueado reads them to decide whether the customer may pass, so a lookup must succeed
' before either is called. The fidelity box, the RG box and the search menu all lead into these
' lookups. CapturaImagem only starts the device, and the PostScan handler saves the scanned image
' and displays it.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Variáveis Cliente "

    ''' <summary>
    ''' Resets every cached customer field so that a lookup that finds nothing never leaves the
    ''' previous customer's data behind. Exceptions are swallowed.
    ''' </summary>
    Private Sub LimpaArmazenaCliente()
        Try

            ArmazenaCodigo = Nothing
            ArmazenaRG = Nothing
            ArmazenaNome = Nothing
            ArmazenaNascimento = Nothing
            ArmazenaVisita = Nothing
            ArmazenaDDD = Nothing
            ArmazenaTelefone = Nothing
            ArmazenaEmail = Nothing
            ArmazenaHomem = Nothing
            ArmazenaCheque = False
            ArmazenaObsBloqueio = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears and re-enables the customer controls, and clears the fidelity box only when asked.
    ''' The fidelity box's own TextChanged handler passes False so that it does not wipe the code
    ''' being typed. With photos configured, it disposes the shown image to free it and puts the
    ''' picture box back in place of the photo grid, undoing the swap made in arzCampoTexto.
    ''' </summary>
    Private Sub LimpaTxtCliente(ByVal LimparFidelidade As Boolean)
        Try
            If LimparFidelidade Then
                txtFidelidade.Text = Nothing
            End If
            txtRG.Text = Nothing
            txtRG.Enabled = True
            txtNome.Text = Nothing
            txtNome.Enabled = True
            txtNascimento.Text = Nothing
            txtNascimento.Enabled = True
            txtUltimaVisita.Text = Nothing
            txtUltimaVisita.Enabled = True
            txtDDD.Text = Nothing
            txtDDD.Enabled = True
            txtTelefone.Text = Nothing
            txtTelefone.Enabled = True
            txtEmail.Text = Nothing
            txtEmail.Enabled = True
            chkHomem.Checked = False
            chkHomem.Enabled = True
            chkMulher.Checked = False
            chkMulher.Enabled = True
            If UsarCLS.Config_Cartao_Foto_Portaria Then
                If pboxFoto.Image IsNot Nothing Then
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                End If
                pboxFoto.Visible = True
                GridControl1.Visible = False
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one non-deleted customer of the configured store has Campo equal
    ''' to Criterio, and caches the first row's values. It returns False when nothing matches, the
    ''' operator cancels, or an exception is logged.
    ''' </summary>
    Private Function ProcuraPeloCliente(ByVal Campo As String, ByVal Criterio As String) As Boolean
        ProcuraPeloCliente = False
        Dim Linha As String

        UsarCLS.RotinaErro = "SelecionaRegistro"

        Try
            Dim TableCliente As DataSet

            ' Clearing happens before the query, so on a False result the cached fields hold their
            ' empty defaults rather than stale values.
            LimpaArmazenaCliente()

Loop1:
            Linha = "SELECT "
            Linha += vbTab + "* "
            Linha += "FROM "
            Linha += vbTab + "[Clientes] "
            Linha += "WHERE "
            ' Campo becomes a bracketed column name and Criterio a quoted literal with its single
            ' quotes doubled. For example, RG with 12'3 gives [RG] = '12''3'. The callers shown
            ' pass fixed column names.
            Linha += vbTab + "[" & Campo & "] = '" & Replace(Criterio, "'", "''") & "' AND [Loja] = " & UsarCLS.ConfigLoja & " AND [Deletado] = 0 "
            Linha += "ORDER BY "
            Linha += vbTab + "[Código Cliente]"
            TableCliente = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Linha, False)
            If TableCliente.Tables(0).Rows.Count = 0 Then
                Return False
            ElseIf TableCliente.Tables(0).Rows.Count > 1 And Campo = "Telefone" Then
                If Not TelaPesquisaCliente(Criterio, UsarCLS.ConfigLoja, False, "", "") Then
                    Return False
                End If
                Campo = "Código Cliente"
                Criterio = UsarCLS.ClienteNumeroCFG
                GoTo Loop1
            End If

            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Código Cliente")) Then
                ArmazenaCodigo = Convert.ToString(TableCliente.Tables(0).Rows(0)("Código Cliente"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("RG")) Then
                ArmazenaRG = Convert.ToString(TableCliente.Tables(0).Rows(0)("RG"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Nome Cliente")) Then
                ArmazenaNome = Convert.ToString(TableCliente.Tables(0).Rows(0)("Nome Cliente"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Data Nascimento")) Then
                ' A stored 01/01/1900 is treated as "no date" and shown blank. Any other value is
                ' reformatted as a short date in the current culture.
                If TableCliente.Tables(0).Rows(0)("Data Nascimento") = "01/01/1900" Then
                    ArmazenaNascimento = ""
                Else
                    ArmazenaNascimento = Convert.ToDateTime(TableCliente.Tables(0).Rows(0)("Data Nascimento")).ToShortDateString
                End If
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Última Visita")) Then
                If TableCliente.Tables(0).Rows(0)("Última Visita") = "01/01/1900" Then
                    ArmazenaVisita = ""
                Else
                    ArmazenaVisita = Convert.ToDateTime(TableCliente.Tables(0).Rows(0)("Última Visita")).ToShortDateString
                End If
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("DDD")) Then
                ArmazenaDDD = Convert.ToString(TableCliente.Tables(0).Rows(0)("DDD"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Telefone")) Then
                ArmazenaTelefone = Convert.ToString(TableCliente.Tables(0).Rows(0)("Telefone"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("e-mail")) Then
                ArmazenaEmail = Convert.ToString(TableCliente.Tables(0).Rows(0)("e-mail"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Homem")) Then
                ArmazenaHomem = Convert.ToString(TableCliente.Tables(0).Rows(0)("Homem"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Cheque Sem Fundo")) Then
                ' This flag is what ValidaBloqueado checks to decide whether to stop the customer.
                ArmazenaCheque = Convert.ToString(TableCliente.Tables(0).Rows(0)("Cheque Sem Fundo"))
            End If
            If Not IsDBNull(TableCliente.Tables(0).Rows(0)("Observação Bloqueio")) Then
                ArmazenaObsBloqueio = Convert.ToString(TableCliente.Tables(0).Rows(0)("Observação Bloqueio"))
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs Selecao, takes column Campo1 of the first row as bytes and decodes them into the
    ''' picture box. It returns False when there is no row or when an exception is shown in a
    ''' message box. The memory stream stays open because Image.FromStream needs its stream for as
    ''' long as the image is used.
    ''' </summary>
    Public Function ProcuraCampos1Figura(ByVal Campo1 As String, ByVal Conexao As String, ByVal Selecao As String, ByVal WebService As Boolean) As Boolean
        Dim Con As SqlConnection
        ProcuraCampos1Figura = False

        Try
            Con = New SqlConnection(Conexao)
            Dim Cmd As New SqlCommand(Selecao, Con)
            Con.Open()

            Dim Dr As SqlDataReader = Cmd.ExecuteReader
            If Not Dr.Read Then
                Return False
            End If

            Dim X As Byte()
            X = CType(Dr(Campo1), Byte())
            Dim ms As New System.IO.MemoryStream(X)
            pboxFoto.Image = System.Drawing.Image.FromStream(ms)

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Copies the cached customer into the controls, so it is only meaningful after a successful
    ''' ProcuraPeloCliente. With photos configured, it also loads every stored photo of the customer
    ''' into the grid.
    ''' </summary>
    Private Function arzCampoTexto() As Boolean
        arzCampoTexto = False
        Try

            ' The fidelity box is set first because its TextChanged handler clears the other
            ' controls. Filling them afterwards keeps the handler from wiping them.
            txtFidelidade.Text = ArmazenaCodigo
            txtRG.Text = ArmazenaRG
            txtNome.Text = ArmazenaNome
            txtNascimento.Text = ArmazenaNascimento
            txtUltimaVisita.Text = ArmazenaVisita
            txtDDD.Text = ArmazenaDDD
            txtTelefone.Text = ArmazenaTelefone
            txtEmail.Text = ArmazenaEmail

            ' Exactly one of the two sex boxes ends up checked. Any value other than true checks
            ' Mulher.
            If ArmazenaHomem Then
                chkHomem.Checked = True
                chkMulher.Checked = False
            Else
                chkHomem.Checked = False
                chkMulher.Checked = True
            End If

            'O Cliente possui foto no sistema (Banco de Fotos)
            If UsarCLS.Config_Cartao_Foto_Portaria Then
                'carrega as Fotos dele(s) no GRID
                'CARREGA GRID COM TODAS FOTOS DO CLIENTE
                GridControl1.DataSource = UsarCLS.CarregaGridTotal(UsarCLS.ConexaoDadosFotos, _
                "Execute Fotos_Select " & C_numCampo(ArmazenaCodigo, False) & "," & C_numCampo(UsarCLS.ConfigLoja, False), False).Tables(0)

                ' The grid replaces the picture box only when the stored procedure returned at
                ' least one photo row. Otherwise the picture box stays visible for a new capture.
                If GridView1.DataRowCount > 0 Then
                    'tabela com(s) foto(s) do cliente encontrado
                    pboxFoto.Visible = False
                    GridControl1.Visible = True
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Editing the code clears the displayed customer so the fields never show data for a different
    ''' code than the one typed.
    ''' </summary>
    Private Sub txtFidelidade_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFidelidade.TextChanged
        Try
            LimpaTxtCliente(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtFidelidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFidelidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Passing True makes a successful lookup fill the controls and lock the form.
                CarregaFidelidade(True)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the box is blank, or when the customer was found and is not blocked or was
    ''' unblocked. Every other path clears the customer and returns False. CampoTexto True fills the
    ''' controls and sends focus back to the fidelity box after a failure. False leaves the controls
    ''' untouched and sends focus to FocoObjeto.
    ''' </summary>
    Private Function CarregaFidelidade(ByVal CampoTexto As Boolean) As Boolean
        CarregaFidelidade = False
        Try
            If Trim(txtFidelidade.Text) = "" Then
                Return True
            End If

            ' A hit means this code is already inside with another card, and UsarCLS.Retorno1
            ' holds that card number for the message.
            If UsarCLS.ProcuraCampos1("Cartão", UsarCLS.ConexaoDados, "Execute Cadastro_Portaria_Verifica_Fidelidade " & C_numCampo(txtFidelidade.Text, False), False) Then
                MsgBox("Este cliente já está registrado na casa com o cartão: " & UsarCLS.Retorno1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaTxtCliente(True)
                If CampoTexto = False Then
                    FocoObjeto()
                Else
                    LimpaeFoco(txtFidelidade, False)
                End If
            ElseIf Not ProcuraPeloCliente("Código Cliente", txtFidelidade.Text) Then
                MsgBox("Código não cadastrado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaTxtCliente(True)
                If CampoTexto = False Then
                    FocoObjeto()
                Else
                    LimpaeFoco(txtFidelidade, False)
                End If
            Else
                If CampoTexto Then
                    arzCampoTexto()
                    FrmDisabled()
                End If
                ' A customer who stays blocked is cleared from the screen so the entry cannot
                ' continue with their data.
                If Not ValidaBloqueado() Then
                    LimpaTxtCliente(True)
                    LimpaeFoco(txtFidelidade, False)
                Else
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True at once for a customer without the cheque flag. A flagged customer passes only
    ''' if the operator answers Yes, the password screen succeeds and UsarCLS.DesbloqueiaCliente
    ''' succeeds for the current user and store. A No, any failure or an exception gives False.
    ''' </summary>
    Private Function ValidaBloqueado() As Boolean
        ValidaBloqueado = False
        Try
            If Not ArmazenaCheque Then
                Return True
            End If

            If Trim(ArmazenaObsBloqueio).Length > 0 Then
                ' For example, a reason of "Sem fundo" becomes "Motivo: Sem fundo" followed by a
                ' carriage return, so the reason sits on its own line in the prompt.
                ArmazenaObsBloqueio = "Motivo: " & ArmazenaObsBloqueio & Chr(13)
            End If

            If MsgBox("Cliente bloqueado !" & Chr(13) & ArmazenaObsBloqueio & Chr(13) & "Desbloquear ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If Not TelaPassword(False, "DESBLOQUEAR CLIENTE", "Visualizar", True) Then
                Return False
            End If

            If Not UsarCLS.DesbloqueiaCliente(UsarCLS.ConexaoDados, ArmazenaCodigo, False, "", UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub txtRG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRG.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' With phone search configured, the RG lookup only validates and does not load the
                ' found record into the controls.
                If Not UsarCLS.Config_Cartao_Busca_Telefone_Portaria Then
                    CarregaRG(True)
                    e.Handled = False
                Else
                    CarregaRG(False)
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' An empty RG returns True without a lookup. An RG already inside with a card returns False.
    ''' An unknown RG is treated as a new customer, and focus moves to the next field to fill, Nome
    ''' or, with phone search, Email. A known RG goes through the same fill and block checks as the
    ''' fidelity lookup.
    ''' </summary>
    Private Function CarregaRG(ByVal CampoTexto As Boolean) As Boolean
        CarregaRG = False
        Try
            If txtRG.Text <> "" Then
                If UsarCLS.ProcuraCampos1("Cartão", UsarCLS.ConexaoDados, "Execute Cadastro_Portaria_Verifica_RG " & crtTexto(txtRG.Text), False) Then
                    MsgBox("Este RG já está registrado na casa com o cartão: " & UsarCLS.Retorno1, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    LimpaTxtCliente(True)
                    FocoObjeto()
                    Return False
                Else
                    If Not ProcuraPeloCliente("RG", txtRG.Text) Then
                        FrmEvento()
                        If Not UsarCLS.Config_Cartao_Busca_Telefone_Portaria Then
                            LimpaeFoco(txtNome, False)
                        Else
                            LimpaeFoco(txtEmail, False)
                        End If
                    Else
                        ' For example, fidelity 120 typed and an RG owned by customer 87 triggers
                        ' the warning. With CampoTexto True, processing goes on, and arzCampoTexto
                        ' replaces 120 with 87.
                        If txtFidelidade.Text <> "" And ArmazenaCodigo <> txtFidelidade.Text Then
                            MsgBox("Este número de RG pertence a outro cliente !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                            If Not CampoTexto Then
                                Return False
                            End If
                        End If

                        If CampoTexto Then
                            arzCampoTexto()
                            FrmDisabled()
                        End If

                        If Not ValidaBloqueado() Then
                            LimpaTxtCliente(True)
                            FocoObjeto()
                            Return False
                        End If
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            MsgBox(StiGroupBox1.Width)
            MsgBox(StiGroupBox1.Height)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuProcuraClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuProcuraClientes.Click
        Try
            ClienteEncontra()
        Catch ex As Exception

        End Try
    End Sub

    'Permite ao Operador pesquisar informações sobre o cliente independente do cartão emitido e com textos
    Private Function ClienteEncontra() As Boolean
        ' When the card box is still enabled, a card number must be typed and loaded first. The
        ' box is then disabled, so later calls skip this step. The result is True only when the
        ' operator picked a customer in the search screen, whatever the later fidelity lookup
        ' decides.
        ClienteEncontra = False
        Try
            If txtCartao.Enabled Then
                If txtCartao.Text = "" Then
                    MsgBox("Digite o cartão a ser utilizado primeiro !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    LimpaeFoco(txtCartao, False)
                    Exit Function
                End If
                txtCartao.Enabled = False
                If Not CarregaNumero(True) Then
                    Return False
                End If
            End If

            If TelaPesquisaCliente("", UsarCLS.ConfigLoja, False, "", "") Then
                ' Setting the code fires TextChanged, which clears the old customer before
                ' CarregaFidelidade loads the chosen one.
                txtFidelidade.Text = UsarCLS.ClienteNumeroCFG
                FrmEvento()
                CarregaFidelidade(True)
                ClienteEncontra = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs after the TWAIN device finishes a scan. A false flag with a nonzero error code shows
    ''' the device's error text. On success, the old image is released, the fixed file is replaced
    ''' by image 0, and the current image is displayed. The cursor is reset in Finally on every
    ''' path.
    ''' </summary>
    Private Sub VsTwain1_PostScan(ByVal sender As System.Object, ByVal e As VintaSoft.Twain.PostScanEventArgs) Handles VsTwain1.PostScan
        Me.Cursor = Cursors.WaitCursor
        UsarCLS.RotinaErro = "_RecuperaImagem"
        Try
            If Not e.flag Then
                If VsTwain1.errorCode <> 0 Then
                    MsgBox(VsTwain1.errorString)
                End If
            Else
                FrmEvento()
                If pboxFoto.Image IsNot Nothing Then
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                    FrmEvento()
                End If
                ' The previous capture's file is deleted first, so the save always writes a new
                ' file at the same fixed path that each capture reuses.
                If IO.File.Exists("c:\ms\sellerionet\foto.jpg") Then
                    Kill("c:\ms\sellerionet\foto.jpg")
                End If
                FrmEvento()
                If Not VsTwain1.SaveImage(0, "c:\ms\sellerionet\foto.jpg") Then
                    MsgBox("Erro ao gravar imagem !", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Else
                    pboxFoto.Image = CType(VsTwain1.GetCurrentImage, System.Drawing.Image)
                End If
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub pboxFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pboxFoto.Click
        Try
            If CapturaImagem(VsTwain1) = True Then Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCapturaFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCapturaFoto.Click
        Try
            If CapturaImagem(VsTwain1) = True Then

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only starts acquisition. The captured image arrives later through the PostScan handler. The
    ''' picture box, the menu entry and its F10 shortcut are disabled while the device starts, so a
    ''' second click cannot start another capture. It returns False when photos are not configured,
    ''' and otherwise True even if the device did not start.
    ''' </summary>
    Public Function CapturaImagem(ByVal Camera As Object) As Boolean
        CapturaImagem = False
        UsarCLS.RotinaErro = "CapturaImagem"

        Try

            pboxFoto.Enabled = False 'Desabilita permissão para outro clique no PbBox de foto
            PbMenuCapturaFoto.Shortcut = Shortcut.None
            PbMenuCapturaFoto.Enabled = False

            If Not UsarCLS.Config_Cartao_Foto_Portaria Then Return False

            Me.Cursor = Cursors.WaitCursor

            If VsTwain1.StartDevice Then
                VsTwain1.Acquire()
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally restores the menu, the shortcut, the picture box and the cursor on every
            ' path, including the early Return False, and moves focus to the ticket code box.
            PbMenuCapturaFoto.Enabled = True
            PbMenuCapturaFoto.Shortcut = Shortcut.F10
            pboxFoto.Enabled = True 'Habilitado para cliques no pboxFoto
            Me.Cursor = Cursors.Default 'CURSOR default
            txtCodigoIngresso.Focus()
        End Try
    End Function

    '***************************************************************
    '* Descrição: Rotina para captura de imagens na tela de PORTARIA
    '***************************************************************
    Private Sub PbMenuTestaCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTestaCamera.Click
        Try
            TestaCamera()
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
