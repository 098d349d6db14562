Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The settings window (FRM_Configuracoes_Geral): it opens with this computer's settings, Gravar
''' (atualiza) stores a tab's settings in their tables and the INI, and a window opened again reads
''' them back (telaCarrega).
''' </summary>
Public Class GeralTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    Private Function Abre() As FRM_Configuracoes_Geral
        Dim f = Tela.SemConstrutor(Of FRM_Configuracoes_Geral)()
        f.Show()
        Dim mensagens = Tela.Respondendo("OK", Sub() Tela.Chama(f, "FRM_Configuracoes_Geral_Load", f, EventArgs.Empty))
        Assert.Empty(mensagens)
        Return f
    End Function

    <Fact>
    Public Sub GravarGuardaNaTabelaENoIniELeDeNovo()
        Dim marcado As Boolean
        Dim f = Abre()
        Try
            Assert.Equal(Config.ConsultaNomePC, CType(Tela.Campo(f, "CbNome"), Control).Text)
            Dim imprimirBar = CType(Tela.Campo(f, "chkBalcao_Imprimir_Bar"), DevExpress.XtraEditors.CheckEdit)
            marcado = Not imprimirBar.Checked
            imprimirBar.Checked = marcado
            CType(Tela.Campo(f, "txtGeral_Email"), Control).Text = "loja@exemplo.com.br"
            CType(Tela.Campo(f, "txtRede_Servidor"), Control).Text = "servidor-teste"
            CType(Tela.Campo(f, "txtRede_Servidor_Local"), Control).Text = "localhost"
            CType(Tela.Campo(f, "txtLoja"), Control).Text = "1"
            CType(Tela.Campo(f, "cbPerifericos_Serial_Display_Torre"), Control).Text = "COM2"
            CType(Tela.Campo(f, "cbPerifericos_Serial_PinPad_Pendura"), Control).Text = "COM3"
            CType(Tela.Campo(f, "cbPerifericos_Balanca_Serial"), Control).Text = "COM4"
            CType(Tela.Campo(f, "txtNFe_CFOP_Subs"), Control).Text = "5405"
            CType(Tela.Campo(f, "txtNFe_CFOP_Tributado"), Control).Text = "5102"
            CType(Tela.Campo(f, "txtNFe_CFOP_Servico"), Control).Text = "5933"
            CType(Tela.Campo(f, "txtQtdAntecedenciaComodato"), Control).Text = "2"
            For i = 1 To 4
                CType(Tela.Campo(f, "cboPrioridade_Entrega" & i), ComboBox).SelectedIndex = i - 1
            Next
            Dim gravou As Boolean
            Dim mensagens = Tela.Respondendo("Yes", Sub() gravou = CBool(Tela.Chama(f, "atualiza")))
            Assert.True(gravou, String.Join(" / ", mensagens))
            Assert.Equal(marcado, CBool(Ambiente.Consulta("SELECT [Imprimir Bar Balcão] FROM [Configurações Balcao]").Rows(0)(0)))
            Assert.Equal("servidor-teste", Util.ConfigFile.Ler("Rede", "Servidor", "", Util.ConfigFile.file))
            Assert.Equal("COM2", Ambiente.Consulta("SELECT [Serial Display Torre Cliente] FROM [Configurações Periféricos]").Rows(0)(0))
        Finally
            f.Dispose()
        End Try

        Dim outra = Abre()
        Try
            Assert.Equal(marcado, CType(Tela.Campo(outra, "chkBalcao_Imprimir_Bar"), DevExpress.XtraEditors.CheckEdit).Checked)
            Assert.Equal("servidor-teste", CType(Tela.Campo(outra, "txtRede_Servidor"), Control).Text)
            Assert.Equal("COM2", CType(Tela.Campo(outra, "cbPerifericos_Serial_Display_Torre"), Control).Text)
        Finally
            outra.Dispose()
        End Try
    End Sub

    ' the SMTP, FTP and connection passwords stay as typed when their box is left
    <Fact>
    Public Sub SenhasComoDigitadas()
        Dim f = Abre()
        Try
            For Each nome In {"txtCompras_SMTPSenha", "txtSenhaEMail", "txtSenhaFTP", "txtSenhaConecta", "txtSenhaConectaProxy", "txtSenhaFTPSocioTorcedor"}
                Dim senha = CType(Tela.Campo(f, nome), Control)
                senha.Text = "SenhaForte1"
                Tela.Chama(senha, "OnLostFocus", EventArgs.Empty)
                Assert.Equal("SenhaForte1", senha.Text)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
