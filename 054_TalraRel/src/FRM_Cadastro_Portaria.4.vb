' Looks up the client behind a loyalty card code typed in txtFidelidade or an RG typed in txtRG,
' fills the form from the matching database row, and makes a blocked client be unlocked before the
' flow continues. ProcuraPeloCliente copies one client row into the form's Armazena* fields.
' arzCampoTexto pushes those values into the controls and loads the photo. ComparaCliente later
' compares the controls against the same stored values to decide whether changed data needs a
' password. LimpaArmazenaCliente resets the stored fields at the start of each search, so a failed
' search leaves no data from the previous client.
Imports System.Data.SqlClient
Imports FuncoesDados.ComCLS
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports FuncoesDados

Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Também presente em frm_cadastroclientes"

    ''' <summary>
    ''' Returns True when the caller may go on with the data on screen and False when the user
    ''' cancels or fails the password. AtualizarDadosCliente becomes True if any of RG, name, birth
    ''' date, DDD, phone or e-mail differs from the stored values. Visit date and gender are not
    ''' compared.
    ''' </summary>
    Private Function ComparaCliente() As Boolean

        ' Preset to False so that every Exit Try path and any exception return False.
        ComparaCliente = False
        Try

            AtualizarDadosCliente = False
            If Me.txtRG.Text <> ArmazenaRG Then AtualizarDadosCliente = True
            If Me.txtNome.Text <> ArmazenaNome Then AtualizarDadosCliente = True
            If Me.txtNascimento.Text <> ArmazenaNascimento Then AtualizarDadosCliente = True
            If Me.txtDDD.Text <> ArmazenaDDD Then AtualizarDadosCliente = True
            If Me.txtTelefone.Text <> ArmazenaTelefone Then AtualizarDadosCliente = True
            If Me.txtEmail.Text <> ArmazenaEmail Then AtualizarDadosCliente = True

            ' The operator defaults to the logged-in user and is replaced only when a password
            ' prompt authorizes the change.
            ArmazenaOperadorCliente = Config.ConfigUsuarioNome

            ' The prompt appears only when something changed and the access-right check fails, so
            ' an unchanged record goes straight to True.
            If AtualizarDadosCliente = True AndAlso ComCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0) = False Then
                ' A return of 2 from this prompt abandons the update and returns False without
                ' asking for the password.
                If FuncoesDados.MontaMsgBox("Entre com a senha para atualizar os dados do cliente !", 7, Config.paf_nome) = 2 Then
                    ComparaCliente = False
                    Exit Try
                End If
                If FuncoesDados.TelaPassword(False, "CADASTRO DE CLIENTES", "Gravar", True) Then
                    ' After a successful password, the provisional user name held in Config is
                    ' recorded as the operator for this update.
                    ArmazenaOperadorCliente = Config.ConfigUsuarioNomeProvisorio
                Else
                    ComparaCliente = False
                    Exit Try
                End If
            End If

            ComparaCliente = True
        Catch ex As Exception
            ' Exceptions are shown and logged, and the function returns the preset False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Clears every stored client value read by ProcuraPeloCliente. ArmazenaOperadorCliente is not
    ''' among them and keeps its last value.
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
            ArmazenaCheque = Nothing
            ArmazenaObsBloqueio = Nothing

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Clears and re-enables the client controls but leaves the stored Armazena* values untouched.
    ''' With LimparFidelidade False the card box keeps its text, which the TextChanged handler
    ''' relies on so typing is not erased.
    ''' </summary>
    Private Sub LimpaTxtCliente(ByVal LimparFidelidade As Boolean)

        Try

            If LimparFidelidade Then Me.txtFidelidade.Text = Nothing
            Me.txtRG.Text = Nothing
            Me.txtRG.Enabled = True
            Me.txtNome.Text = Nothing
            Me.txtNome.Enabled = True
            Me.txtNascimento.Text = Nothing
            Me.txtNascimento.Enabled = True
            Me.txtUltimaVisita.Text = Nothing
            Me.txtUltimaVisita.Enabled = True
            Me.txtDDD.Text = Nothing
            Me.txtDDD.Enabled = True
            Me.txtTelefone.Text = Nothing
            Me.txtTelefone.Enabled = True
            Me.txtEmail.Text = Nothing
            Me.txtEmail.Enabled = True
            Me.chkHomem.Checked = False
            Me.chkHomem.Enabled = True
            Me.chkMulher.Checked = False
            Me.chkMulher.Enabled = True

            ' Only with the photo option on: the previous image is disposed to release its
            ' resources, and the picture box replaces the photo grid. This undoes the swap
            ' arzCampoTexto makes when photos exist.
            If Config.Config_Cartao_Foto_Portaria Then
                'Apaga a foto da consulta anterior
                If pboxFoto.Image IsNot Nothing Then
                    pboxFoto.Image.Dispose()
                    pboxFoto.Image = Nothing
                End If

                Me.pboxFoto.Visible = True
                Me.GridControl1.Visible = False
            End If



        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Searches Clientes in the current store, skipping deleted rows, where column Campo equals
    ''' Criterio. It copies the first row, ordered by client code, into the stored fields and
    ''' returns True when a row was found. Campo goes into the SQL as a bracketed column name, so
    ''' callers must pass a real column name. Criterio has its single quotes doubled.
    ''' </summary>
    Private Function ProcuraPeloCliente(ByVal Campo As String, ByVal Criterio As String) As Boolean

        ProcuraPeloCliente = False
        Try

            Dim strSQL As String
            Dim dsRetorno As DataSet

            LimpaArmazenaCliente()

' Jump target used to re-run the query by client code after the user picks one client from
' several.
GeraSQL:
            strSQL = "SELECT "
            strSQL = strSQL & "	* "
            strSQL = strSQL & "FROM "
            strSQL = strSQL & "	[Clientes] "
            strSQL = strSQL & "WHERE "
            strSQL = strSQL & "	[" & Campo & "] = '" & Replace(Criterio, "'", "''") & "' AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja & " AND [Deletado] = 0 "
            strSQL = strSQL & "ORDER BY "
            strSQL = strSQL & "	[Código Cliente]"

            dsRetorno = ComCLS.RetornaDataSet(Config.ConexaoDados, strSQL, False, True)

            ' No match returns False, with the stored fields left empty by the reset above.
            If dsRetorno.Tables(0).Rows.Count = 0 Then
                ProcuraPeloCliente = False
                Exit Try
            End If

            ' Only a phone search with several matches opens the selection screen. Duplicate
            ' matches on other columns take the first row by client code. Example: three clients
            ' share a phone, the user picks one, its code is read from Config.ClienteNumeroCFG,
            ' and the rerun by code yields a single row.
            If dsRetorno.Tables(0).Rows.Count > 1 And Campo = "Telefone" Then

                ' Cancelling the selection screen returns False.
                If TelaPesquisaCliente(Criterio, ClasseFuncoesGerais.ConfigLoja, False, "", "") = False Then
                    ProcuraPeloCliente = False
                    Exit Try
                Else
                    Campo = "Código Cliente"
                    Criterio = Config.ClienteNumeroCFG
                    GoTo GeraSQL
                End If

            End If


            ' Each column is copied only when not DBNull, so a null column leaves its field as
            ' Nothing from the reset.
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Código Cliente")) = False Then
                ArmazenaCodigo = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Código Cliente"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("RG")) = False Then
                ArmazenaRG = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("RG"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Nome Cliente")) = False Then
                ArmazenaNome = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Nome Cliente"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Data Nascimento")) = False Then
                ' When the stored date equals the fixed literal it is compared with, the field
                ' becomes an empty string. Otherwise it is formatted as a short date in the
                ' current culture.
                If dsRetorno.Tables(0).Rows(0).Item("Data Nascimento") = "01/01/1900" Then
                    ArmazenaNascimento = ""
                Else
                    ArmazenaNascimento = Convert.ToDateTime(dsRetorno.Tables(0).Rows(0).Item("Data Nascimento")).ToShortDateString
                End If
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Última Visita")) = False Then
                If dsRetorno.Tables(0).Rows(0).Item("Última Visita") = "01/01/1900" Then
                    ArmazenaVisita = ""
                Else
                    ArmazenaVisita = Convert.ToDateTime(dsRetorno.Tables(0).Rows(0).Item("Última Visita")).ToShortDateString
                End If
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("DDD")) = False Then
                ArmazenaDDD = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("DDD"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Telefone")) = False Then
                ArmazenaTelefone = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Telefone"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("e-mail")) = False Then
                ArmazenaEmail = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("e-mail"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Homem")) = False Then
                ' The Boolean column is kept as its string form, and arzCampoTexto turns it back
                ' into a Boolean to choose the gender check box.
                ArmazenaHomem = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Homem"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Cheque Sem Fundo")) = False Then
                ' This flag is what ValidaBloqueado tests to decide whether the client is blocked.
                ArmazenaCheque = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Cheque Sem Fundo"))
            End If
            If IsDBNull(dsRetorno.Tables(0).Rows(0).Item("Observação Bloqueio")) = False Then
                ArmazenaObsBloqueio = Convert.ToString(dsRetorno.Tables(0).Rows(0).Item("Observação Bloqueio"))
            End If

            ProcuraPeloCliente = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Runs Selecao on Conexao and reads the byte column Campo1 of the first row as an image. It
    ''' stretches the image onto a 214x214 bitmap with bicubic interpolation and shows a copy in
    ''' pboxFoto. It returns False when no row comes back, and after showing the message box on an
    ''' error.
    ''' </summary>
    Public Function ProcuraCampos1Figura(ByVal Campo1 As String, ByVal Conexao As String, ByVal Selecao As String, ByVal WebService As Boolean) As Boolean

        Dim tcp As SqlConnection
        Dim const_foto As SqlDataReader
        Dim cmd As SqlCommand
        Dim backgd As System.Drawing.Graphics
        Dim destinationStream As System.IO.MemoryStream
        Dim imagemconst As Drawing.Bitmap
        Dim tamanho As Byte()
        Dim imagemconst2 As Drawing.Bitmap
        Dim Stream As System.IO.MemoryStream

        Try
            tcp = New SqlConnection(Conexao)
            cmd = New SqlCommand(Selecao, tcp)
            tcp.Open()
            const_foto = cmd.ExecuteReader
            ' No row gives False, and the Finally block still closes the connection.
            If const_foto.Read() = False Then
                Return False : Exit Function
            Else
                tamanho = CType(const_foto.Item(Campo1), Byte())
                Stream = New IO.MemoryStream(tamanho)
                imagemconst = New Drawing.Bitmap(Stream)

                ' The fixed 214x214 target squeezes any source to a square, so the aspect ratio is
                ' not kept.
                imagemconst2 = New Drawing.Bitmap(214, 214)
                backgd = Graphics.FromImage(imagemconst2)
                backgd.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                backgd.DrawImage(imagemconst, New Rectangle(0, 0, imagemconst2.Width, imagemconst2.Height))
                destinationStream = New IO.MemoryStream
                imagemconst2.Save(destinationStream, Imaging.ImageFormat.Jpeg)
                Me.pboxFoto.Image = New Drawing.Bitmap(imagemconst2)
                ProcuraCampos1Figura = True : Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            ' Finally runs on every exit from the Try, including the Return and Exit Function
            ' lines.
            tcp.Close()
        End Try

    End Function
    ''' <summary>
    ''' Copies the stored client values into the controls, then loads photos. Returns True only when
    ''' the second lookup finds a photo.
    ''' </summary>
    Private Function arzCampoTexto() As Boolean
        'Esta function carrega os campos do cliente recem-localizado na tela
        Try

            ' The card code is assigned first: its TextChanged handler clears the other fields,
            ' and the lines below then refill them.
            Me.txtFidelidade.Text = ArmazenaCodigo
            Me.txtRG.Text = ArmazenaRG
            Me.txtNome.Text = ArmazenaNome
            Me.txtNascimento.Text = ArmazenaNascimento
            Me.txtUltimaVisita.Text = ArmazenaVisita
            Me.txtDDD.Text = ArmazenaDDD
            Me.txtTelefone.Text = ArmazenaTelefone
            Me.txtEmail.Text = ArmazenaEmail
            ' The stored gender string is converted to Boolean. The two check boxes are always set
            ' opposite to each other.
            If ArmazenaHomem Then
                Me.chkHomem.Checked = True
                Me.chkMulher.Checked = False
            Else
                Me.chkHomem.Checked = False
                Me.chkMulher.Checked = True
            End If
            If Config.Config_Cartao_Foto_Portaria Then
                ' The grid is filled by Fotos_Select with the client code and store. If it has
                ' rows, the grid is shown instead of the picture box.
                Me.GridControl1.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDadosFotos, "Execute Fotos_Select " & C_numCampo(ArmazenaCodigo, False) & "," & C_numCampo(ClasseFuncoesGerais.ConfigLoja, False), False).Tables(0)
                If Me.GridView1.DataRowCount > 0 Then
                    Me.pboxFoto.Visible = False
                    Me.GridControl1.Visible = True
                End If
            End If

            ' A second path finds the client code again by exact name within the default store,
            ' read back through ComCLS.Retorno1. It then draws the first matching row of FOTOS
            ' into the picture box at 214x214.
            Dim ConexaoFot As Object
            ConexaoFot = New SqlConnection(Config.ConexaoDadosFotos)
            Dim ret As Integer
            ConexaoFot.Open()
            ComCLS.ProcuraCampoBD1("Código Cliente", Config.ConexaoDados, "SELECT [Código Cliente] FROM CLIENTES WHERE [Nome Cliente] ='" & Replace(txtNome.Text, "'", "''") & "'AND LOJA=" & ComCLS.ConfigLojaPadrao, False, True)
            ret = ComCLS.Retorno1
            Dim cmd As New SqlCommand("SELECT FOTO FROM DBO.FOTOS WHERE [CÓDIGO CLIENTE]=" & ret, ConexaoFot)
            Dim const_foto As SqlDataReader = cmd.ExecuteReader()

            ' No photo row returns False. CarregaFidelidade and CarregaRG call this function
            ' without checking its result.
            If const_foto.Read() = False Then
                Return False : Exit Function
            Else
                Dim Stream As IO.MemoryStream = New IO.MemoryStream(CType(const_foto.Item(0), Byte()))
                Dim imagemconst As New Drawing.Bitmap(Stream)


                Dim imagemconst2 As New Drawing.Bitmap(214, 214)
                Dim backgd As Graphics = Graphics.FromImage(imagemconst2)

                backgd.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                backgd.DrawImage(imagemconst, New Rectangle(0, 0, imagemconst2.Width, imagemconst2.Height))

                Me.pboxFoto.Image = New Drawing.Bitmap(imagemconst2)

                Return True : Exit Function


            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function


#End Region

    ''' <summary>
    ''' Any edit to the card code discards the client shown on screen but keeps the typed code.
    ''' Loading waits for Enter in the KeyDown handler.
    ''' </summary>
    Private Sub txtFidelidade_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFidelidade.TextChanged
        'Tem que ser Text Changed dividindo a responsabilidade em duas no KeyDown

        Try

            LimpaTxtCliente(False)

        Catch ex As Exception
        End Try

    End Sub
    Private Sub txtFidelidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFidelidade.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                ' Enter loads the card in display mode, so the found client is shown on screen.
                CarregaFidelidade(True)
                e.Handled = False
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns True for a blank card, treated as "no card", or for a found client who is not
    ''' blocked or has just been unlocked. A card already registered in the house, an unknown code,
    ''' or a refused unlock clears the screen and returns False.
    ''' </summary>
    Private Function CarregaFidelidade(ByVal CampoTexto As Boolean) As Boolean

        CarregaFidelidade = False
        Try

            If Trim(txtFidelidade.Text) = "" Then
                'Se em branco, considere que não tem cartão, que venham os demais dados !
                Return True : Exit Function
            End If

            ' If the procedure returns a row, the card is already in use in the house. The card it
            ' is registered under is read from ComCLS.Retorno1.
            If ComCLS.ProcuraCampos1("Cartão", Config.ConexaoDados, "Execute Cadastro_Portaria_Verifica_Fidelidade " & C_numCampo(txtFidelidade.Text, False), False) Then
                MsgBox("Este cliente já está registrado na casa com o cartão: " & ComCLS.Retorno1, MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaTxtCliente(True)
                ' Without display mode the focus moves by FocoObjeto. In display mode the card box
                ' is cleared and focused again.
                If CampoTexto = False Then
                    FocoObjeto()
                Else
                    FuncoesDados.LimpaeFoco(txtFidelidade, False)
                End If
                Exit Function
            End If


            If ProcuraPeloCliente("Código Cliente", txtFidelidade.Text) = False Then
                MsgBox("Código não cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaTxtCliente(True)
                If CampoTexto = False Then
                    FocoObjeto()
                Else
                    FuncoesDados.LimpaeFoco(txtFidelidade, False)
                End If
                Exit Function
            End If

            ' Only in display mode do the found values reach the screen and the form get disabled.
            ' Otherwise only the stored fields are filled.
            If CampoTexto Then
                arzCampoTexto()
                FrmDisabled()
            End If

            ' The block check runs after the data is shown, and refusing it clears the screen
            ' again.
            If ValidaBloqueado() = False Then
                LimpaTxtCliente(True)
                FuncoesDados.LimpaeFoco(txtFidelidade, False)
                Exit Function
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' A client whose Cheque Sem Fundo flag is set may pass only after the user confirms the unlock
    ''' and enters the DESBLOQUEAR CLIENTE password. ComCLS.DesbloqueiaCliente must then succeed,
    ''' with the provisional user name and the store. Every other path returns False.
    ''' </summary>
    Private Function ValidaBloqueado() As Boolean

        ValidaBloqueado = False
        Try

            If ArmazenaCheque = False Then
                Return True : Exit Function
            Else
                ' Strings.Trim turns Nothing into an empty string, so a missing reason adds no
                ' line. The "Motivo: " prefix is written back into the stored field itself.
                If Trim(ArmazenaObsBloqueio).Length > 0 Then
                    ArmazenaObsBloqueio = "Motivo: " & ArmazenaObsBloqueio & Chr(13)
                End If

                If MsgBox("Cliente bloqueado !" & Chr(13) & ArmazenaObsBloqueio & Chr(13) & "Desbloquear ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Return False : Exit Function
                End If

                If FuncoesDados.TelaPassword(False, "DESBLOQUEAR CLIENTE", "Visualizar", True) = False Then
                    Return False : Exit Function
                End If

                If ComCLS.DesbloqueiaCliente(Config.ConexaoDados, ArmazenaCodigo, False, "", Config.ConfigUsuarioNomeProvisorio, ClasseFuncoesGerais.ConfigLoja) = False Then Return False : Exit Function
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    Private Sub txtRG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRG.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                ' With phone search off, the RG lookup fills the screen. With phone search on, it
                ' only checks the RG and fills the stored fields.
                If Config.Config_Cartao_Busca_Telefone_Portaria = False Then
                    CarregaRG(True)
                Else
                    CarregaRG(False)
                End If
                e.Handled = False
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns True for a blank RG, for an RG not yet registered, and for a found client who is not
    ''' blocked. An RG already in the house, a refused unlock, or a clash with the typed card in
    ''' check-only mode returns False.
    ''' </summary>
    Private Function CarregaRG(ByVal CampoTexto As Boolean) As Boolean

        CarregaRG = False
        Try

            If Not txtRG.Text = "" Then
                If ComCLS.ProcuraCampos1("Cartão", Config.ConexaoDados, "Execute Cadastro_Portaria_Verifica_RG " & crtTexto(txtRG.Text), False) Then
                    MsgBox("Este RG já está registrado na casa com o cartão: " & ComCLS.Retorno1, MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaTxtCliente(True)
                    FocoObjeto()
                    Exit Function
                End If

                ' An unknown RG is treated as a new client: focus moves to the name field, or to
                ' the e-mail field when phone search is on.
                If ProcuraPeloCliente("RG", txtRG.Text) = False Then
                    FuncoesDados.FrmEvento()
                    If Config.Config_Cartao_Busca_Telefone_Portaria = False Then
                        FuncoesDados.LimpaeFoco(txtNome, False)
                    Else
                        FuncoesDados.LimpaeFoco(txtEmail, False)
                    End If
                Else
                    ' Example: the card box holds 120 but the RG belongs to client 87, so a
                    ' warning is shown. Check-only mode stops here. Display mode goes on, and
                    ' arzCampoTexto replaces 120 with 87.
                    If Not txtFidelidade.Text = "" And Not ArmazenaCodigo = txtFidelidade.Text Then
                        MsgBox("Este número de RG pertence a outro cliente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        If CampoTexto = False Then
                            Return False : Exit Function
                        End If
                    End If
                    If CampoTexto Then
                        arzCampoTexto()
                        FrmDisabled()
                    End If


                    ' A refused unlock clears the fields, including the card code, and moves focus
                    ' by FocoObjeto.
                    If ValidaBloqueado() = False Then
                        LimpaTxtCliente(True)
                        FocoObjeto()
                        Exit Function
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Shows the current width and then the height of GroupBox1 in two message boxes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        Try

            MsgBox(Me.GroupBox1.Width)
            MsgBox(Me.GroupBox1.Height)

        Catch ex As Exception
        End Try

    End Sub
End Class
