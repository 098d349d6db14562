' Declares the fields of a DevExpress form with a menu bar holding new, cancel, save and delete
' buttons, plus three public Boolean flags and private row, identifier, recording and plan-number
' state, with no methods acting on them here.
Imports System.Security.AccessControl
Imports Microsoft.VisualBasic.FileIO
Imports System.Transactions
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports System.Drawing
Imports Util.Funcoes
Imports RenroNex.Funcoes
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Skins
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' WithEvents lets handlers attach to the bar manager and its items through Handles clauses.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These three flags are Public, so code outside the form can set them.
    ''' </summary>
    Public arzINSERT As Boolean
    Public arzUPDATE As Boolean
    Public arzDELETE As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields private to the form.
    ''' </summary>
    Dim arzRow As Double
    Dim arzGUID As String
    Dim ComGravacao As Boolean
    Dim NumeroPlano As String
#Region " Windows Form Designer generated code "

#End Region

    Private FrmOpen As Boolean 'Seta como False se o formulário estiver fechado

    Private components As System.ComponentModel.IContainer


End Class
