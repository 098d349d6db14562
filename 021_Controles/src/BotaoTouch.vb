''' <summary>
''' Botão das telas de toque: fundo em degradê de duas cores com cantos arredondados (BordaRedonda),
''' cores próprias com o mouse sobre ele e pressionado, imagem e texto alinhado. Um clique do mouse
''' levanta OnCliqueDoMouse, e só ele (Click fica para quem chama sem mouse), para que as telas que
''' tratam os dois não vendam duas vezes.
''' </summary>
Public Class BotaoTouch
    Inherits Control

    Public Event OnCliqueDoMouse(ByVal sender As Object, ByVal e As MouseEventArgs)

    Private ReadOnly Cores(5) As Color
    Private _BordaRedonda As Integer
    Private _Imagem As Image
    Private _AlinhaTextoVertical As DevExpress.Utils.VertAlignment
    Private _AlinhaTextoHorizontal As DevExpress.Utils.HorzAlignment
    Private ReadOnly Dica As New ToolTip
    Private MouseDentro, Pressionado As Boolean

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.StandardClick Or ControlStyles.StandardDoubleClick, False)
        BackColor = Color.Transparent
    End Sub

    ''' <summary>Aparência no modelo dos botões DevExpress, guardada com o botão.</summary>
    Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject

    Private Sub DefineCor(ByVal i As Integer, ByVal Cor As Color)
        Cores(i) = Cor
        Invalidate()
    End Sub

    Public Property BotaoCorFundo1 As Color
        Get
            Return Cores(0)
        End Get
        Set(ByVal value As Color)
            DefineCor(0, value)
        End Set
    End Property

    Public Property BotaoCorFundo2 As Color
        Get
            Return Cores(1)
        End Get
        Set(ByVal value As Color)
            DefineCor(1, value)
        End Set
    End Property

    Public Property BotaoCorFundoMouseIn1 As Color
        Get
            Return Cores(2)
        End Get
        Set(ByVal value As Color)
            DefineCor(2, value)
        End Set
    End Property

    Public Property BotaoCorFundoMouseIn2 As Color
        Get
            Return Cores(3)
        End Get
        Set(ByVal value As Color)
            DefineCor(3, value)
        End Set
    End Property

    Public Property CorPressionado1 As Color
        Get
            Return Cores(4)
        End Get
        Set(ByVal value As Color)
            DefineCor(4, value)
        End Set
    End Property

    Public Property CorPressionado2 As Color
        Get
            Return Cores(5)
        End Get
        Set(ByVal value As Color)
            DefineCor(5, value)
        End Set
    End Property

    ''' <summary>Raio dos cantos em pixels; 0 deixa o botão retangular.</summary>
    Public Property BordaRedonda As Integer
        Get
            Return _BordaRedonda
        End Get
        Set(ByVal value As Integer)
            _BordaRedonda = value
            Invalidate()
        End Set
    End Property

    Public Property Imagem As Image
        Get
            Return _Imagem
        End Get
        Set(ByVal value As Image)
            _Imagem = value
            Invalidate()
        End Set
    End Property

    Public Property AlinhaTextoVertical As DevExpress.Utils.VertAlignment
        Get
            Return _AlinhaTextoVertical
        End Get
        Set(ByVal value As DevExpress.Utils.VertAlignment)
            _AlinhaTextoVertical = value
            Invalidate()
        End Set
    End Property

    Public Property AlinhaTextoHorizontal As DevExpress.Utils.HorzAlignment
        Get
            Return _AlinhaTextoHorizontal
        End Get
        Set(ByVal value As DevExpress.Utils.HorzAlignment)
            _AlinhaTextoHorizontal = value
            Invalidate()
        End Set
    End Property

    Public Property TextoBotao As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Property TagBotao As Object
        Get
            Return Tag
        End Get
        Set(ByVal value As Object)
            Tag = value
        End Set
    End Property

    Public Property FonteBotao As Font
        Get
            Return Font
        End Get
        Set(ByVal value As Font)
            Font = value
        End Set
    End Property

    ''' <summary>Cor do texto.</summary>
    Public Property FonteTextoBotao As Color
        Get
            Return ForeColor
        End Get
        Set(ByVal value As Color)
            ForeColor = value
        End Set
    End Property

    Public Property ToolTipBotao As String
        Get
            Return Dica.GetToolTip(Me)
        End Get
        Set(ByVal value As String)
            Dica.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MouseDentro = True
        Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MouseDentro = False
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        Pressionado = True
        Invalidate()
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>Soltar o botão do mouse sobre o botão pressionado é o clique.</summary>
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        Dim Clique As Boolean = Pressionado AndAlso ClientRectangle.Contains(e.Location)
        Pressionado = False
        Invalidate()
        MyBase.OnMouseUp(e)
        If Clique Then RaiseEvent OnCliqueDoMouse(Me, e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
        If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
        Dim i As Integer = If(Pressionado, 4, If(MouseDentro, 2, 0))
        If Cores(i).IsEmpty Then i = 0
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using Caminho As Drawing2D.GraphicsPath = Contorno(r, Math.Min(_BordaRedonda, Math.Min(r.Width, r.Height) \ 2))
            Using Pincel As New Drawing2D.LinearGradientBrush(r, Cores(i), If(Cores(i + 1).IsEmpty, Cores(i), Cores(i + 1)), Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillPath(Pincel, Caminho)
            End Using
            Using Caneta As New Pen(ControlPaint.Dark(If(Cores(i).IsEmpty, BackColor, Cores(i))))
                e.Graphics.DrawPath(Caneta, Caminho)
            End Using
        End Using
        If _Imagem IsNot Nothing Then
            Dim Tam As Size = _Imagem.Size
            If Tam.Width > Width - 6 OrElse Tam.Height > Height - 6 Then
                Dim Escala As Double = Math.Min((Width - 6) / Tam.Width, (Height - 6) / Tam.Height)
                Tam = New Size(CInt(Tam.Width * Escala), CInt(Tam.Height * Escala))
            End If
            e.Graphics.DrawImage(_Imagem, (Width - Tam.Width) \ 2, (Height - Tam.Height) \ 2, Tam.Width, Tam.Height)
        End If
        Dim Formato As TextFormatFlags = TextFormatFlags.WordBreak
        Select Case _AlinhaTextoHorizontal
            Case DevExpress.Utils.HorzAlignment.Near : Formato = Formato Or TextFormatFlags.Left
            Case DevExpress.Utils.HorzAlignment.Far : Formato = Formato Or TextFormatFlags.Right
            Case Else : Formato = Formato Or TextFormatFlags.HorizontalCenter
        End Select
        Select Case _AlinhaTextoVertical
            Case DevExpress.Utils.VertAlignment.Top : Formato = Formato Or TextFormatFlags.Top
            Case DevExpress.Utils.VertAlignment.Bottom : Formato = Formato Or TextFormatFlags.Bottom
            Case Else : Formato = Formato Or TextFormatFlags.VerticalCenter
        End Select
        TextRenderer.DrawText(e.Graphics, Text, Font, Rectangle.Inflate(r, -3, -3), If(Enabled, ForeColor, SystemColors.GrayText), Formato)
        MyBase.OnPaint(e)
    End Sub

    Private Shared Function Contorno(ByVal r As Rectangle, ByVal Raio As Integer) As Drawing2D.GraphicsPath
        Dim Caminho As New Drawing2D.GraphicsPath
        If Raio <= 0 Then
            Caminho.AddRectangle(r)
        Else
            Dim d As Integer = Raio * 2
            Caminho.AddArc(r.X, r.Y, d, d, 180, 90)
            Caminho.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            Caminho.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            Caminho.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            Caminho.CloseFigure()
        End If
        Return Caminho
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Dica.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
