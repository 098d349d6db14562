' Fiscal menu form in which each button runs one fiscal report or file export by calling a shared
' claItensMenuFiscal instance, passing the form itself plus flags that pick the variant. The host
' must set UsarCLS, UsarECF and ExibirItensECF before the menu drops. When MenuDropped fires with
' State True, those three values are copied into cItensMenuFiscal, and every drop also decides
' which ECF buttons are enabled. Most handlers first call ValidaRetaguarda, which stops the action
' with a message while ExibirItensECF is False; the product, stock, period-sales, technical-index
' and ECF-movement handlers skip that gate. Exceptions raised in a handler are passed to
' UsarCLS.cErro.GravaLogErro instead of propagating.
#Region " Imports "

Imports Pelvatra.PowerTouch.PowerButtonEnum
Imports Pelvatra.PowerTouch.PowerButton
Imports System.Windows.Forms

#End Region

Public Class MenuFiscal

#Region " Variáveis "

    ''' <summary>
    ''' Single report helper shared by every handler. It only receives UsarCLS, UsarECF and
    ''' ExibirItensECF inside MenuFiscal_MenuDropped, so a report started before that point runs
    ''' without those values having been copied in.
    ''' </summary>
    Friend cItensMenuFiscal As New ProcPAF.claItensMenuFiscal

    ''' <summary>
    ''' Backing fields for UsarCLS and UsarECF. cUsarCLS is also read directly in
    ''' MenuFiscal_MenuDropped, both to identify the sale screen and to decide whether the helper
    ''' gets configured at all.
    ''' </summary>
    Private cUsarCLS As ClassesMisterChefNet.ClasseFuncoesGerais
    Private cUsarECF As TorneVan.ClassesFiscais

    ''' <summary>
    ''' Gate flag. False makes ValidaRetaguarda refuse the gated actions, and together with a
    ''' sale-screen FrmVenda it disables the ECF buttons when the menu drops.
    ''' </summary>
    Private blnExibirItensECF As Boolean

#End Region

#Region " Propriedades "
    ''' <summary>
    ''' objeto que será utilizada para rotinas, obrigatório no Construtor, passar função da classe ClasseFuncoesGerais
    ''' </summary>
    Public Property UsarCLS() As ClassesMisterChefNet.ClasseFuncoesGerais
        Get
            Return cUsarCLS
        End Get
        Set(ByVal Value As ClassesMisterChefNet.ClasseFuncoesGerais)
            cUsarCLS = Value
        End Set
    End Property
    ''' <summary>
    ''' objeto que será utilizada para rotinas, obrigatório no Construtor, passar classes da ClassesFiscais
    ''' </summary>
    Public Property UsarECF() As TorneVan.ClassesFiscais
        Get
            Return cUsarECF
        End Get
        Set(ByVal Value As TorneVan.ClassesFiscais)
            cUsarECF = Value
        End Set
    End Property
    ''' <summary>
    ''' Habilita itens referentes ao MFD
    ''' A utilização se porçá expor em uma mensagem se o PAF foi iniciado.
    ''' </summary>
    Public Property ExibirItensECF() As Boolean
        Get
            Return blnExibirItensECF
        End Get
        Set(ByVal NovovalorMFD As Boolean)
            blnExibirItensECF = NovovalorMFD
        End Set
    End Property

#End Region

#Region " Plataforma ECF "

    ''' <summary>
    ''' Pattern for the gated handlers: check ValidaRetaguarda first so nothing reaches the helper
    ''' while the flag is off, then call one helper method. Any exception is logged with this form
    ''' as context.
    ''' </summary>
    Private Sub PbMenuFiscalLX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLX.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioLeituraX()
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' LMFC by date. The second argument False separates it from the LMFS-by-date button below,
    ''' which passes True; both pass True as the third argument.
    ''' </summary>
    Private Sub PbMenuFiscalLMFCData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCData.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioFiscalData(Me, False, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same False/True pairing as the date buttons, but through RelatorioFiscalReducao: False here
    ''' and True for the LMFS CRZ button.
    ''' </summary>
    Private Sub PbMenuFiscalLMFCCRZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCCRZ.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioFiscalReducao(Me, False, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalLMFSData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFSData.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioFiscalData(Me, True, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalLMFSCRZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFSCRZ.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioFiscalReducao(Me, True, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The Espelho MFD buttons differ only by the string passed: "1" from the Data button and "2"
    ''' from the COO button. The Arq MFD pair below uses the same codes with RelatorioArqMFD.
    ''' </summary>
    Private Sub PbMenuFiscalEspelhoMFDData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEspelhoMFDData.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioDownloadMFD(Me, "1")
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalEspelhoMFDCOO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEspelhoMFDCOO.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioDownloadMFD(Me, "2")
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalArqMFDData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalArqMFDData.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioArqMFD(Me, "1")
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalArqMFDCOO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalArqMFDCOO.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioArqMFD(Me, "2")
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Not gated by ValidaRetaguarda, so the product table runs even when ExibirItensECF is False.
    ''' </summary>
    Private Sub PbMenuFiscalTabProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTabProd.Click
        Try
            cItensMenuFiscal.RelatorioTabelaProduto(Me, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
            ' Only this handler also shows the exception text to the user after logging it.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFiscalEstoque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEstoque.Click
        Try

        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Also ungated, and LiberaFuncoesECF never touches this button. The ECF movement report
    ''' therefore stays reachable while the flag is off.
    ''' </summary>
    Private Sub PbMenuFiscalMovimentoECF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMovimentoECF.Click
        Try
            cItensMenuFiscal.RelatorioMovimentoECF(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalMeioPagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMeioPagamento.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioTipoPagamento(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalTransferenciaMesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTransferenciaMesa.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioTransferenciaECF(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalMesasEmAberto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalMesasEmAberto.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioMovimentoAbertoECF(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalIdentificacaoPAFECF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalIdentificacaoPAFECF.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioIdentificaPAF(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The boolean picks the period-sales variant: False from
    ''' PbMenuFiscalVendasDoPeriodoConvenio5795 and True from PbMenuFiscalVendasDoPeriodoCotepe0908.
    ''' Neither handler is gated.
    ''' </summary>
    Private Sub PbMenuFiscalVendasDoPeriodoConvenio5795_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalVendasDoPeriodoConvenio5795.Click
        Try
            cItensMenuFiscal.RelatorioVendasPeriodo(Me, False)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalVendasDoPeriodoCotepe0908_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalVendasDoPeriodoCotepe0908.Click
        Try
            cItensMenuFiscal.RelatorioVendasPeriodo(Me, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalTabelaIndiceTecnicoProducao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalTabelaIndiceTecnicoProducao.Click
        Try
            cItensMenuFiscal.RelatorioTabelaComposto(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' LeituraArquivoCOTEPE1704 receives False from the Data button and True from the COO button.
    ''' Both handlers are gated.
    ''' </summary>
    Private Sub PbMenuFiscalLMFCCotepe1704Data_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCCotepe1704Data.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, False)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalLMFCCotepe1704COO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalLMFCCotepe1704COO.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalParam.Click
        Try
            If Not ValidaRetaguarda() Then
                Exit Sub
            End If
            cItensMenuFiscal.RelatorioParametrosConfiguracaoPAF(Me)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever the base raises MenuDropped. Button enabling is recomputed on every call,
    ''' while the helper is configured only when State is True.
    ''' </summary>
    Private Sub MenuFiscal_MenuDropped(ByVal sender As Object, ByVal State As Boolean) Handles MyBase.MenuDropped
        Try
            '****************************************************
            '*
            '*  Bloco de codigo necessário para desativar os itens que não deverão ficar acessíveis nas telas de venda
            '*
            '****************************************************
            Dim blnLiberaMenu As Boolean
            ' blnLiberaMenu becomes True only when FrmVenda, upper-cased, equals one of the five
            ' sale-screen names. For example, "mesa" becomes "MESA" and matches; any other name,
            ' or a null cUsarCLS, leaves it at its default False.
            If cUsarCLS IsNot Nothing Then
                blnLiberaMenu = UCase(cUsarCLS.FrmVenda) = "BALCÃO"
                blnLiberaMenu = UCase(cUsarCLS.FrmVenda) = "CARTÃO" Or blnLiberaMenu
                blnLiberaMenu = UCase(cUsarCLS.FrmVenda) = "MESA" Or blnLiberaMenu
                blnLiberaMenu = UCase(cUsarCLS.FrmVenda) = "ENTREGA" Or blnLiberaMenu
                blnLiberaMenu = UCase(cUsarCLS.FrmVenda) = "BALCÃO TOUCH" Or blnLiberaMenu
            End If
            ' ECF buttons are disabled only when the flag is off and the form is a sale screen.
            ' For example, FrmVenda "Entrega" with ExibirItensECF False disables them. The same
            ' flag on a non-sale screen leaves them enabled, and ValidaRetaguarda then blocks the
            ' click with a message.
            If Not blnExibirItensECF And blnLiberaMenu Then
                LiberaFuncoesECF(False)
            Else
                LiberaFuncoesECF(True)
            End If
            If State Then

                ' Without cUsarCLS the helper is left unconfigured and only a developer warning
                ' appears; a missing UsarECF is not checked.
                If cUsarCLS Is Nothing Then
                    MsgBox("Enviar objeto da ClasseFuncoesGerais e ClassesFiscais!", MsgBoxStyle.Exclamation, "Mensagem ao desenvolvedor")
                Else
                    ' Copied on every such drop, so later changes to the three properties reach
                    ' the helper the next time MenuDropped fires with State True.
                    cItensMenuFiscal.UsarCLS = cUsarCLS
                    cItensMenuFiscal.UsarECF = UsarECF
                    cItensMenuFiscal.ExibirItensECF = blnExibirItensECF
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets Enabled on a fixed list of ECF-related buttons. The product, stock, movement,
    ''' period-sales and technical-index buttons are not in the list and keep their current state.
    ''' </summary>
    Private Sub LiberaFuncoesECF(ByVal MostraOpcoesECF As Boolean)
        Try
            PbMenuFiscalLX.Enabled = MostraOpcoesECF
            PbMenuFiscalLMFC.Enabled = MostraOpcoesECF
            PbMenuFiscalLMFS.Enabled = MostraOpcoesECF
            PbMenuFiscalEspelhoMFD.Enabled = MostraOpcoesECF
            PbMenuFiscalArqMFD.Enabled = MostraOpcoesECF
            PbMenuFiscalMeioPagamento.Enabled = MostraOpcoesECF
            PbMenuFiscalIdentificacaoPAFECF.Enabled = MostraOpcoesECF
            PbMenuFiscalTransferenciaMesa.Enabled = MostraOpcoesECF
            PbMenuFiscalMesasEmAberto.Enabled = MostraOpcoesECF
            PbMenuFiscalParam.Enabled = MostraOpcoesECF
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Gate for the ECF actions. Whenever ExibirItensECF is False it returns False and shows an
    ''' information box titled with UsarCLS.paf_nome; callers simply exit on False.
    ''' </summary>
    Private Function ValidaRetaguarda() As Boolean
        If Not blnExibirItensECF Then
            MsgBox("PAF-ECF NÃO INICIADO", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Return False
        End If
        Return True
    End Function

#End Region

#Region " Outros métodos "

    ''' <summary>
    ''' Stock table: True from the partial button and False from the total button. Neither handler
    ''' checks ValidaRetaguarda.
    ''' </summary>
    Private Sub PbMenuFiscalEstoqueParcial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEstoqueParcial.Click
        Try
            cItensMenuFiscal.RelatorioTabelaEstoque(Me, True)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub PbMenuFiscalEstoqueTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFiscalEstoqueTotal.Click
        Try
            cItensMenuFiscal.RelatorioTabelaEstoque(Me, False)
        Catch ex As Exception
            UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

End Class
