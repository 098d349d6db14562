Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnGrupo6 As Controles.BotaoTouch
    Friend WithEvents btnGrupo5 As Controles.BotaoTouch
    Friend WithEvents btnGrupo4 As Controles.BotaoTouch
    Friend WithEvents btnGrupo3 As Controles.BotaoTouch
    Friend WithEvents btnGrupo2 As Controles.BotaoTouch
    Friend WithEvents btnGrupo1 As Controles.BotaoTouch
    Friend WithEvents btnGrupo12 As Controles.BotaoTouch
    Friend WithEvents btnGrupo11 As Controles.BotaoTouch
    Friend WithEvents btnGrupo10 As Controles.BotaoTouch
    Friend WithEvents btnGrupo9 As Controles.BotaoTouch
    Friend WithEvents btnGrupo8 As Controles.BotaoTouch
    Friend WithEvents btnGrupo7 As Controles.BotaoTouch

    Public Sub New()

        AllowClose = True
        TrocandoOrdem = False
        ' Chamada necessária para o Windows Form Designer.
        If FrmSize() = True Then
            InitializeComponent800x600()
            IniciarTela800x600()
        Else
            InitializeComponent()
        End If
        ' Adicione qualquer inicialização após a chamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' The 800x600 layout builds the same controls as InitializeComponent; IniciarTela800x600 then
    ''' moves and resizes them for the smaller screen.
    ''' </summary>
    Private Sub InitializeComponent800x600()
        InitializeComponent()
    End Sub

    Private Sub IniciarTela800x600()
        Me.Size = New System.Drawing.Size(800, 600)
        PnProdutos.Size = New System.Drawing.Size(800, 600)
        btnOrdemAlfabetica.Location = New System.Drawing.Point(122, 0)
        btnCancelaTudo.Location = New System.Drawing.Point(206, 0)
        btnOrdemAlfabeticaTodos.Location = New System.Drawing.Point(292, 0)
        btnMaisVendidos.Location = New System.Drawing.Point(376, 0)
        btnTrocaOrdem.Location = New System.Drawing.Point(460, 0)
        btnOperacoes.Location = New System.Drawing.Point(542, 0)
        btnProduto1.Location = New System.Drawing.Point(122, 65)
        btnProduto2.Location = New System.Drawing.Point(206, 65)
        btnProduto3.Location = New System.Drawing.Point(292, 65)
        btnProduto4.Location = New System.Drawing.Point(376, 65)
        btnProduto5.Location = New System.Drawing.Point(460, 65)
        btnProduto6.Location = New System.Drawing.Point(542, 65)
        btnProdutoSobe.Location = New System.Drawing.Point(630, 65)
        btnProduto7.Location = New System.Drawing.Point(122, 130)
        btnProduto8.Location = New System.Drawing.Point(206, 130)
        btnProduto9.Location = New System.Drawing.Point(292, 130)
        btnProduto10.Location = New System.Drawing.Point(376, 130)
        btnProduto11.Location = New System.Drawing.Point(460, 130)
        btnProduto12.Location = New System.Drawing.Point(542, 130)
        btnCarregaMaisVendidos1.Location = New System.Drawing.Point(630, 130)
        btnProduto13.Location = New System.Drawing.Point(122, 195)
        btnProduto14.Location = New System.Drawing.Point(206, 195)
        btnProduto15.Location = New System.Drawing.Point(292, 195)
        btnProduto16.Location = New System.Drawing.Point(376, 195)
        btnProduto17.Location = New System.Drawing.Point(460, 195)
        btnProduto18.Location = New System.Drawing.Point(542, 195)
        btnEspeciais.Location = New System.Drawing.Point(630, 195)
        btnProduto19.Location = New System.Drawing.Point(122, 260)
        btnProduto20.Location = New System.Drawing.Point(206, 260)
        btnProduto21.Location = New System.Drawing.Point(292, 260)
        btnProduto22.Location = New System.Drawing.Point(376, 260)
        btnProduto23.Location = New System.Drawing.Point(460, 260)
        btnProduto24.Location = New System.Drawing.Point(542, 260)
        btnProdutoDesce.Location = New System.Drawing.Point(630, 260)
        btnProduto25.Location = New System.Drawing.Point(122, 325)
        btnProduto26.Location = New System.Drawing.Point(206, 325)
        btnProduto27.Location = New System.Drawing.Point(292, 325)
        btnProduto28.Location = New System.Drawing.Point(376, 325)
        btnProduto29.Location = New System.Drawing.Point(460, 325)
        btnProduto30.Location = New System.Drawing.Point(542, 325)
        btnProduto31.Location = New System.Drawing.Point(122, 390)
        btnProduto32.Location = New System.Drawing.Point(206, 390)
        btnProduto33.Location = New System.Drawing.Point(292, 390)
        btnProduto34.Location = New System.Drawing.Point(376, 390)
        btnProduto35.Location = New System.Drawing.Point(460, 390)
        btnProduto36.Location = New System.Drawing.Point(542, 390)
        btnObservacoes1.Location = New System.Drawing.Point(122, 325)
        btnObservacoes2.Location = New System.Drawing.Point(206, 325)
        btnObservacoes3.Location = New System.Drawing.Point(292, 325)
        btnObservacoes4.Location = New System.Drawing.Point(376, 325)
        btnObservacoes5.Location = New System.Drawing.Point(460, 325)
        btnObservacoes6.Location = New System.Drawing.Point(542, 325)
        btnObservacoesSobe.Location = New System.Drawing.Point(630, 325)
        btnObservacoes7.Location = New System.Drawing.Point(122, 378)
        btnObservacoes8.Location = New System.Drawing.Point(206, 378)
        btnObservacoes9.Location = New System.Drawing.Point(292, 378)
        btnObservacoes10.Location = New System.Drawing.Point(376, 378)
        btnObservacoes11.Location = New System.Drawing.Point(460, 378)
        btnObservacoes12.Location = New System.Drawing.Point(542, 378)
        btnObservacaoDigitada.Location = New System.Drawing.Point(630, 378)
        btnObservacoes13.Location = New System.Drawing.Point(122, 431)
        btnObservacoes14.Location = New System.Drawing.Point(206, 431)
        btnObservacoes15.Location = New System.Drawing.Point(292, 431)
        btnObservacoes16.Location = New System.Drawing.Point(376, 431)
        btnObservacoes17.Location = New System.Drawing.Point(460, 431)
        btnObservacoes18.Location = New System.Drawing.Point(542, 431)
        btnObservacoesDesce.Location = New System.Drawing.Point(630, 431)
        btnGrupo1.Location = New System.Drawing.Point(122, 455)
        btnGrupo2.Location = New System.Drawing.Point(206, 455)
        btnGrupo3.Location = New System.Drawing.Point(292, 455)
        btnGrupo4.Location = New System.Drawing.Point(376, 455)
        btnGrupo5.Location = New System.Drawing.Point(460, 455)
        btnGrupo6.Location = New System.Drawing.Point(542, 455)
        btnGrupoSobe.Location = New System.Drawing.Point(630, 455)
        btnGrupo7.Location = New System.Drawing.Point(122, 520)
        btnGrupo8.Location = New System.Drawing.Point(206, 520)
        btnGrupo9.Location = New System.Drawing.Point(292, 520)
        btnGrupo10.Location = New System.Drawing.Point(376, 520)
        btnGrupo11.Location = New System.Drawing.Point(460, 520)
        btnGrupo12.Location = New System.Drawing.Point(542, 520)
        btnGrupoDesce.Location = New System.Drawing.Point(630, 520)
    End Sub

    'Descartar substituições de formulário, substituir o arquivo dispose original.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PnProdutos As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents txtSubgrupoSelect As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
