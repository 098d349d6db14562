' Event handlers for a general settings form. Several handlers open password-gated dialogs for
' printers, terminals and order slips. Others test the fiscal printer (ECF), cash drawer, scale
' and customer display, but each test first requires MinhaConfiguracao to return True. Choosing a
' computer in CbNome rebuilds the shared redeConfig connection string, which ecf_AtivaSerial later
' uses to read the stored ECF port. CbNome and chkCompleto together decide which group boxes are
' visible, and both handlers always call evento afterwards.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Formulario
Imports Util.Conversoes.Converters
Imports GalreVia.Balanca
Imports GalreVia.CustomerDisplay

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Configuracoes_Geral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Escape closes the form through fecha. Handled is left False so the key is not marked as
        ' consumed.
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub
    ' frase e tela impressoras
    Private Sub PBMenuImpressoras_Click(ByVal sender As Object, ByVal e As EventArgs)
        impressoraConfigura()
    End Sub
    Private Sub impressoraConfigura()
        Try
            ' The printer dialog opens only when TelaSenha returns True for this title and the
            ' "Visualizar" action. Any exception is shown in a message box instead of being
            ' raised.
            If TelaSenha(False, "CONFIGURAÇÃO " & "IMPRESSORAS", "Visualizar") Then
                Dim frm As New FRM_Configuracoes_Impressoras
                frm.ShowDialog()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'imagem
    Private Sub PbGeral_LogoTipo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PbGeral_LogoTipo.Click
        salvaImagem()
    End Sub

    Private Function salvaImagem() As Boolean
        OpenFileDialog1.ShowDialog()
    End Function

    ' frase e tela terminais
    Private Sub PBMenuTerminais_Click(ByVal sender As Object, ByVal e As EventArgs)
        terminalConfigfura()
    End Sub
    Private Sub terminalConfigfura()
        Try
            ' Same password gate as the printer dialog, titled for terminals.
            If TelaSenha(False, "CONFIGURAÇÃO " & "TERMINAIS", "Visualizar") Then

                Dim Tela As New FRM_Configuracoes_Terminais
                Tela.ShowDialog()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'frase e tela comandas
    Private Sub PBMenuComandasRF_Click(ByVal sender As Object, ByVal e As EventArgs)
        radioConfigura()
    End Sub
    Private Sub radioConfigura()
        Try
            ' Same password gate as the printer dialog, titled for order slips.
            If TelaSenha(False, "CONFIGURAÇÃO " & "COMANDAS", "Visualizar") Then
                Dim frm As New FRM_Configuracoes_Comandas
                frm.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a real X reading on the fiscal printer. The steps are: check that this is the local
    ''' configuration, check that a model is chosen, run the DARUMA 600 setup if needed, open the
    ''' port, then print. Each failed step stops the run.
    ''' </summary>
    Private Sub BtTestaX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTestaX.Click
        Try
            If Not MinhaConfiguracao() Then
                MsgBox("Não é possível testar o ECF de outro computador !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If
            If cbPerifericos_Modelo_ECF.Text = "" Then
                MsgBox("Selecione um modelo de ECF !", MsgBoxStyle.Critical, paf_nome)
                LimpaeFoco(cbPerifericos_Modelo_ECF)
                Exit Sub
            End If
            ' Any model whose text contains "DARUMA 600" must pass ConfiguraDaruma before its port
            ' is opened. If that setup fails, the test stops without a message.
            If InStr(cbPerifericos_Modelo_ECF.Text, "DARUMA 600") > 0 Then
                If Not ComECF.ConfiguraDaruma(cbPerifericos_Modelo_ECF.Text) Then Exit Sub
            End If
            ' The shared flag ecf_Drive is set only after the port opens. If the port does not
            ' open, focus returns to the model combo.
            If ComECF.AbrePortaECF(cbPerifericos_Modelo_ECF.Text, cbPerifericos_Serial_ECF.Text) Then
                ecf_Drive = True
            Else
                LimpaeFoco(cbPerifericos_Modelo_ECF)
                Exit Sub
            End If

            ' The reading uses the stored ECF serial number, the shared temp value and the
            ' configured state, not the text typed in this form.
            If Not ComECF.LeituraXECF(cbPerifericos_Modelo_ECF.Text, False, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) Then
                MsgBox("Erro ao testar Leitura X!", MsgBoxStyle.Critical, paf_nome)
                Exit Sub
            End If

            MsgBox("Leitura X impressa com sucesso!", MsgBoxStyle.Information, paf_nome)
        Catch ex As Exception
            ' Errors are logged through GravaLogErro with the model and port text attached, rather
            ' than shown in a message box.
            ComCLS.cErro.GravaLogErro(ex, Me,
                                      "Modelo:" & cbPerifericos_Modelo_ECF.Text & _
                                      " - Serial:" & cbPerifericos_Serial_ECF.Text)
        End Try
 
    End Sub


    ' rotina que abre a gaveta de dedheiro configurada no computador do usuario
    Private Sub BtTestaGaveta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTestaGaveta.Click
        Try
            If Not MinhaConfiguracao() Then
                MsgBox("Não é possível testar a gaveta de outro computador !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If
            ' The drawer is opened by the model text in the combo. An empty selection shows a
            ' prompt and focuses the combo instead.
            If cbPerifericos_Modelo_Gaveta.Text <> "" Then
                abreGaveta(cbPerifericos_Modelo_Gaveta.Text)

            Else
                MsgBox("Selecione um modelo de gaveta !", MsgBoxStyle.Critical, paf_nome)
                LimpaeFoco(cbPerifericos_Modelo_Gaveta)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    Private Sub cbPerifericos_Modelo_ECF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPerifericos_Modelo_ECF.SelectedIndexChanged

        ecf_AtivaSerial()

    End Sub
    ''' <summary>
    ''' Only models whose text contains BEMATECH, ZPM or ELGIN LOGGER let the user edit the serial
    ''' port. Every other model still has its port filled in, but the combo is disabled.
    ''' </summary>
    Private Sub ecf_AtivaSerial()
        Try
            If (InStr(cbPerifericos_Modelo_ECF.Text, "BEMATECH") > 0 Or InStr(cbPerifericos_Modelo_ECF.Text, "ZPM") > 0 Or InStr(cbPerifericos_Modelo_ECF.Text, "ELGIN LOGGER") > 0) Then

                cbPerifericos_Serial_ECF.Enabled = True
                If InStr(cbPerifericos_Modelo_ECF.Text, "BEMATECH") > 0 Then
                    ' For BEMATECH the port comes from key Porta in section Sistema of
                    ' BemaFI32.ini in the Windows system directory, with COM1 as the default.
                    cbPerifericos_Serial_ECF.Text = Config.LeDadoArquivoIni("Sistema", "Porta", "COM1", ConfigDiretorioSistemaWindows & "BemaFI32.ini")
                Else

                    ' For other models the port is read from the database that redeConfig points
                    ' to. When no stored value is found, COM1 is used.
                    If ComCLS.ProcuraCampos1("Porta ECF", redeConfig, "SELECT [Porta ECF] FROM [Configurações Periféricos]") Then ' se existir carrega
                        cbPerifericos_Serial_ECF.Text = ComCLS.Retorno1.Trim
                    Else
                        cbPerifericos_Serial_ECF.Text = "COM1"
                    End If
                End If
            Else
                cbPerifericos_Serial_ECF.Enabled = False

                If ComCLS.ProcuraCampos1("Porta ECF", redeConfig, "SELECT [Porta ECF] FROM [Configurações Periféricos]") Then ' se existir carrega
                    cbPerifericos_Serial_ECF.Text = ComCLS.Retorno1.Trim
                Else
                    cbPerifericos_Serial_ECF.Text = "COM1"
                End If
            End If

            ' The consumer-data checkbox is hidden only when the text equals "BEMATECH MP4200"
            ' exactly. A longer name that contains it leaves the checkbox visible.
            chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Visible = cbPerifericos_Modelo_ECF.Text <> "BEMATECH MP4200"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub cbPerifericos_Display_Torre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPerifericos_Display_Torre.SelectedIndexChanged
        ' A GERTEC USB display uses no serial port, so the port combo is disabled. Every other
        ' choice enables it.
        If cbPerifericos_Display_Torre.Text = "GERTEC USB" Then
            cbPerifericos_Serial_Display_Torre.Enabled = False
        Else
            cbPerifericos_Serial_Display_Torre.Enabled = True
        End If
    End Sub
    Private Sub chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.CheckedChanged

        ' Checking the option to print product codes also checks the product-details option it
        ' depends on. Unchecking it leaves the details option as it is.
        If chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Checked Then
            chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Checked = True
        End If

    End Sub

    Private Sub btnRecarrega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecarrega.Click
        computadorConfigura()
    End Sub
    ''' <summary>
    ''' Returns True only after a confirmed, successful load. Answering No, a failed telaCarrega or
    ''' an exception all leave the default False. The prompt names the selected computer only when
    ''' it is not the local configuration.
    ''' </summary>
    Private Function computadorConfigura() As Boolean
        Try

            ' The connection string points at the instance TestarInstancia returns for the
            ' selected computer name, with the local database credentials and pooling disabled. It
            ' replaces the shared redeConfig before telaCarrega reads from it.
            redeConfig = "data source=" & Config.TestarInstancia(Config.InstanciaDadosLocal, CbNome.Text) & ";database=" & Config.BancoDadosLocal & "; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
            If MinhaConfiguracao() Then
                If MsgBox("Carregar as configurações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Configurações") = MsgBoxResult.No Then Exit Function
                If telaCarrega() = False Then
                    MsgBox("Erro ao carregar as configurações !", MsgBoxStyle.Critical, paf_nome)
                    Exit Function
                End If
            Else
                If MsgBox("Carregar as configurações do computador " & CbNome.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Configurações") = MsgBoxResult.No Then Exit Function
                If telaCarrega() = False Then
                    MsgBox("Erro ao carregar as configurações do computador " & CbNome.Text & " !", MsgBoxStyle.Critical, paf_nome)
                    Exit Function
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    Private Sub CbNome_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CbNome.SelectedIndexChanged
        Try
            ' The last item in CbNome is a special entry. Selecting it reloads the computer list
            ' and skips the connection rebuild, but evento in Finally still runs.
            If CbNome.Items.Count - 1 = CbNome.SelectedIndex Then
                comboPCListaCarrega(True)
                Exit Sub
            End If

            ' The connection string is rebuilt the same way as in computadorConfigura, so later
            ' reads go to the selected computer.
            redeConfig = "data source=" & Config.TestarInstancia(Config.InstanciaDadosLocal, CbNome.Text) & ";database=" & Config.BancoDadosLocal & "; UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
            ' With the local configuration every group shows. Otherwise the network, NF-e and ECF
            ' serial fields are hidden, and peripherals show only when chkCompleto is checked.
            If MinhaConfiguracao() Then
                Me.gboxRede.Visible = True
                Me.gboxPeriferico.Visible = True
                Me.gboxNfe.Visible = True
                Me.lblSerieECF.Visible = True
                Me.txtPerifericos_Serie_ECF.Visible = True
            Else
                Me.gboxRede.Visible = False
                Me.gboxNfe.Visible = False
                Me.lblSerieECF.Visible = False
                Me.txtPerifericos_Serie_ECF.Visible = False
                If chkCompleto.Checked Then
                    Me.gboxPeriferico.Visible = True
                Else
                    Me.gboxPeriferico.Visible = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            evento()
        End Try
    End Sub

    Private Sub chkCompleto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompleto.CheckedChanged
        Try
            ' This is the same peripheral visibility rule as in CbNome_SelectedIndexChanged. The
            ' group is hidden only when chkCompleto is unchecked and the configuration is not the
            ' local one.
            If Not chkCompleto.Checked And Not MinhaConfiguracao() Then
                Me.gboxPeriferico.Visible = False
            Else
                Me.gboxPeriferico.Visible = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            evento()
        End Try
    End Sub

    Private Sub btTestaBalanca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTestaBalanca.Click
        Try
            Dim peso As String = ""

            If Not MinhaConfiguracao() Then
                MsgBox("Não é possível testar a balança de outro computador !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If

            ' The scale is read with the port, baud rate, parity and protocol currently chosen in
            ' the form, not the saved values. The weight comes back as a string.
            peso = LeituraBalanca(cbPerifericos_Balanca_Serial.Text, cbPerifericos_Balanca_Bits_Segundo.Text, cbPerifericos_Balanca_Paridade.Text, cbPerifericos_Balanca_Protocolo.Text)

            ' The weight is normalised to three decimals, and a leading zero digit is dropped before display. For
            ' example "01,25" has a comma in its last three characters, so it becomes "01,250".
            ' Its comma is then at position 3, so the leading digit is dropped, giving "1,250".
            If IsNumeric(peso) And peso <> "" Then
                If InStr(Microsoft.VisualBasic.Right(peso, 3), ",") <> 0 Then
                    peso = peso & "0"
                End If
                If InStr(peso, ",") = 3 And Microsoft.VisualBasic.Left(peso, 1) = "0" Then
                    peso = Microsoft.VisualBasic.Right(peso, Len(peso) - 1)
                End If
                MsgBox("Peso balança: Kg " & peso, MsgBoxStyle.Information, paf_nome)
            Else
                ' An empty or non-numeric result is reported as a failed weight capture.
                MsgBox("Erro ao capturar peso balança !", MsgBoxStyle.Critical, paf_nome)
            End If
           
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub BtTestaDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTestaDisplay.Click

        Try
            ' The display test is refused for a computer other than the local one. Exceptions in
            ' this handler are caught without any message.
            If Not MinhaConfiguracao() Then
                MsgBox("Não é possível testar o display de outro computador !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If
            PreparaDisplayTeste()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sends a fixed test text to the customer display as two lines. The text is 40 characters:
    ''' "LINHA 1" plus 13 "&gt;" fills the first 20, and the rest forms the second line.
    ''' </summary>
    Sub PreparaDisplayTeste()
        Try
            Dim texto As String = "LINHA 1>>>>>>>>>>>>>LINHA 2>>>>>>>>>>>>>"
            If texto <> "" Then
                Dim linha1 As String = UCase(crtTextoFixo(Microsoft.VisualBasic.Left(texto, 20), 20, 2))
                Dim linha2 As String = UCase(crtTextoFixo(Microsoft.VisualBasic.Mid(texto, 21), 20, 2))

                If linha1 <> "" Or linha2 <> "" Then
                    ' The chosen display model and its port come from the form. A success message
                    ' appears only when EnviaDisplayCliente returns True.
                    If EnviaDisplayCliente(cbPerifericos_Display_Torre.Text, cbPerifericos_Serial_Display_Torre.Text, linha1, linha2) Then
                        MsgBox("Texto enviado com sucesso !", MsgBoxStyle.Information, paf_nome)
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtTestaPinPadPendura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTestaPinPadPendura.Click
 

        ' The PinPad test only reports that the function is unavailable.
        MsgBox("Função não disponível !", MsgBoxStyle.Information, paf_nome)
    End Sub
End Class
