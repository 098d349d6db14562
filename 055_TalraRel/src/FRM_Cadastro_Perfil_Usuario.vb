' Declares part of a form derived from DevExpress XtraForm, holding its flag and state fields, its
' control fields and its lifetime code. The constructor's only step is the InitializeComponent
' call. Dispose releases the components container before handing cleanup to the base form. Each
' control field is declared WithEvents, so Handles clauses can bind event handlers to it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports Stimulsoft.Controls
Imports Controles
Imports ClassesMisterChefNet
Imports Pelvatra
Partial Public Class FRM_Cadastro_Perfil_Usuario
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' These public flags are visible to any code holding the form and start as False until
    ''' something sets them.
    ''' </summary>
    Public Inserir As Boolean
    Public CloseFinalArz As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Private GravandoRuaCEPArz As Boolean = False
    Private Row As Double
    Private GUID As String
    Private Taxa_Entrega_Original As String


    ''' <summary>
    ''' This field starts as True, unlike every other Boolean field here, which starts as False.
    ''' </summary>
    Private AberturaTela As Boolean = True

    ''' <summary>
    ''' This container stays Nothing until something assigns it, which is why Dispose checks it
    ''' before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The container is released only on an explicit dispose (disposing is True) and only if it
    ''' exists. The base Dispose always runs last, so the form's own resources are released after
    ''' its components.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' handlers from the old control to the new one. The fields are Nothing until assigned.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtCodigoRua As System.Windows.Forms.Label
    Friend WithEvents lblCodigoRua As System.Windows.Forms.Label
    Friend WithEvents txtTipoRua As Controles.TextoNumerico
    Friend WithEvents lblTipoRua As System.Windows.Forms.Label
    Friend WithEvents txtCidade As Controles.TextoNumerico
End Class
