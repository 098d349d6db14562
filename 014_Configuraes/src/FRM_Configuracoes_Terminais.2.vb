' Sets up the terminal configuration form. On load it fills the combo boxes and shows this
' computer's name, domain and IP. It then reads general and per-terminal settings from INI files
' into the check boxes and text fields, and labels the shortcut-key buttons with product names
' looked up in the database. FormLoad runs these steps in a fixed order: the combos must be filled
' and positioned first, because INI section names are built from cbTerminal.Text. The shared field
' produtoCodigo carries each product code from CarregaAtalhosTxt into CarregaAtalhoTxt.
' CarregaBoxCPU also builds the redeConfig connection string from the selected computer name.
Imports System.Data.SqlClient
Imports System.IO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports System.Threading

Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The skin assembly is registered before any loading, so controls built during FormLoad can
    ''' use it. Any exception escaping FormLoad is swallowed here, and the form stays open.
    ''' </summary>
    Private Sub FRM_Configuracoes_Terminais_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try

            ' FormLoad returns False only after it has caught and shown an exception, so the form
            ' closes only after a load error.
            If (FormLoad() = False) Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The return value is set to False first, so an exception caught below leaves the result
    ''' False. It becomes True only when every step has finished.
    ''' </summary>
    Private Function FormLoad() As Boolean
        FormLoad = False
        Try
            Cursor = Cursors.WaitCursor
            ' Called with 31 here, while CarregaBoxTRM calls the same method with 32, and only
            ' when ConfigIniPadrao is missing.
            ComCLS.GerarTerminailIni(31)

            ' Lets pending window messages, such as repainting with the wait cursor, run before
            ' the slower combo and database loading.
            Application.DoEvents()
            ' The combos are filled before the SelectedIndex = 0 assignments below. Setting index
            ' 0 on an empty combo throws, which makes FormLoad fail.
            Call CarregaBoxPRT()
            Call CarregaBoxCHN()
            Call CarregaBoxTRM()
            Call CarregaBoxCPU()
            Call CarregaBoxIMP()
            Call CarregaBoxAVC()
            Call CarregaBoxTTV()
            Call CarregaBoxOPR()
            CbNome.Visible = False
            pbTop.Text = Nothing


            lblComputador.Text = Config.ConsultaNomePC
            lblDominio.Text = ComCLS.NomeGrupoDominio
            lblIP.Text = Config.IPComputador
            cbOperacao.SelectedIndex = 0
            ' Must be set before ComandoPreencheTRM, because that method builds section names from
            ' cbTerminal.Text. Index 0 gives "OPERACOES TERMINAL 0".
            cbTerminal.SelectedIndex = 0
            CbImpressoraSelecionada.SelectedIndex = 0

            ComandoPreencheTRM()
            ComandoPreencheIMP()
            MostrarImagemPadrao()
            MostrarImagemAuxiliar()

            LimpaeFoco(cbTerminal, False)

            FormLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The Finally block restores the cursor whether loading succeeds or fails.
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The previous image is disposed only after the new one is assigned, so the control never
    ''' holds a disposed image. Image.FromFile keeps its file open until that image is disposed, so
    ''' disposing the old image releases its file.
    ''' </summary>
    Private Sub MostrarImagem(ByRef img As PictureBox, ByVal arquivo As String)
        If IO.File.Exists(arquivo) Then
            Dim anterior As Image = img.Image
            img.Image = Image.FromFile(arquivo)
            If anterior IsNot Nothing Then anterior.Dispose()
        Else
            img.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Resets the 20 letter buttons (A–E, H–L, O–S, V–Z) to their letter-only state. Reloading
    ''' calls this first, so a button with no code for the current terminal does not keep a product
    ''' from another terminal.
    ''' </summary>
    Private Sub CancelaAtalhosTxt()
        Try

            CancelaAtalhoTxt(btnA)
            CancelaAtalhoTxt(btnB)
            CancelaAtalhoTxt(btnC)
            CancelaAtalhoTxt(btnD)
            CancelaAtalhoTxt(btnE)
            CancelaAtalhoTxt(btnH)
            CancelaAtalhoTxt(btnI)
            CancelaAtalhoTxt(btnJ)
            CancelaAtalhoTxt(btnK)
            CancelaAtalhoTxt(btnL)
            CancelaAtalhoTxt(btnO)
            CancelaAtalhoTxt(btnP)
            CancelaAtalhoTxt(btnQ)
            CancelaAtalhoTxt(btnR)
            CancelaAtalhoTxt(btnS)
            CancelaAtalhoTxt(btnV)
            CancelaAtalhoTxt(btnW)
            CancelaAtalhoTxt(btnX)
            CancelaAtalhoTxt(btnY)
            CancelaAtalhoTxt(btnZ)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Late-bound on Object. The caption becomes the last character of the control name: for
    ''' "btnQ", Len is 4, so Mid(name, 4, 1) gives "Q". An empty Tag marks the button as having no
    ''' shortcut. Errors are ignored.
    ''' </summary>
    Private Sub CancelaAtalhoTxt(ByVal Botao As Object)
        Try
            Botao.Font = New Font("Arial", 36.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            Botao.Text = Mid(Botao.name, Len(Botao.name), 1)
            Botao.Tag = ""
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the product code from the shared produtoCodigo, which the caller sets just before this
    ''' call. It runs EstoqueSelectProduto with that code and the store setting. When ProcuraCampos1
    ''' returns True, the font drops from 36 to 8 points and the caption becomes, for example, "A -
    ''' 15 - " plus the name in ComCLS.Retorno1. The code is kept in Tag. If the lookup returns
    ''' False, the button stays reset.
    ''' </summary>
    Private Sub CarregaAtalhoTxt(ByVal Botao As Object)
        Try
            If ComCLS.ProcuraCampos1("Nome Produto", Config.ConexaoDados, "Execute EstoqueSelectProduto " & Numero.banco(produtoCodigo, False) & "," & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False), False) = True Then
                Botao.Font = New Font("Arial", 8.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                Botao.Text = Mid(Botao.name, Len(Botao.name), 1) & " - " & produtoCodigo & " - " & ComCLS.Retorno1
                Botao.Tag = produtoCodigo
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each letter, reads the product code for the selected terminal from ArquivoTerminaisINI,
    ''' with "" as the default meaning no shortcut. The section name has two spaces between ATALHO
    ''' and TERMINAL, and it must match the name used when the keys are written.
    ''' </summary>
    Private Sub CarregaAtalhosTxt()
        Try
            CancelaAtalhosTxt()

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "A", "", ArquivoTerminaisINI)
            ' Each read is followed at once by its load call, because produtoCodigo is overwritten
            ' by the next read.
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnA)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "B", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnB)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "C", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnC)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "D", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnD)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "E", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnE)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "H", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnH)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "I", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnI)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "J", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnJ)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "K", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnK)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "L", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnL)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "O", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnO)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "P", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnP)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Q", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnQ)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "R", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnR)
            End If

            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "S", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnS)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "V", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnV)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "W", "", ArquivoTerminaisINI)

            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnW)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "X", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnX)
            End If
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Y", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnY)
            End If

            ' Z is the last key read. No keys are read for F, G, M, N, T or U, matching the button
            ' set reset in CancelaAtalhosTxt.
            produtoCodigo = Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Z", "", ArquivoTerminaisINI)
            If produtoCodigo <> "" Then
                Call CarregaAtalhoTxt(btnZ)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fills cbTerminal with the numbers 0 to 31, 32 items in all. The loop tests after adding, so
    ''' 31 is added, n becomes 32 and the loop ends. If ConfigIniPadrao does not exist, it is
    ''' generated first.
    ''' </summary>
    Private Sub CarregaBoxTRM()
        Try
            If IO.File.Exists(ConfigIniPadrao) = False Then
                ComCLS.GerarTerminailIni(32)
            End If
            Dim dtbValores As New ArrayList


            With dtbValores
                Dim n As Short = 0
                Do
                    .Add(n)
                    n = n + 1
                Loop While n <= 31

            End With
            PreencheCombo(cbTerminal, 0, dtbValores)

            cbTerminal.SelectedIndex = 0
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the general settings, then the settings for the terminal in cbTerminal.Text, then the
    ''' shortcut buttons. Defaults are seeded only when the LPT key is empty, so an existing Timer
    ''' value is not overwritten unless LPT is also empty.
    ''' </summary>
    Private Sub ComandoPreencheTRM()
        Try
            If Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "LPT", "", ConfigIniPadrao) = "" Then
                ComCLS.WriteFileINI("CONFIGURACOES GRADUAL", "LPT", "378", ConfigIniPadrao)
                ComCLS.WriteFileINI("CONFIGURACOES GRADUAL", "Timer", "150", ConfigIniPadrao)
                ComCLS.GravaSeparadorTxt(ConfigIniPadrao)
            End If


            cbModeloMT.Text = Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Modelo", "", ConfigIniPadrao)
            cbVenda.Text = Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", "MESA", ConfigIniPadrao)

            txtMTInicial.Text = Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Inicial", "0", ConfigIniPadrao)
            ' The default depends on Licenca_MT. If it were 10, a missing key would show 9.
            txtMTFinal.Text = Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Final", Licenca_MT - 1, ConfigIniPadrao)
            cbPortaColleter.Text = Config.LeDadoArquivoIni("CONFIGURACOES COLLETER", "Serial", "", ConfigIniPadrao)
            cbCanais.Text = Config.LeDadoArquivoIni("CONFIGURACOES COLLETER", "CanaisHub", "0", ConfigIniPadrao)

            ' txtEnderecoParalela serves two models. GRADUAL shows the LPT value. The TCP/IP
            ' models show Porta from 485IP.INI in the Windows system directory, falling back to
            ' "1001" when the key is missing or the read throws. For any other model the box keeps
            ' its previous text.
            If cbModeloMT.Text = "GRADUAL" Then
                txtEnderecoParalela.Text = Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "LPT", "", ConfigIniPadrao)
            End If
            If cbModeloMT.Text = "GRADUAL TCP/IP" Or cbModeloMT.Text = "BEMATECH FIT" Then
                Try
                    txtEnderecoParalela.Text = Config.LeDadoArquivoIni("Config", "Porta", "1001", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")
                Catch ex As Exception
                    txtEnderecoParalela.Text = "1001"
                End Try
            End If
            txtTempoDelay.Text = Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "Timer", "", ConfigIniPadrao)

            ' Every flag below is checked only when its value is exactly "1"; any other value, or
            ' a missing key, unchecks it. Each default is "0" except Pede Atendente, whose default
            ' is "1", so a terminal without that key starts checked.
            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Fecha Conta", "0", ConfigIniPadrao)) = "1" Then
                chkFechaConta.Checked = True
            Else
                chkFechaConta.Checked = False
            End If

            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Transferencia", "0", ConfigIniPadrao)) = "1" Then
                chkTransferir.Checked = True
            Else
                chkTransferir.Checked = False

            End If


            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Imprime Conferencia", "0", ConfigIniPadrao)) = "1" Then
                chkConferencia.Checked = True
            Else
                chkConferencia.Checked = False
            End If
            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Senha Atendente", "0", ConfigIniPadrao)) = "1" Then
                chkSenha.Checked = True
            Else
                chkSenha.Checked = False
            End If
            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Pede Atendente", "1", ConfigIniPadrao)) = "1" Then
                ChkAtendente.Checked = True
            Else
                ChkAtendente.Checked = False
            End If
            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Pausa Balanca", "0", ConfigIniPadrao)) = "1" Then
                ChkPausaQtde.Checked = True
            Else
                ChkPausaQtde.Checked = False
            End If

            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Abertura Tablita", "0", ConfigIniPadrao)) = "1" Then
                chkAberturaTablita.Checked = True
            Else
                chkAberturaTablita.Checked = False
            End If

            ' Unlike the other flags, Sem Quantidade is read from the shortcut section of
            ' ArquivoTerminaisINI, not from ConfigIniPadrao.
            If (Config.LeDadoArquivoIni("TECLAS ATALHO  TERMINAL " & cbTerminal.Text, "Sem Quantidade", "0", ArquivoTerminaisINI)) = "1" Then
                chkAtalhoSemQuantidade.Checked = True
            Else
                chkAtalhoSemQuantidade.Checked = False
            End If

            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Entregar Mesa Zero", "0", ConfigIniPadrao)) = "1" Then
                chkEntregarMesaZero.Checked = True
            Else
                chkEntregarMesaZero.Checked = False
            End If
            ' With no stored value, the operation defaults to "VENDA".
            cbOperacao.Text = Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Modelo", "VENDA", ConfigIniPadrao)

            ' Read from the general section, so it applies to all terminals rather than only the
            ' selected one.
            If (Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "14 Digito Mesa", "0", ConfigIniPadrao)) = "1" Then
                chk14DigitoMesa.Checked = True
            Else
                chk14DigitoMesa.Checked = False
            End If

            If (Config.LeDadoArquivoIni("OPERACOES TERMINAL " & cbTerminal.Text, "Conferencia Finalizacao", "0", ConfigIniPadrao)) = "1" Then
                chkConferenciaFinalizacao.Checked = True
            Else
                chkConferenciaFinalizacao.Checked = False
            End If

            ' Shortcut buttons are reloaded last, using the same cbTerminal.Text as the flags
            ' above.
            CarregaAtalhosTxt()
        Catch ex As Exception
            ' Errors are shown and logged but not rethrown, so FormLoad goes on and can still
            ' return True with some fields unfilled.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Each of the three computer combos gets a list from its own call to CarregaDominioPC.
    ''' </summary>
    Private Sub CarregaBoxCPU()
        Try
            Dim dtbDominio As New ArrayList
            Dim dtbAuxDominio As New ArrayList
            Dim dtbAuxDominio1 As New ArrayList
            dtbDominio = ComCLS.CarregaDominioPC()
            dtbAuxDominio = ComCLS.CarregaDominioPC()
            dtbAuxDominio1 = ComCLS.CarregaDominioPC()

            PreencheCombo(CbNome, 0, dtbDominio)
            PreencheCombo(CbPadraoComputador, 0, dtbAuxDominio)
            PreencheCombo(CbAuxiliarComputador, 0, dtbAuxDominio1)
            ' If the domain list is empty, CbNome falls back to a list holding only the local
            ' computer name.
            If CbNome.Items.Count = 0 Then
                Dim dtbComputadores As New ArrayList
                With dtbComputadores
                    .Add(Config.ConsultaNomePC)
                End With
                CbNome.DataSource = dtbComputadores
            End If
            If CbNome.Items.Count <> 0 Then
                CbNome.Text = Config.ConsultaNomePC

                ' The data source comes from TestarInstancia, using the local instance and the
                ' chosen computer name. Pooling=false makes each SqlConnection opened with this
                ' string a new physical connection rather than one reused from a pool.
                redeConfig = "data source=" & Config.TestarInstancia(Config.InstanciaDadosLocal, CbNome.Text) & _
                            ";database=" & Config.BancoDadosLocal & _
                            "; UID=" & Config.UsuarioDadosLocal & _
                            "; pwd=" & Config.SenhaDadosLocal & _
                            ";Pooling = false;"
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


End Class
