' Partial form class whose constructor gates startup. It initialises the designer controls, then
' applies a licence date, then takes a lock file so only one instance runs, then loads the
' configuration, and optionally asks for a password. A failure at the lock, configuration or
' password step ends the whole process with End. Dispose releases the designer components.
Imports Ferramentas.Frm_FuncoesFerramentas
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Imports System.IO
Imports System.Management
Imports Util.MensagensClass
Imports Util.StringClass
Imports ClassesMisterChefNet.Log
Imports Util.SegurancaClass
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.cfg_impressora
Imports ClassesMisterChefNet.Formulario
Imports Util
Imports ClassesMisterChefNet.Parametros_de_vendas
Imports TorneVan
Imports Ferramentas.Frm_Impressora_Fiscal

Imports System.ServiceProcess
Imports System.IO.File
Imports System.IO.FileInfo
Imports Util.Arquivos

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    Dim UsarECF As New ClassesFiscais
    Dim Plano_Ajustado As Boolean = False

    Dim Sqlinsert As String = ""

    Dim fldCod As String = ""
    Dim fldNome As String = ""
    Dim fldUn As String = ""
    Dim fldGrupo As String = ""
    Dim fldSubGrupo As String = ""
    Dim fldPreco As String = ""
    Dim fldLocalImpressao As String = ""
    Dim fldTributo As String = ""
    Dim fldImposto As String = ""
    Dim fldLoja As String = ""
    Dim fldTextoFiscal As String = ""
    Dim fldTextoBotaoTouch As String = ""
    Dim fldTextoBotaoPocket As String = ""

    'Required by the Windows Form Designer

    Sub New()
        InitializeComponent()
        Dim dataLimite As String
        Dim segurancaInternaDTO As New ClassesMisterChefNet.ClasseSegurancaInterna
        ' The limit date string returned by the security check is passed unchanged to
        ' AtribuiLicencaFRM.
        dataLimite = segurancaInternaDTO.VerificaSeguranca()
        AtribuiLicencaFRM(dataLimite)

        Dim arquivo As String = "c:\ms\misterchefnet\Ferramentas.txt"
        Dim ponteiro As Integer = 0

        ' The lock is taken before the configuration loads, so a second instance quits without
        ' touching any settings.
        If Not Util.File.tranca(arquivo, ponteiro) Then
            MsgBox("Outra instância do aplicativo [Ferramentas] está em execução !", vbExclamation, Config.paf_nome)
            End
        End If


        ' A failed configuration load ends the process before the password setting is ever read.
        If SelecionaCarregaConfig() = False Then
            MontaMsgBoxLocal("Erro ao carregar as configurações!", 3, "Miste Chef.net")
            End
        End If


        ' The Senha key in the Ferramentas section of the ini file decides whether the password
        ' screen appears, with "1" used when the key is missing.
        Dim Utilizar_Senha As Boolean = Util.Booleano.c_boolean(ConfigFile.Ler("Ferramentas", "Senha", "1", "C:\ms\misterchefnet\misterchefnet.ini"))

        If Utilizar_Senha = False Then Exit Sub

        ' The password screen runs inside the constructor, so a rejected password ends the process
        ' before the form is shown.
        If TelaSenha(False, "CONFIGURAÇÃO GERAL", "Visualizar") = False Then End
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit dispose, while the base class
        ' is always called.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
