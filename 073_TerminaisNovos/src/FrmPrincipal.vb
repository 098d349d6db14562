Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' The host of the wired terminals, as FuncoesTerminais, FuncoesColleter and FuncoesGradual use
''' it: the working row of each terminal (ListTerminais, one row a channel,
''' the columns the dialogue reads and writes), the list of the terminals connected (at most
''' Licenca_MT), one list of the table's items per terminal (ListProdutos) and the polling its
''' timer does; the terminals are started on the port Terminais.ini names and shut on close.
''' </summary>
Public Class FrmPrincipal

    Private Shared m_DefInstance As FrmPrincipal
    Public ListProdutos() As ListView
    Private Porta As Short
    Private Canais As Short

    Public Shared Property DefInstance() As FrmPrincipal
        Get
            If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then
                m_DefInstance = New FrmPrincipal
            End If
            Return m_DefInstance
        End Get
        Set(ByVal Value As FrmPrincipal)
            m_DefInstance = Value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        m_DefInstance = Me
        Dim Seguranca As New ClasseSegurancaInterna
        Dim Licenca As String = Seguranca.VerificaSeguranca()
        If Licenca = "" Then
            MsgBox("Arquivo de Licença não encontrado!", MsgBoxStyle.Critical, "Licença")
            End
        ElseIf Mid(Licenca, 1, 4) = "Erro" Then
            MsgBox(Licenca, MsgBoxStyle.Critical, "Licença")
            End
        End If
        Dim Cripto As New SegurancaMisterChef.ClasseCriptografia
        If UCase(Cripto.RetornaSerialHD) <> Trim(UCase(Mid(Licenca, 1131, 100))) Then
            MsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor.", MsgBoxStyle.Critical, "Licença")
            End
        End If
        Licenca_MT = Util.Conversoes.Converters.CDbl2(Mid(Licenca, 1611, 10).Trim)
        If Licenca_MT <= 0 Then
            MsgBox("Sua licença de uso não permite o uso de terminais !", MsgBoxStyle.Critical, "Licença")
            End
        End If
    End Sub

    Private Sub FrmPrincipal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If Not Inicia() Then Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ' the settings of the terminals (Terminais.ini, written by the settings program) and the
    ' start of the hub
    Public Function Inicia() As Boolean
        Inicia = False
        If Not ComCLS.ConfiguracaoMrCHEF(False, False) Then Exit Function
        Const Ini As String = "C:\Ms\Misterchefnet\Terminais.ini"
        ConfigModeloTerminal = UCase(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Modelo", "COLLETER", Ini))
        ComCLS.FrmVenda = IIf(UCase(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", "MESA", Ini)) = "MESA", "MESA", "CARTAO")
        ComCLS.ConfigTipo = IIf(ComCLS.FrmVenda = "MESA", "Mesa", "Cartão")
        ConfigCanaisInicial = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Inicial", "0", Ini))
        ConfigCanaisFinal = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Terminal Final", Licenca_MT - 1, Ini))
        DigitoMaximoMesaArz = IIf(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "14 Digito Mesa", "0", Ini) = "1", 14, 4)
        ' the seconds a price-check terminal keeps a price before it asks for the next product
        ConfigTempoLimpa = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("CONFIGURACOES GERAIS", "Tempo Limpa", "0", Ini))
        CompletaDigitoMesaArz = 16
        Porta = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("CONFIGURACOES COLLETER", "Serial", "1", Ini))
        Canais = ConfigCanaisFinal
        ConfigLPTUsada = Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "LPT", "", Ini)
        ConfigTimer = Config.LeDadoArquivoIni("CONFIGURACOES GRADUAL", "Timer", "", Ini)
        PreparaListas()
        Dim Hubs As Short = Util.Conversoes.Converters.CDbl2(Config.LeDadoArquivoIni("CONFIGURACOES COLLETER", "CanaisHub", "0", Ini))
        If Not IniciaTerminais(Porta, Canais, ListTerminais, Hubs, ConfigLPTUsada, ConfigTimer) Then Exit Function
        Timer1.Enabled = True
        Inicia = True
    End Function

    ' one working row and one list of items per channel
    Public Sub PreparaListas()
        ListTerminais.Items.Clear()
        ReDim ListProdutos(Canais)
        For i As Integer = 0 To Canais
            ListTerminais.Items.Add(CStr(i))
            ListProdutos(i) = New ListView
        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            LeituraTerminais(ListTerminais, ListConectados)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub FrmPrincipal_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Timer1.Enabled = False
            EncerraTerminais(Porta, ListTerminais)
        Catch ex As Exception
        End Try
    End Sub
End Class
