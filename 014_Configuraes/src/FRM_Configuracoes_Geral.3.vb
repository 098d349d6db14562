' Builds the general configuration form and gates its startup: the constructor runs license,
' single-instance, configuration and password checks in turn, and a failed check can end the
' program. The instance check runs before an empty or error license is judged, so a second copy is
' refused first.
Imports System.ComponentModel
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles
Imports Stimulsoft.Controls
Imports Stimulsoft.Report
Imports Util
Imports System.Resources
Imports SegurancaMisterChef
Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    Dim _spdNFeX As NFeX.spdNFeX = New NFeX.spdNFeX()
    Dim IdConfiguracaoTef As Integer = 0
    Dim arqAuttar As String = ""

    Public Sub New()
        Dim Licencas As String


        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'Autenticação de segurança do programa
        Licencas = seg.VerificaSeguranca
        ' A non-empty license string must pass Modulo.licencas; an empty one is handled further
        ' down, where the user may choose to continue.
        If Licencas <> "" Then
            If Not (Modulo.licencas(Licencas)) Then
                Application.Exit()
                End
            End If
        End If
        Dim pastaPrincipal As String = "c:\ms\misterchefnet\Configuracoes.txt"
        Dim it As New Integer
        it = 0
        ' A False result from File.tranca is treated as another running instance, and End stops
        ' the process at once.
        If File.tranca(pastaPrincipal, it) = False Then
            MsgBox("Outra instância do aplicativo [Configuracoes] está em execução !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End
            Exit Sub
        End If
        If Licencas = "" Then
            MsgBox("Arquivo de licença não encontrado!", MsgBoxStyle.Critical, Config.paf_nome)
            If MsgBox("Deseja continuar mesmo assim ?" + vbCr + "Algumas funções podem não funcionar corretamente!", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Application.Exit()
                End
                Exit Sub
            End If
        ElseIf Mid(Licencas, 1, 4) = "Erro" Then
            MsgBox(Licencas, MsgBoxStyle.Critical, Config.paf_nome)
            Application.Exit()
            End
            Exit Sub
        End If

        If ComCLS.ConfiguracaoMrCHEF(False, False) = False Then
            Application.Exit()
            End
            Exit Sub
        End If
        ' Opening requires the "Visualizar" permission on this screen; refusal ends the program.
        If Not Modulo.TelaSenha(True, "CONFIGURAÇÃO GERAL", "Visualizar") Then
            Application.Exit()
            End
            Exit Sub
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
