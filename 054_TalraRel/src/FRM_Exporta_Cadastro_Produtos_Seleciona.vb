''' <summary>
''' Shows a small list of export types and hands the user's pick back to the caller through
''' TipoExportacaoEscolhida. Loading fills the list view with code and label rows. A double-click on
''' a row or the select button runs EscolheTipo, which reads the selected row's code, maps "1" to
''' Parcial and "2" to Total, and closes the form. The exit button forces Nenhum before closing.
''' Loading, choosing and adding rows log their errors and show them in a message box instead of
''' rethrowing.
''' </summary>
Public Class FRM_Exporta_Cadastro_Produtos_Seleciona

#Region "Declaracoes"
    Public Enum TipoExportacao
        Parcial = 1
        Total = 2
        Nenhum = 99
    End Enum
    ''' <summary>
    ''' Starts as Nenhum; only a chosen row sets Parcial or Total, so a close without a choice
    ''' leaves the caller reading Nenhum.
    ''' </summary>
    Private _tipoExportacao As TipoExportacao = FRM_Exporta_Cadastro_Produtos_Seleciona.TipoExportacao.Nenhum
    Public ReadOnly Property TipoExportacaoEscolhida() As TipoExportacao
        Get
            Return _tipoExportacao
        End Get
    End Property

#End Region

#Region "Form"
    Private Sub FRM_Exporta_Cadastro_Produtos_Seleciona_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrmLoad catches its own exceptions and returns False, so a failure while filling the
            ' list closes the form straight away.
            If Not FrmLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        ' The result stays False unless both rows are added and focus is set.
        FrmLoad = False
        Try
            ' Alimenta ListView Exportação
            FuncaoListaADD(lstExportacao, "1", "PARCIAL")
            ' Each row keeps its code in the first column, which EscolheTipo reads, and the label
            ' in the second.
            FuncaoListaADD(lstExportacao, "2", "TOTAL")

            lstExportacao.Focus()

            FrmLoad = True
        Catch Ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(Ex, Me, "Exporta Cadastro de Produtos Seleciona", False)
            MsgBox(Ex.Message, MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End Try
    End Function
#End Region

#Region "Métodos - Funções"
    Private Sub EscolheTipo()
        Try
            Dim strRetorno As String
            ' Rows are scanned in order, and the code of the first selected row is taken.
            For i As Integer = 0 To lstExportacao.Items.Count - 1
                If lstExportacao.Items(i).Selected = True Then
                    strRetorno = lstExportacao.Items(i).SubItems(0).Text.ToString()
                    Exit For
                End If
            Next

            ' With no row selected, strRetorno is never assigned; VB string equality treats
            ' Nothing as equal to String.Empty, so the warning shows and the form stays open.
            If strRetorno = String.Empty Then
                FuncoesDados.MontaMsgBox("Escolha um tipo de exportação!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' A code other than "1" or "2" leaves the choice unchanged, but the form still closes.
            Select Case strRetorno
                Case "1"
                    _tipoExportacao = TipoExportacao.Parcial
                Case "2"
                    _tipoExportacao = TipoExportacao.Total
            End Select

            FrmClose()

        Catch Ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(Ex, Me, "Exporta Cadastro de Produtos Seleciona", False)
            MsgBox(Ex.Message, MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End Try
    End Sub
    Public Sub FuncaoListaADD(ByVal Controle As System.Windows.Forms.ListView, ByVal Codigo As String, ByVal Funcao As String)
        Try
            ' The constructor text becomes SubItems(0), the column EscolheTipo reads.
            Dim item As New System.Windows.Forms.ListViewItem(Codigo)
            item.SubItems.Add(Funcao)
            Controle.Items.Add(item)
        Catch Ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(Ex, Me, "Exporta Cadastro de Produtos Seleciona", False)
            MsgBox(Ex.Message, MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
        End Try
    End Sub
    Private Sub FrmClose()
        Me.Close()
    End Sub
#End Region

#Region "Eventos"
    Private Sub lstExportacao_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExportacao.DoubleClick
        EscolheTipo()
    End Sub
    Private Sub btnMenuSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuSeleciona.Click
        EscolheTipo()
    End Sub
    Private Sub btnMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFim.Click
        ' Leaving by this button always reports Nenhum to the caller.
        _tipoExportacao = TipoExportacao.Nenhum
        FrmClose()
    End Sub
#End Region

End Class
