<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucDadosFiscais
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents colCOFINSCst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCOFINSTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCOFINSValor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCOFINSGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCOFINSVigenciaDataInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCOFINSVigenciaDataFim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIPITipo As DataGridViewTextBoxColumn
    Friend WithEvents colIPIValor As DataGridViewTextBoxColumn
    Friend WithEvents colIPIGuid As DataGridViewTextBoxColumn
    Friend WithEvents colIPIVigenciaDataInicio As DataGridViewTextBoxColumn
    Friend WithEvents colIPIVigenciaDataFim As DataGridViewTextBoxColumn
    Friend WithEvents colPISCst As DataGridViewTextBoxColumn
    Friend WithEvents colPISTipo As DataGridViewTextBoxColumn
    Friend WithEvents colPISValor As DataGridViewTextBoxColumn
    Friend WithEvents colPISGuid As DataGridViewTextBoxColumn
    Friend WithEvents colPISVigenciaDataInicio As DataGridViewTextBoxColumn
    Friend WithEvents colPISVigenciaDataFim As DataGridViewTextBoxColumn

#Region "Eventos"

    Public Event txtCstPISMultiplos_KeyDown As EventHandler
    Public Event cbTributo_KeyPress As EventHandler
    Public Event btExcluirPIS_Click As EventHandler
    Public Event btInserirPIS_Click As EventHandler
    Public Event btExcluirIPI_Click As EventHandler
    Public Event btInserirIPI_Click As EventHandler
    Public Event cbTipoCalculoPISMultiplos_SelectedIndexChanged As EventHandler
    Public Event btExcluirCofins_Click As EventHandler
    Public Event btInserirCofins_Click As EventHandler
    Public Event txtCstCOFINSMultiplos_KeyDown As EventHandler
    Public Event txtExigibilidadeIss_KeyDown As EventHandler
    Public Event txtCodigoServicoAbrasf_KeyDown As EventHandler
    Public Event txtNaturezaReceita_KeyDown As EventHandler
    Public Event cbCSOSN_DadosFiscais_SelectedIndexChanged As EventHandler
    Public Event cbTipoCalculoIPIMultiplos_SelectedIndexChanged As EventHandler
    Public Event cbCST_DadosFiscais_SelectedIndexChanged As EventHandler
    Public Event txtCFOP_Entrada_KeyDown As EventHandler
    Public Event cbTipoCalculoCOFINS_SelectedIndexChanged As EventHandler
    Public Event cbTipoCalculoPIS_SelectedIndexChanged As EventHandler
    Public Event txtCstCOFINS_KeyDown As EventHandler
    Public Event txtCstPIS_KeyDown As EventHandler
    Public Event txtNCM_KeyDown As EventHandler
    Public Event cbTributo_SelectedIndexChanged As EventHandler
    Public Event txtImposto_TextChanged As EventHandler
    Public Event txtImposto_KeyDown As EventHandler
    Public Event cbIPPT_KeyPress As EventHandler
    Public Event cbIAT_KeyPress As EventHandler
    Public Event cbTipoCalculoCOFINSMultiplos_SelectedIndexChanged As EventHandler
    Public Event txtNaturezaOperacaoISSQN_KeyDown As EventHandler

#End Region

End Class
