' Builds the form, then shows PBExibicao2 and hides PBExibicao. Two other forms and a
' ClasseSegurancaInterna object are created as fields with each instance.
Imports ClassesMisterChefNet
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet.ClassesDiversas
Imports System.Drawing.Printing

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'Inicialização dos componentes do WinForms
        InitializeComponent()

        ' This runs after InitializeComponent, so it overrides whatever visibility the designer
        ' set.
        PBExibicao2.Visible = True
        PBExibicao.Visible = False

    End Sub

    'Dispose substitui Dispose do formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The components container may be Nothing, so it is checked before disposing.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " VARIÁVEIS E FUNÇÕES GLOBAIS "

#Region "Menu e Cache Header"
    'Formulários
    Private FRM1 As New FRM_Pagamento
    ''' <summary>
    ''' Field initializers run before the constructor body, so both forms already exist when
    ''' InitializeComponent runs.
    ''' </summary>
    Private FRM2 As New FRM_Vendas_Mapa_Mesas

#End Region

#Region "Definição Variáveis"
    'varivável de criptografia
    Dim UsaCriptografia As New ClasseSegurancaInterna
    Dim StopOperating As Boolean = False
#End Region

#End Region

End Class
