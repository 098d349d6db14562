''' <summary>
''' Fiscal menu form. The designer turns off the control box, so only the Fim button and the Escape
''' key close it. Every report item hands PbMenuFiscal to a FuncoesDados routine.
''' </summary>
Public Class FRM_Menu_Fiscal

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent builds them, so no handler
    ''' may touch a control before this call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

        'Adicione qualquer inicialização depois da chamada a InitializeComponent()
    End Sub

    Private Sub FRM_Menu_Fiscal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Escape goes through FrmClose, the same path as the Fim button, so both ways of leaving the
    ''' menu behave alike.
    ''' </summary>
    Private Sub FRM_Menu_Fiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    '  Botão Fim do menu vendas
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try

    End Sub

    '  Fechando o formulário
    Private Sub FrmClose()
        ' Me.Close raises FormClosing, where a handler can still cancel the close.
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    '  função para imprimir o relatório de leitura x
    Private Sub PbMenuFiscalLX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLX.Click
        Try
            FuncoesDados.RelatorioLeituraX(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub
    '  função para imprimir o relatório cotepe LMFC via Data
    Private Sub PbMenuFiscalLMFCData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCData.Click
        Try
            ' False selects the LMFC reading. The LMFS items call this same routine with True.
            FuncoesDados.RelatorioFiscalData(PbMenuFiscal, False)
        Catch ex As Exception
        End Try
    End Sub

    '   função para imprimir o relatório cotepe LMFC CRZ
    Private Sub PbMenuFiscalLMFCCRZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCCRZ.Click
        Try
            ' Same flag as the date variant: False is LMFC, True is LMFS.
            FuncoesDados.RelatorioFiscalReducao(PbMenuFiscal, False)
        Catch ex As Exception
        End Try

    End Sub

    '  função para imprimir o relatório cotepe LMFS via Data
    Private Sub PbMenuFiscalLMFSData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFSData.Click
        Try
            FuncoesDados.RelatorioFiscalData(PbMenuFiscal, True)
        Catch ex As Exception
        End Try

    End Sub

    '   função para imprimir o relatório cotepe LMFS CRZ
    Private Sub PbMenuFiscalLMFSCRZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFSCRZ.Click
        Try
            FuncoesDados.RelatorioFiscalReducao(PbMenuFiscal, True)
        Catch ex As Exception
        End Try

    End Sub

    '  função para imprimir o relatório Espelho MFD por Data
    Private Sub PbMenuFiscalEspelhoMFDData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEspelhoMFDData.Click
        Try
            ' Mode 1 belongs to the "Período de Data" item and mode 2 to the "Intervalo de COO"
            ' item. The Arq. MFD items use the same numbering.
            FuncoesDados.RelatorioDownloadMFD(PbMenuFiscal, 1)
        Catch ex As Exception
        End Try

    End Sub

    '   função para imprimir o relatório Espelho MFD por COO
    Private Sub PbMenuFiscalEspelhoMFDCOO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEspelhoMFDCOO.Click
        Try
            FuncoesDados.RelatorioDownloadMFD(PbMenuFiscal, 2)
        Catch ex As Exception
        End Try

    End Sub

    '  função para imprimir o relatório cotepe Arq. MFD por Data
    Private Sub PbMenuFiscalArqMFDData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalArqMFDData.Click
        Try
            ' Mode 1 is the date period and mode 2 the COO interval, as for Espelho MFD.
            FuncoesDados.RelatorioArqMFD(PbMenuFiscal, 1)
        Catch ex As Exception
        End Try

    End Sub

    '   função para imprimir o relatório Arq. MFD por COO
    Private Sub PbMenuFiscalArqMFDCOO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalArqMFDCOO.Click
        Try
            FuncoesDados.RelatorioArqMFD(PbMenuFiscal, 2)
        Catch ex As Exception
        End Try

    End Sub

    '  função para imprimir o relatório Tabela Produtos
    Private Sub PbMenuFiscalTabProd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTabProd.Click
        Try
            ' Only this handler shows an exception message to the operator.
            FuncoesDados.RelatorioTabelaProduto(PbMenuFiscal, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '  função para imprimir o relatório tabela estoque
    Private Sub PbMenuFiscalEstoque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEstoque.Click
        Try
            FuncoesDados.RelatorioTabelaEstoque(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    '  função para imprimir o relatório movimento por ECF
    Private Sub PbMenuFiscalMovimentoECF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMovimentoECF.Click
        Try
            FuncoesDados.RelatorioMovimentoECF(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    '  função para imprimir o relatório tipo de pagamento
    Private Sub PbMenuFiscalMeioPagamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMeioPagamento.Click
        Try
            FuncoesDados.RelatorioTipoPagamento(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    '  função para imprimir o relatório Transferência Mesas
    Private Sub PbMenuFiscalTransferenciaMesa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTransferenciaMesa.Click
        Try
            FuncoesDados.RelatorioTransferenciaECF(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    '  função para imprimir o relatório Mesas em Aberto
    Private Sub PbMenuFiscalMesasEmAberto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMesasEmAberto.Click
        Try
            FuncoesDados.RelatorioMovimentoAbertoECF(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFiscalIdentificacaoPAFECF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalIdentificacaoPAFECF.Click
        Try
            FuncoesDados.RelatorioIdentificaPAF(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFiscalVendasDoPeriodoConvenio5795_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalVendasDoPeriodoConvenio5795.Click
        Try
            ' False picks Convênio 57/95 and True picks COTEPE/ICMS 09/08, one value for each of
            ' the two submenu items.
            FuncoesDados.RelatorioVendasPeriodo(PbMenuFiscal, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFiscalVendasDoPeriodoCotepe0908_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalVendasDoPeriodoCotepe0908.Click
        Try
            FuncoesDados.RelatorioVendasPeriodo(PbMenuFiscal, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFiscalTabelaIndiceTecnicoProducao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTabelaIndiceTecnicoProducao.Click
        Try
            FuncoesDados.RelatorioTabelaComposto(PbMenuFiscal)
        Catch ex As Exception
        End Try
    End Sub
End Class
