' Builds the touch counter form, choosing one of two control layouts and filling the menu title
' and footer from the ECF mode, the terminal-server licence value and the terminal number. Helper
' forms, the TEF object and the drawer-button flag from the config file are created as fields
' whenever an instance is built.
Option Strict Off
Option Explicit On

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        If FrmSize() Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
        End If


        Me.PBLogo2NFD.Visible = True
        Me.PBLogoNFD.Visible = False

        If UsarCLS.UsandoECF Then
            PbMenuSelecionaPrograma.Text = "Mister Chef PED"

            ' A licence value above zero labels the number "Terminal", otherwise "Cx". Subtraction
            ' binds tighter than &, so a TerminalNumero of "33" gives "Terminal: 2".
            If UsarCLS.CDbl2(Licenca_TerminalServer) > 0 Then
                PbRodapeVersaoAtual.Text = "Mister Chef.net ECF - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
            Else
                PbRodapeVersaoAtual.Text = "Mister Chef.net ECF - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
            End If
        Else
            PbMenuSelecionaPrograma.Text = "Mister Chef ECF"

            If UsarCLS.CDbl2(Licenca_TerminalServer) > 0 Then
                PbRodapeVersaoAtual.Text = "Mister Chef.net PED - Terminal: " & CDbl(UsarCLS.TerminalNumero) - 31
            Else
                PbRodapeVersaoAtual.Text = "Mister Chef.net PED - Cx: " & CDbl(UsarCLS.TerminalNumero) - 31
            End If
        End If


    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on explicit disposal, not from the finalizer path.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

    Dim UsarTEF As New ClassesMisterChefNet.ClasseTEF

    Dim AllowClose As Boolean = True
    ''' <summary>
    ''' These forms are constructed once per counter form and reused rather than created per use.
    ''' </summary>
    Dim FRM_Touch As New Frm_Teclado_Touch
    Dim FRM1 As New FRM_Pagamento
    Dim FRM2 As New FRM_Vendas_Mapa_Mesas

    Dim FRM_Especial As New FRM_Vendas_Especiais
    Dim SeletorTeladenovo As Boolean = False

    Dim tjCodigo As String = ""
    'Arquivo config BotaoGaveta
    Dim BotaoGaveta As Boolean = CBool(Util.ConfigFile.Ler("Caixa", "Botao Gaveta Touch", "0", UsarCLS.arqConfig))
End Class
