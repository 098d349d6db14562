' Holds the counter-sale form's state properties and sets its look. GuidVendaGravar looks up the
' sale to save from the open coupon number the first time it is needed, while the other properties
' only wrap backing fields. PintaTela colors the logo and sets the sector label from the globally
' selected sector, and runs on every activation and on first show. IniciarTela1024x768 sets the
' product list's fonts and column widths.
Imports TalraRel.MsgBoxEx
Imports System.Data.SqlClient

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports TalraRel.GridControlEx

Imports ClassesDraveDex

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region "Variáveis de classe"
    Public Property GuidVendaGravar() As Guid
        Get
            ' The lookup runs only while the cached Guid is still empty, the form name in
            ' FuncoesDados.ComCLS contains "Balcão", and a coupon number above zero is set. Once a
            ' Guid is found, later reads return it without querying again.
            If _guidVendaGravar = Nothing And InStr(FuncoesDados.ComCLS.FrmVenda, "Balcão") And intCOO > 0 Then
                _guidVendaGravar = FuncoesDados.ComCLS.GetGuidVendaCupomAbertoBalcao(intCOO)
            End If

            Return _guidVendaGravar
        End Get
        Set(value As Guid)
            _guidVendaGravar = value
        End Set
    End Property

    Public Property ModoContingencia() As Boolean
        Get
            Return _ModoContingencia
        End Get
        Set(ByVal value As Boolean)
            _ModoContingencia = value
        End Set
    End Property

    Public Property ModoEmergencial() As Boolean
        Get
            Return _ModoEmergencial
        End Get
        Set(ByVal value As Boolean)
            _ModoEmergencial = value
        End Set
    End Property

    Public Property TipoVenda() As String
        Get
            Return _tipoVenda
        End Get
        Set(ByVal value As String)
            _tipoVenda = value
        End Set
    End Property

    Private Sub PintaTela()
        If ClassesDraveDex.GlobaisSetores.SetorSelecionado IsNot Nothing Then
            ' Only these three screen types change the look. A selected sector with any other
            ' screen keeps the color and label already shown.
            If GlobaisSetores.SetorSelecionado.Tela = "BALCÃO" Or GlobaisSetores.SetorSelecionado.Tela = "MESA" Or GlobaisSetores.SetorSelecionado.Tela = "CARTÃO" _
            Then
                ' Alterações visuais no balcão dependendo do setor
                pctLogotipo.BackColor = GlobaisSetores.SetorSelecionado.CorTela
                LblSetor.Text = "Setor: " &
                    GlobaisSetores.SetorSelecionado.Setor
            End If
        Else
            ' With no sector selected, the label is cleared and the logo goes back to the neutral
            ' WhiteSmoke background.
            LblSetor.Text = ""
            pctLogotipo.BackColor = System.Drawing.Color.WhiteSmoke
        End If
    End Sub
    ''' <summary>
    ''' Repainting on activation picks up a sector that was changed while another window had focus.
    ''' </summary>
    Protected Overrides Sub OnActivated(e As System.EventArgs)
        PintaTela()
        MyBase.OnActivated(e)
    End Sub
    Protected Overrides Sub OnShown(e As System.EventArgs)
        PintaTela()
        MyBase.OnShown(e)
    End Sub

    Private Shared objLock As New Object
    Public Property SetorSelecionado() As Boolean
        Get
            Return _SetorSelecionado
        End Get
        Set(value As Boolean)
            _SetorSelecionado = value
        End Set
    End Property
    Private Property m_setorVenda() As ClassesDraveDex.SetorTO
        Get
            Return Me._m_setorVenda
        End Get
        Set(ByVal value As ClassesDraveDex.SetorTO)
            Me._m_setorVenda = value

        End Set
    End Property

    Private Sub IniciarTela1024x768()
        Me.lstProduto.HeaderFont = New Font("Arial", (9.75!), FontStyle.Bold)
        Me.lstProduto.Font = New Font("Arial", (9.75!), FontStyle.Regular)
        Me.lstProduto.ForeColor = System.Drawing.Color.Navy
        ' These are fixed widths in pixels for these four columns only.
        Col_Qtde.Width = 60
        Col_Valor.Width = 70
        Col_Item.Width = 40
        Col_Unidade.Width = 40
    End Sub

#End Region

End Class
