' Supplies the constructor and disposal half of a DevExpress form whose controls are built by
' designer code, setting two values before those controls exist.
Imports TalraRel.FuncoesGlobaisMenu2
Imports TalraRel.ClasseVariaveisGlobais_TalraRel
Imports TalraRel.ClasseVariaveisGlobais
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports System.ComponentModel
Imports TalraRel.Relatorios
Imports ClassesMisterChefNet
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils.Menu
Imports System.Data.DataTable
Imports System.Data.DataView
Imports System.Data.DataSet

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        ' Both values are assigned before InitializeComponent, so they already hold while the
        ' controls are being created.
        AberturaTela = True
        CodigoLojaSelecionada = ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose and only if the container exists;
        ' with disposing False, only the base call runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
