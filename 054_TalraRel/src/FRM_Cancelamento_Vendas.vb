' Presents a dialog where the user picks how a sale is cancelled and, when an NF-e number is set,
' types a mandatory justification; the caller reads the choice back after the form closes. The
' caller must set NumNfe and NumLoja before the form loads, because FrmLoad reads them once to
' build the list and the title. Selecting a row runs EscolheTipo, which only updates the
' description and the financial checkbox. Enter, double-click or the select button run
' EscolheTela, which validates, stores the type and the financial flag, and closes. Escape or the
' end button close without storing anything.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Cancelamento_Vendas

#Region "Declaração Enum"


    ''' <summary>
    ''' Values match the codes in the list's first column, except Nenhum, which marks that no option
    ''' was confirmed.
    ''' </summary>
    Public Enum TipoCancelamento
        Sangria = 1
        Credito = 2
        PorProcesso = 3
        SomenteNFe = 4
        Nenhum = 99
    End Enum

#End Region

#Region "Declaração Classes"


#End Region

#Region "Declaração de Variaveis"

    ''' <summary>
    ''' Stays Nenhum until EscolheTela accepts a selection, so the caller can tell a confirmed
    ''' choice from a dialog that was just closed.
    ''' </summary>
    Private _tipoCancelamento As TipoCancelamento = TipoCancelamento.Nenhum
    ''' <summary>
    ''' Copied from the checkbox only at confirmation; it can be True only for PorProcesso.
    ''' </summary>
    Private _cancelarFinanceiro As Boolean = False
    ''' <summary>
    ''' Zero means there is no NF-e. The list then offers option 3 instead of 4, and the
    ''' justification is hidden and not required.
    ''' </summary>
    Private _NumNfe As Long = 0
    Private _NumLoja As Int32 = 0

#End Region

#Region "Declaração de Propriedade"

    Public ReadOnly Property TipoCancelamentoEscolhido() As TipoCancelamento
        Get
            Return _tipoCancelamento
        End Get
    End Property

    Public ReadOnly Property CancelarFinanceiro() As Boolean
        Get
            Return _cancelarFinanceiro
        End Get
    End Property

    Public Property NumNfe() As Long
        Get
            Return _NumNfe
        End Get
        Set(ByVal value As Long)
            _NumNfe = value
        End Set
    End Property

    Public Property NumLoja() As Int32
        Get
            Return _NumLoja
        End Get
        Set(ByVal value As Int32)
            _NumLoja = value
        End Set
    End Property

    ''' <summary>
    ''' Read after the form closes; EscolheTela has already stripped single and double quotes from
    ''' the box and upper-cased it.
    ''' </summary>
    Public ReadOnly Property Justificativa() As String
        Get
            Return txtJustificativa.Text.Trim
        End Get
    End Property

#End Region


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not FrmLayout() Then
            MsgBox("Erro ao carregar tela !", MsgBoxStyle.Critical, Config.paf_nome)
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Sub FRM_Cancelamento_Vendas_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try


            ' A failed load closes the form, so the caller sees TipoCancelamentoEscolhido still at
            ' Nenhum.
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            FuncaoListaADD(lstCancelamento, "1", "SANGRIA")

            FuncaoListaADD(lstCancelamento, "2", "CRÉDITO")

            If _NumNfe = 0 Then
                FuncaoListaADD(lstCancelamento, "3", "POR PROCESSO")
            Else
                FuncaoListaADD(lstCancelamento, "4", "SOMENTE A NF-e")
            End If

            ' Two rows are always added above, so index 0 exists. Preselecting it makes SANGRIA
            ' the default and gives EscolheTipo a row to read.
            lstCancelamento.Items.Item(0).Selected = True
            lstCancelamento.Items.Item(0).Checked = True

            EscolheTipo()

            lstCancelamento.Focus()

            FrmLoad = True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

        ' Runs even if the list setup failed. Example: NumNfe 1234 and NumLoja 2 give the title
        ' "Cancelamento da NF-e 1234 - Loja 2" and show the justification box that EscolheTela
        ' then requires.
        If _NumNfe > 0 Then
            Me.Text = "Cancelamento da NF-e " & NumNfe.ToString & " - Loja " & _NumLoja.ToString
            txtJustificativa.Visible = True
            lblJustificativa.Visible = True
        Else
            txtJustificativa.Visible = False
            lblJustificativa.Visible = False
            Me.Text = "Cancelamento"
        End If

    End Function

    ''' <summary>
    ''' Refreshes the description text and the financial checkbox for the selected row without
    ''' recording any choice; it is called on load, on click and on selection change.
    ''' </summary>
    Private Sub EscolheTipo()

        Dim linha As Integer

        Dim sTexto As String

        Try
            For linha = 0 To lstCancelamento.Items.Count - 1
                If lstCancelamento.Items.Item(linha).Selected = True Then
                    ' SubItems(0) is the item's own text, the code given to FuncaoListaADD, not
                    ' the label.
                    sTexto = lstCancelamento.Items.Item(linha).SubItems(0).Text.ToString
                    Exit For
                End If

            Next
            ' With no row selected, sTexto stays Nothing and no case matches, so the screen is
            ' left as it was.
            Select Case sTexto
                Case "1"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    Me.txtDescricao.Text = "Obs.: O sistema efetua uma sangria em caixa (dinheiro) " & _
                    "referente ao valor recebido."
                Case "2"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    Me.txtDescricao.Text = "Obs.: O sistema concede ao cliente em créditos (assinada) o " & _
                    "valor recebido."
                Case "3"
                    ' Only the "by process" option lets the user cancel payables and receivables;
                    ' every other option forces the box off. The box is cleared only when it was
                    ' disabled, so clicking the same row again keeps the user's choice.
                    If Not chkCancelarContasPagarReceber.Enabled Then chkCancelarContasPagarReceber.Checked = False
                    chkCancelarContasPagarReceber.Enabled = True
                    Me.txtDescricao.Text = "Obs.: O cancelamento/devolução do valor recebido é feito por " & _
                    "fora do sistema (Ex.: cancelamento na operadora do cartão de crédito). Essa opção " & _
                    "permite cancelar o contas a pagar e a receber do valor recebido, para isso selecione a opção correspondente."
                Case "4"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    Me.txtDescricao.Text = "Obs.: O sistema efetua apenas o cancelamento da NF-e, sem alterar qualquer outra transação."
            End Select

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try


    End Sub

    ''' <summary>
    ''' Confirms the choice. The justification is cleaned and checked before any type is stored, so
    ''' a rejected attempt leaves the stored type unchanged.
    ''' </summary>
    Private Sub EscolheTela()

        Dim linha As Integer

        Dim sTexto As String

        Try
            ' Quotes are removed and the text upper-cased in the box itself, so the check below
            ' and the Justificativa property both see the cleaned text.
            txtJustificativa.Text = txtJustificativa.Text.Replace("'", "")
            txtJustificativa.Text = txtJustificativa.Text.Replace(Chr(34), "")
            txtJustificativa.Text = txtJustificativa.Text.ToUpper

            ' The box is visible only when NumNfe is above zero, so a justification is required
            ' only for NF-e cancellations; text made only of spaces counts as empty.
            If txtJustificativa.Visible And txtJustificativa.Enabled And txtJustificativa.Text.Trim = "" Then
                FuncoesDados.MontaMsgBox("Campo juntificativa é obrigatório!", 2, Config.paf_nome)
                txtJustificativa.Focus()
                Exit Sub
            End If

            For linha = 0 To lstCancelamento.Items.Count - 1
                If lstCancelamento.Items.Item(linha).Selected = True Then
                    sTexto = lstCancelamento.Items.Item(linha).SubItems(0).Text.ToString
                    Exit For
                End If

            Next
            Select Case sTexto
                Case "1"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    _tipoCancelamento = TipoCancelamento.Sangria
                Case "2"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    _tipoCancelamento = TipoCancelamento.Credito
                ' The checkbox keeps the user's value here, so CancelarFinanceiro can be True only
                ' for PorProcesso; the other cases force it off.
                Case "3"
                    chkCancelarContasPagarReceber.Enabled = True
                    _tipoCancelamento = TipoCancelamento.PorProcesso
                Case "4"
                    chkCancelarContasPagarReceber.Enabled = False ' Não cancela financeiro
                    chkCancelarContasPagarReceber.Checked = False
                    _tipoCancelamento = TipoCancelamento.SomenteNFe
            End Select

            ' VB's = treats Nothing as equal to String.Empty, so this catches the no-selection
            ' case, where the Select Case above matched nothing and no type was stored.
            If sTexto = String.Empty Then
                MsgBox("Escolha um tipo de cancelamento!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' Copied into a field so the flag is kept with the type for the caller to read after
            ' the form closes.
            _cancelarFinanceiro = chkCancelarContasPagarReceber.Checked

            FrmClose()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try


    End Sub

#Region "Eventos"

    ''' <summary>
    ''' Enter confirms the selected row, the same as double-click and the select button.
    ''' </summary>
    Private Sub ListaProdutos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstCancelamento.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                EscolheTela()
                Exit Sub
            End If


        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub ListaProdutos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCancelamento.DoubleClick

        Try

            EscolheTela()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Click and selection change both refresh the description, so it follows both the mouse and
    ''' the arrow keys.
    ''' </summary>
    Private Sub ListaProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCancelamento.Click

        Try

            EscolheTipo()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub ListaProdutos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCancelamento.SelectedIndexChanged

        Try

            EscolheTipo()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Adds a row whose text is the code and whose second column is the label shown to the user;
    ''' EscolheTipo and EscolheTela match on the code.
    ''' </summary>
    Public Sub FuncaoListaADD(ByVal Controle As System.Windows.Forms.ListView, ByVal Codigo As String, ByVal Funcao As String)
        Try

            Dim item As ListViewItem = New ListViewItem(Codigo)
            item.SubItems.Add(Funcao)
            Controle.Items.Add(item)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True and does nothing else.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        FrmLayout = True
    End Function

    ''' <summary>
    ''' Escape closes without confirming, so TipoCancelamentoEscolhido stays at Nenhum unless
    ''' EscolheTela already stored a type.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Shared closing path for confirmation, Escape and the end button; errors are logged, not
    ''' raised.
    ''' </summary>
    Private Sub FrmClose()
        Try

            Me.Close()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFim.Click
        Try

            FrmClose()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirmation path as Enter and double-click on the list.
    ''' </summary>
    Private Sub btnMenuSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuSeleciona.Click
        Try

            EscolheTela()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
