' A button that opens a DevExpress popup menu at the cursor on mouse-up; its entries are added to
' that popup in the constructor by a helper object. ComCLS, UsarECF and ExibirItensECF read and
' write module-level fields, not instance fields, so every instance shares them. Each mouse-up
' copies those fields into the shared fiscal menu items object. ForeColorMenu and FontMenu push a
' color or font into every item of the popup's bar manager, and the Reset/ShouldSerialize methods
' let the designer decide whether to persist these properties.
Partial Public Class SimpleButtonMenuPAF

    Dim objTaldaVia As TaldaviaMenuFiscal

    Public Property ComCLS() As ClassesMisterChefNet.ClasseFuncoesGerais 'Trecho adicionado
        Get 'Trecho adicionado
            Return cComCLS 'Trecho adicionado
        End Get 'Trecho adicionado
        Set(ByVal Value As ClassesMisterChefNet.ClasseFuncoesGerais) 'Trecho adicionado
            cComCLS = Value 'Trecho adicionado
        End Set 'Trecho adicionado
    End Property 'Trecho adicionado

    Public Property UsarECF() As TorneVan.ClassesFiscais 'Trecho adicionado
        Get 'Trecho adicionado
            Return cUsarECF 'Trecho adicionado
        End Get 'Trecho adicionado
        Set(ByVal Value As TorneVan.ClassesFiscais) 'Trecho adicionado
            cUsarECF = Value 'Trecho adicionado
        End Set 'Trecho adicionado
    End Property 'Trecho adicionado

    Public Property ExibirItensECF() As Boolean 'Trecho adicionado
        Get 'Trecho adicionado
            Return blnExibirItensECF 'Trecho adicionado
        End Get 'Trecho adicionado
        Set(ByVal Value As Boolean) 'Trecho adicionado
            blnExibirItensECF = Value 'Trecho adicionado
        End Set 'Trecho adicionado
    End Property 'Trecho adicionado

    Dim DrawingForeColorMenu As System.Drawing.Color
    Public Property ForeColorMenu() As System.Drawing.Color
        Get
            Return DrawingForeColorMenu
        End Get
        Set(ByVal Value As System.Drawing.Color)
            DrawingForeColorMenu = Value
            Dim itemDrop As DevExpress.XtraBars.BarItem
            ' The loop walks every item in the bar manager at the moment of assignment, so items
            ' added afterwards keep their own appearance.
            For Each itemDrop In PopUpTela.Manager.Items
                ' Setting Normal, Hovered and Pressed in both the bar and in-menu appearances
                ' keeps the text color from changing on hover or click.
                itemDrop.ItemAppearance.Normal.ForeColor = DrawingForeColorMenu
                itemDrop.ItemInMenuAppearance.Normal.ForeColor = DrawingForeColorMenu
                itemDrop.ItemAppearance.Hovered.ForeColor = DrawingForeColorMenu
                itemDrop.ItemInMenuAppearance.Hovered.ForeColor = DrawingForeColorMenu
                itemDrop.ItemAppearance.Pressed.ForeColor = DrawingForeColorMenu
                itemDrop.ItemInMenuAppearance.Pressed.ForeColor = DrawingForeColorMenu
            Next
        End Set
    End Property

    Public Sub ResetFontColorMenu()
        ' Nothing for a Color structure is Color.Empty, which ShouldSerializeFontColorMenu treats
        ' as unset.
        DrawingForeColorMenu = Nothing
    End Sub

    Public Function ShouldSerializeFontColorMenu() As Boolean
        ShouldSerializeFontColorMenu = (DrawingForeColorMenu <> Nothing)
    End Function

    ''' <summary>
    ''' The designer finds Reset and ShouldSerialize methods by property name, so these two forward
    ''' the ForeColorMenu pair to the FontColorMenu methods.
    ''' </summary>
    Private Sub ResetForeColorMenu()
        ResetFontColorMenu()
    End Sub

    Private Function ShouldSerializeForeColorMenu() As Boolean
        Return ShouldSerializeFontColorMenu()
    End Function


    Dim DrawingFontMenu As System.Drawing.Font
    Public Property FontMenu() As System.Drawing.Font
        Get
            Return DrawingFontMenu
        End Get
        Set(ByVal Value As System.Drawing.Font)
            DrawingFontMenu = Value
            Dim itemDrop As DevExpress.XtraBars.BarItem
            For Each itemDrop In PopUpTela.Manager.Items
                itemDrop.ItemAppearance.SetFont(DrawingFontMenu)
                itemDrop.ItemInMenuAppearance.SetFont(DrawingFontMenu)
            Next
        End Set
    End Property

    Public Sub ResetFontMenu()
        ' This only stores the default Arial 8.25 pt font; the items keep their current font until
        ' FontMenu is assigned again.
        DrawingFontMenu = New System.Drawing.Font("Arial", 8.25, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

    Public Function ShouldSerializeFontMenu() As Boolean
        ShouldSerializeFontMenu = (DrawingFontMenu IsNot Nothing)
    End Function

    Public Sub New()
        MyBase.New()

        ' InitializeComponent creates PopUpTela, so AddButtonInDropDown can only run after it.
        objTaldaVia = New TaldaviaMenuFiscal
        InitializeComponent()

        Try
            objTaldaVia.AddButtonInDropDown(PopUpTela)
        Catch ex As Exception
            ' A failure only shows the message and construction still completes, leaving the popup
            ' without the added entries.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SimpleButtonMenuPAF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Try
            ' Control.MousePosition is in screen coordinates, which places the popup at the
            ' cursor.
            PopUpTela.ShowPopup(Control.MousePosition)
            cItensMenuFiscal.ComCLS = cComCLS
            cItensMenuFiscal.UsarECF = UsarECF
            cItensMenuFiscal.ExibirItensECF = blnExibirItensECF
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
