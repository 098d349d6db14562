Imports System.Windows.Forms

''' <summary>
''' The progress window AsyncManager shows by default: the message above a progress bar that
''' runs as a marquee until a value is given.
''' </summary>
Public Class frmBarraProgresso : Inherits IBarraProgresso

    Private lblMensagem As New Label With {.Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter}
    Private pbProgresso As New ProgressBar With {.Dock = DockStyle.Bottom, .Style = ProgressBarStyle.Marquee}

    Public Sub New()
        Text = "Aguarde"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        ControlBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Drawing.Size(360, 80)
        Controls.Add(lblMensagem)
        Controls.Add(pbProgresso)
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
