Imports System.Windows.Forms

''' <summary>
''' The BDNet progress window: the message of the step running above a bar that counts the
''' update's scripts (DefineProgressoMaximo, AtualizaProgresso) or a percentage (the backup).
''' AsyncManager shows it while the update runs and closes it at the end; the update's questions
''' use it as their owner.
''' </summary>
Public Class frmProgressoAjustaBD : Inherits Util.IBarraProgresso

    Private lblMensagem As New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}
    Private pbProgresso As New ProgressBar With {.Dock = DockStyle.Bottom, .Style = ProgressBarStyle.Marquee}

    Public Sub New()
        Text = "Ajuste de banco de dados"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Drawing.Size(420, 90)
        Controls.Add(lblMensagem)
        Controls.Add(pbProgresso)
    End Sub

    Public Sub DefineProgressoMaximo(ByVal maximo As Integer)
        pbProgresso.Style = ProgressBarStyle.Blocks
        pbProgresso.Maximum = maximo
        pbProgresso.Value = 0
    End Sub

    Public Sub AtualizaProgresso(ByVal mensagem As String, ByVal valor As Integer)
        Me.Mensagem = mensagem
        Progresso = valor
    End Sub

    Public Overrides Property Mensagem() As String
        Get
            Return lblMensagem.Text
        End Get
        Set(ByVal value As String)
            lblMensagem.Text = value
        End Set
    End Property

    Public Overrides Property Style() As ProgressBarStyle
        Get
            Return pbProgresso.Style
        End Get
        Set(ByVal value As ProgressBarStyle)
            pbProgresso.Style = value
        End Set
    End Property

    Public Overrides Property Progresso() As Integer
        Get
            Return pbProgresso.Value
        End Get
        Set(ByVal value As Integer)
            pbProgresso.Value = Math.Max(pbProgresso.Minimum, Math.Min(pbProgresso.Maximum, value))
        End Set
    End Property

End Class
