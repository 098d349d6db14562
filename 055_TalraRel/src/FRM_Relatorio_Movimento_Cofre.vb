Imports Stimulsoft.Report
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Controles

Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' ExpandeLoja starts True. It keeps that value until code in this class sets it otherwise.
    ''' </summary>
    Dim ExpandeLoja As Boolean = True
    ''' <summary>
    ''' SelecaoLojaC and SelecaoLoja start as empty strings rather than Nothing, so they can be
    ''' concatenated or compared before any store is picked.
    ''' </summary>
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' ExportaData and ExportaLoja have no initial value and stay Nothing until assigned, unlike
    ''' the two selection strings above.
    ''' </summary>
    Dim ExportaData As String
    Dim ExportaLoja As String
    ''' <summary>
    ''' FrmLoading starts True and stays True until code in this class clears it. Anything that
    ''' checks it sees the form as still loading until then.
    ''' </summary>
    Dim FrmLoading As Boolean = True

    ''' <summary>
    ''' NomeRelatorio holds the report title used by this form. Changing the literal changes that
    ''' title.
    ''' </summary>
    Dim NomeRelatorio As String = "Movimentação de Cofre"
    ''' <summary>
    ''' VB gives both names the trailing As String, so arzCargo and NumeroControle are both String
    ''' and both Nothing until assigned, not empty strings.
    ''' </summary>
    Dim arzCargo, NumeroControle As String

    ''' <summary>
    ''' These three are Public so that other code can set them on the instance before the form is
    ''' used. Each is False unless something sets it.
    ''' </summary>
    Public arzIST, arzUPT, arzDLT As Boolean
    ''' <summary>
    ''' arzLOAD is set to False explicitly, which matches the Boolean default.
    ''' </summary>
    Dim arzLOAD As Boolean = False


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. When it is False, only the base call
        ' below runs, and the managed components are left alone.
        If disposing Then
            ' components stays Nothing unless InitializeComponent creates a container, so it is
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base form always gets to release its own resources after
        ' the components are gone.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' dsPGTO and dtPGTO are Nothing until code assigns them. Dispose above does not touch them, so
    ''' anything that uses them must check first.
    ''' </summary>
    Private dsPGTO As DataSet
    Private dtPGTO As DataTable

#End Region

End Class
