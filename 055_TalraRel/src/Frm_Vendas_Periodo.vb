Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, never from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        '
        'Frm_Vendas_Periodo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 117)
        Me.Name = "Frm_Vendas_Periodo"
        Me.Text = "Frm_Vendas_Periodo"

    End Sub

#End Region

#Region "DECLARAÇÂO DE VARIÁVEIS"
    Dim itemDataUm As String
    Dim itemDataDois As String
    ''' <summary>
    ''' Every record type starts switched on, so all are produced unless a switch is cleared.
    ''' </summary>
    Dim itemGera10 As Boolean = True
    Dim itemGera11 As Boolean = True
    Dim itemGera50 As Boolean = True
    Dim itemGera54 As Boolean = True
    Dim itemGera60 As Boolean = True
    Dim itemGera60M As Boolean = True
    Dim itemGera60A As Boolean = True
    Dim itemGera60D As Boolean = True
    Dim itemGera60I As Boolean = True
    Dim itemGera60R As Boolean = True
    Dim itemGera61 As Boolean = True
    Dim itemGera61R As Boolean = True
    Dim itemGera75 As Boolean = True
#End Region

#Region "FUNÇÂO CARREGA O FORM"
    Public Function FrmLoad() As Boolean
        ' If either read fails, the message is shown and not rethrown, so the caller carries on; a
        ' date not yet read keeps its earlier value, Nothing on first load.
        Try
            itemDataUm = FuncoesDados.FuncaoPeriodoInicio
            itemDataDois = FuncoesDados.FuncaoPeriodoFinall
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

End Class
