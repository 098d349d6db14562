''' <summary>
''' Collects the justification text for cancelling an NF-e and returns it to the caller through a
''' modal dialog result. The caller sets NumNfe and NumLoja before the form loads, because the load
''' step writes both into the window title. Confirming by button or EscolheTela strips quotes from
''' the text, uppercases it, and requires it to be non-blank before closing with OK. Escape and the
''' exit button close with Cancel. After OK, the caller reads Justificativa.
''' </summary>
Public Class FRM_Cancelamento_NFe
    Private _NumNfe As Long = 0
    Private _NumLoja As Integer = 0


    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' If layout setup reports failure, the user is warned and the form closes before it is
        ' shown.
        If Not FrmLayout() Then
            MsgBox("Erro ao carregar tela !", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
            Me.Close()
        End If


    End Sub

    ''' <summary>O número da NF-e cancelada.</summary>
    Public Property NumNfe() As Long
        Get
            Return Me._NumNfe
        End Get
        Set(ByVal value As Long)
            Me._NumNfe = value
        End Set
    End Property
    ''' <summary>A loja que o cupom foi cancelado.</summary>
    Public Property NumLoja() As Integer
        Get
            Return Me._NumLoja
        End Get
        Set(ByVal value As Integer)
            Me._NumLoja = value
        End Set
    End Property
    ''' <summary>A justificativa do cancelamento.</summary>
    Public ReadOnly Property Justificativa() As String
        Get
            ' Trimming here means surrounding spaces never reach the caller, even though the text
            ' box keeps them.
            Return Me.txtJustificativa.Text.Trim
        End Get
    End Property


    Private Sub FRM_Cancelamento_Vendas_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Try
            ' A failed load closes the dialog with Cancel, so the caller treats it as an abandoned
            ' cancellation.
            If Not FrmLoad() Then
                FrmClose(False)
                Return
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        Dim retorno As Boolean = False

        Try

            retorno = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try

        ' The title is set outside the Try, so it runs whatever FrmLoad's body did. For example,
        ' NumNfe 123 and loja 2 give "Cancelamento da NF-e 123 - Loja 2".
        Me.Text = "Cancelamento da NF-e " & NumNfe.ToString & " - Loja " & Me._NumLoja.ToString

        Return retorno
    End Function

    Private Sub EscolheTela()
        Try

            ' Quotes are removed before the blank check. Input made only of quotes, such as "''",
            ' becomes empty and is rejected below.
            txtJustificativa.Text = txtJustificativa.Text.Replace("'", "")
            txtJustificativa.Text = txtJustificativa.Text.Replace(Chr(34), "")
            txtJustificativa.Text = txtJustificativa.Text.ToUpper

            ' The requirement is only enforced while the box is visible and enabled.
            ' Whitespace-only text counts as blank.
            If txtJustificativa.Visible And txtJustificativa.Enabled And txtJustificativa.Text.Trim = "" Then
                FuncoesDados.MontaMsgBox("Campo juntificativa é obrigatório!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                If (txtJustificativa.CanFocus) Then
                    txtJustificativa.Focus()
                End If
                Exit Sub
            End If

            ' Reached only after validation passes, so an OK result always comes with non-blank,
            ' quote-free, uppercase text.
            FrmClose(True)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try


            If e.KeyCode = Keys.Enter Then
                EscolheTela()
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub


    Private Sub ListaProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            EscolheTela()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row to the given ListView, with Codigo in the first column and Funcao as its
    ''' subitem.
    ''' </summary>
    Sub FuncaoListaADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Funcao As String)
        Try
            Dim li As New ListViewItem(Codigo)
            li.SubItems.Add(Funcao)
            Controle.Items.Add(li)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Function FrmLayout() As Boolean
        Return True
    End Function

    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
   Handles Me.KeyDown
        Try


            ' Escape anywhere on the form abandons the dialog with Cancel.
            If e.KeyCode = Keys.Escape Then

                FrmClose(False)
                e.Handled = False
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' DialogResult is assigned before Close so that the caller's ShowDialog returns OK or Cancel
    ''' to match the outcome.
    ''' </summary>
    Private Sub FrmClose(ByVal sucesso As Boolean)
        Try
            If sucesso = True Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    Private Sub btnMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFim.Click
        Try
            FrmClose(False)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    Private Sub btnMenuSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuSeleciona.Click
        Try
            EscolheTela()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' Focus returns to the justification box every time the form is activated, so typing can begin
    ''' without clicking.
    ''' </summary>
    Private Sub FRM_Cancelamento_NFe_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If (txtJustificativa.CanFocus) Then
            txtJustificativa.Focus()
        End If
    End Sub
End Class
