' Builds a PAF-ECF fiscal menu from DevExpress bar items, attaches it to a host toolbar or popup,
' and sends each item's click to a report or file method on mAuxiliar.cItensMenuFiscal. The host
' first sets ComCLS, UsarECF, ExibirItensECF and EmetiuZ, which are stored as fields on mAuxiliar.
' Pressing the root item copies the first three of these onto cItensMenuFiscal before a sub-item
' runs. Most handlers first call ValidaRetaguarda, which decides from ExibirItensECF and EmetiuZ
' whether the action may run, and several also check Config.ValidaVersaoV7_CV0909 so that each
' runs under only one setting of that flag. Each handler catches its own exceptions and passes
' them to ComCLS.cErro.GravaLogErro.
Imports ClassesSelleRioNet.Configuracoes
Imports ProcPAF.ConfiguracoesSistema.GradeMesa
''' <summary>
''' cboMenuPaf and bmrMenu are instance members, so each instance carries one menu tree. AddMenuPaf
''' shows that tree on a host toolbar, and AddButtonInDropDown shows it in a host popup.
''' </summary>
Public Class TaldaviaMenuFiscal

    ''' <summary>
    ''' Registers every item from GetBarManagerItems with the host's barManager, then links the root
    ''' cboMenuPaf into the host bar. With indexPosition -1 (the default) the link is appended after
    ''' the existing links; a value of 0 or more inserts it at that slot, so 0 puts the fiscal menu
    ''' before all existing links. The returned cboMenuPaf lets the caller adjust the root item
    ''' further.
    ''' </summary>
    Public Function AddMenuPaf(bar As DevExpress.XtraBars.Bar, barManager As DevExpress.XtraBars.BarManager, _
                               Optional imageIndex As Integer = 0, Optional indexPosition As Integer = -1) As DevExpress.XtraBars.BarSubItem

        ' Items are added before the link so that the host manager already holds cboMenuPaf and
        ' its sub-items when the bar builds links from LinksPersistInfo.
        barManager.Items.AddRange(GetBarManagerItems)

        ' Index into the host manager's image collection; the default 0 picks its first image.
        cboMenuPaf.ImageIndex = imageIndex

        If indexPosition > -1 Then
            bar.LinksPersistInfo.Insert(indexPosition, New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuPaf))
        Else
            bar.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(Me.cboMenuPaf))
        End If

        Return Me.cboMenuPaf

    End Function

    ''' <summary>
    ''' Copies the links under cboMenuPaf into an existing popup, so the same fiscal items appear in
    ''' a context menu. ForceInitialize makes bmrMenu finish building its items first, so Assign
    ''' copies a populated link list. The popup's Manager is then pointed at bmrMenu, the manager
    ''' these items come from. Any exception is shown in a message box, and the popup keeps whatever
    ''' steps had already completed.
    ''' </summary>
    Public Sub AddButtonInDropDown(ByRef PopUpTela As DevExpress.XtraBars.PopupMenu)
        Try

            bmrMenu.ForceInitialize()
            PopUpTela.ItemLinks.Assign(cboMenuPaf.ItemLinks)
            PopUpTela.Manager = bmrMenu

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns 20 entries: the group items and standalone buttons of the menu. It leaves out the
    ''' Data, CRZ and COO leaf buttons that GetBarManagerItems also lists.
    ''' </summary>
    Private Function GetListOfBarItens() As List(Of DevExpress.XtraBars.BarItem)
        Dim result As New List(Of DevExpress.XtraBars.BarItem)

        result.Add(btnMenuFiscalLX)
        result.Add(cboMenuFiscalLMF)
        result.Add(cboMenuFiscalLMFC)
        result.Add(cboMenuFiscalLMFS)
        result.Add(btnSubMenuFiscalMF)
        result.Add(cboMenuFiscalEspelhoMFD)
        result.Add(cboMenuFiscalArqMFD)
        result.Add(btnMenuFiscalMF)
        result.Add(btnMenuFiscalTabProd)
        result.Add(cboMenuFiscalEstoque)
        result.Add(btnMenuFiscalMovimentoECF)
        result.Add(btnMenuFiscalMeioPagamento)
        result.Add(btnMenuFiscalTransferenciaMesa)
        result.Add(btnMenuFiscalMesasEmAberto)
        result.Add(btnMenuFiscalIdentificacaoPAFECF)
        result.Add(cboMenuFiscalVendasDoPeriodo)
        result.Add(btnMenuFiscalTabelaIndiceTecnicoProducao)
        result.Add(btnMenuFiscalParam)
        result.Add(cboMenuFiscalDAVEmitidos)
        result.Add(cboRegistroPAFECF)

        Return result
    End Function

    ''' <summary>
    ''' Lists the root and the sub-items that AddMenuPaf hands to the host bar manager in one
    ''' AddRange call. An item that is not in this array is not registered with the host manager by
    ''' this class, so a new menu entry needs to be added here as well.
    ''' </summary>
    Private Function GetBarManagerItems() As DevExpress.XtraBars.BarItem()
        Return {Me.cboMenuPaf, Me.btnSubMenuFiscalMF, Me.btnMenuFiscalLX, Me.cboMenuFiscalLMF, _
                Me.cboMenuFiscalLMFCompleta, Me.btnMenuFiscalLMFCompletaData, _
                Me.btnMenuFiscalLMFCompletaData, Me.btnMenuFiscalLMFCompletaCRZ, _
                Me.cboMenuFiscalLMFSimplificada, Me.btnMenuFiscalLMFSimplificadaData, Me.btnMenuFiscalLMFSimplificadaCRZ, _
                Me.cboMenuFiscalLMFC, Me.btnMenuFiscalLMFCData, Me.btnMenuFiscalLMFCompletaCotepe1704Data, Me.cboMenuFiscalLMFCompletaCotepe1704, Me.btnMenuFiscalLMFCompletaCotepe1704COO, Me.btnMenuFiscalLMFCCRZ, _
                Me.cboMenuFiscalLMFS, Me.cboMenuFiscalLMFCCotepe1704, Me.btnMenuFiscalLMFCCotepe1704Data, Me.btnMenuFiscalLMFCCotepe1704COO, Me.btnMenuFiscalLMFSData, Me.btnMenuFiscalLMFSCRZ, _
                 Me.cboMenuFiscalEspelhoMFD, Me.btnMenuFiscalEspelhoMFDData, Me.btnbtnMenuFiscalLMFCCotepe1704COO, _
                Me.cboMenuFiscalArqMFD, Me.btnMenuFiscalMF, Me.btnMenuFiscalArqMFDData, Me.btnMenuFiscalArqMFData, Me.btnMenuFiscalArqMFCOO, Me.btnMenuFiscalArqMFDCOO, Me.btnMenuFiscalTabProd, _
                Me.cboMenuFiscalEstoque, Me.btnMenuFiscalEstoqueTotal, Me.btnMenuFiscalEstoqueParcial, _
                Me.btnMenuFiscalMovimentoECF, Me.btnMenuFiscalMeioPagamento, Me.btnMenuFiscalTransferenciaMesa, Me.btnMenuFiscalMesasEmAberto, _
                Me.btnMenuFiscalIdentificacaoPAFECF, Me.cboMenuFiscalVendasDoPeriodo, Me.btnMenuFiscalVendasDoPeriodoConvenio5795, Me.btnMenuFiscalVendasDoPeriodoCotepe0908, _
                Me.btnMenuFiscalTabelaIndiceTecnicoProducao, Me.btnMenuFiscalParam, Me.cboRegistroPAFECF, Me.cboMenuFiscalDAVEmitidos, Me.btnMenuFiscalDAVEmitidosRelatorio, _
                 Me.btnMenuFiscalDAVArquivo, Me.btnMenuFiscalRegistroPAFECFEstoqueTotal, Me.btnMenuFiscalRegistroPAFECFEstoqueParcial}
    End Function

    ' PROPRIEDADES
#Region "Usado para preencher ClassesFuncoesGerais"
    ''' <summary>
    ''' Reads and writes mAuxiliar.cComCLS directly. Every handler's Catch block logs through
    ''' ComCLS.cErro, so this must be set before any item is clicked; the value is also copied to
    ''' cItensMenuFiscal each time the root is pressed.
    ''' </summary>
    Public Property ComCLS() As ClassesSelleRioNet.ClasseFuncoesGerais
        Get
            Return mAuxiliar.cComCLS
        End Get
        Set(ByVal value As ClassesSelleRioNet.ClasseFuncoesGerais)
            mAuxiliar.cComCLS = value
        End Set
    End Property
#End Region

#Region "Usado para preencher UsarECF"
    ''' <summary>
    ''' Stored on mAuxiliar and forwarded to cItensMenuFiscal only in cboMenuPaf_ItemPress. A change
    ''' made after that press therefore reaches the report code at the next press of the root.
    ''' </summary>
    Public Property UsarECF() As BelriTiaECF.ClassesFiscais
        Get
            Return mAuxiliar.cUsarECF
        End Get
        Set(ByVal value As BelriTiaECF.ClassesFiscais)
            mAuxiliar.cUsarECF = value
        End Set
    End Property

    ''' <summary>
    ''' When True, ValidaRetaguarda lets every guarded item run, whatever EmetiuZ holds. The value
    ''' is also forwarded to cItensMenuFiscal on each root press.
    ''' </summary>
    Public Property ExibirItensECF() As Boolean
        Get
            Return mAuxiliar.blnExibirItensECF
        End Get
        Set(ByVal value As Boolean)
            mAuxiliar.blnExibirItensECF = value
        End Set
    End Property

    ''' <summary>
    ''' Read only by ValidaRetaguarda and never forwarded to cItensMenuFiscal. When ExibirItensECF
    ''' is False, it decides whether items guarded with ValidaRetaguarda(False) may run.
    ''' </summary>
    Public Property EmetiuZ() As Boolean
        Get
            Return mAuxiliar.blnEmetiuZ
        End Get
        Set(ByVal value As Boolean)
            mAuxiliar.blnEmetiuZ = value
        End Set
    End Property
#End Region

    Event MenuClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Pattern shared by the guarded handlers: ValidaRetaguarda(False) returns early after showing
    ''' its own message, then a single call on cItensMenuFiscal does the work, and any exception
    ''' goes to GravaLogErro.
    ''' </summary>
    Private Sub btnMenuFiscalLX_itemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFiscalLX.ItemClick 'Leitura X 
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            ' Takes no form argument, unlike the other report calls, which pass Me.
            mAuxiliar.cItensMenuFiscal.RelatorioLeituraX()


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The two Booleans select the report variant. The LMFC Data and CRZ handlers pass False as the
    ''' first one and the LMFS handlers pass True, while all four pass True as the second.
    ''' </summary>
    Private Sub btnMenuFiscalLMFCData_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFCData.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalData(Me, False, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFCCRZ_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFCCRZ.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalReducao(Me, False, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFSData_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFSData.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            ' Differs from btnMenuFiscalLMFCData_itemClick only in the first argument, which is
            ' True here.
            mAuxiliar.cItensMenuFiscal.RelatorioFiscalData(Me, True, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFSCRZ_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFSCRZ.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalReducao(Me, True, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only while Config.ValidaVersaoV7_CV0909 is False. The CV0909 handlers near the end of
    ''' the class cover the opposite case with the same RelatorioDownloadMFD method.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDData_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalEspelhoMFDData.ItemClick 'Espelho Mfd 14/08/2017
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            ' Mode 1 with an empty third argument; btnMenuFiscalEspelhoMFDDataCV0909_ItemClick
            ' passes the same mode 1 with "CV0909".
            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 1, "")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Its Handles clause binds it to btnbtnMenuFiscalLMFCCotepe1704COO, which GetBarManagerItems
    ''' lists right after btnMenuFiscalEspelhoMFDData. It follows the Espelho MFD pattern with mode
    ''' 2 and the same flag check.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDCOO_itemClick(sender As System.Object, e As System.EventArgs) Handles btnbtnMenuFiscalLMFCCotepe1704COO.ItemClick 'Espelho Mfd 14/08/2017
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 2, "")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The second argument is 1 for the Data button and 2 for the COO button; the third is 1 for
    ''' both.
    ''' </summary>
    Private Sub btnMenuFiscalArqMFDData_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalArqMFDData.ItemClick 'Gerador de Arquivos
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMFD(Me, 1, 1)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalArqMFDCOO_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalArqMFDCOO.ItemClick 'Gerador de Arquivos
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMFD(Me, 2, 1)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike its COO sibling, this handler has no Config.ValidaVersaoV7_CV0909 check, so mode 1
    ''' runs under either setting of that flag.
    ''' </summary>
    Private Sub btnMenuFiscalArqMFData_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalArqMFData.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMF(Me, 1)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 2 of RelatorioArqMF is reached from here only when Config.ValidaVersaoV7_CV0909 is
    ''' False, and from btnMenuFiscalArqMFRZ_ItemClick only when it is True. For any one
    ''' configuration, only one of the two buttons can reach it.
    ''' </summary>
    Private Sub btnMenuFiscalArqMFCOO_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalArqMFCOO.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMF(Me, 2)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs without ValidaRetaguarda, so it works even before ExibirItensECF or EmetiuZ are set.
    ''' Besides logging, this handler also shows the exception message to the user.
    ''' </summary>
    Private Sub btnMenuFiscalTabProd_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalTabProd.ItemClick
        Try

            mAuxiliar.cItensMenuFiscal.RelatorioTabelaProduto(Me, True)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuFiscalEstoque_itemClick(sender As System.Object, e As System.EventArgs) Handles cboMenuFiscalEstoque.ItemClick
        Try
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Also unguarded, so the movement report is available whatever ValidaRetaguarda would return.
    ''' </summary>
    Private Sub btnMenuFiscalMovimentoECF_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalMovimentoECF.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioMovimentoECF(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalMeioPagamento_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalMeioPagamento.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioTipoPagamento(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Uses ValidaRetaguarda(True), the strict form: while ExibirItensECF is False, it refuses even
    ''' after EmetiuZ becomes True.
    ''' </summary>
    Private Sub btnMenuFiscalTransferenciaMesa_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalTransferenciaMesa.ItemClick
        Try
            If Not ValidaRetaguarda(True) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioTransferenciaECF(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalMesasEmAberto_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalMesasEmAberto.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioMovimentoAbertoECF(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same strict guard as the table transfer item.
    ''' </summary>
    Private Sub btnMenuFiscalIdentificacaoPAFECF_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalIdentificacaoPAFECF.ItemClick
        Try
            If Not ValidaRetaguarda(True) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioIdentificaPAF(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Unguarded; the Boolean argument is the only difference from the Cotepe0908 handler, which
    ''' passes True.
    ''' </summary>
    Private Sub btnMenuFiscalVendasDoPeriodoConvenio5795_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalVendasDoPeriodoConvenio5795.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioVendasPeriodo(Me, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalVendasDoPeriodoCotepe0908_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalVendasDoPeriodoCotepe0908.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioVendasPeriodo(Me, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Unguarded, like the stock and sales-period items.
    ''' </summary>
    Private Sub btnMenuFiscalTabelaIndiceTecnicoProducao_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalTabelaIndiceTecnicoProducao.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioTabelaComposto(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean is False for the Data button and True for the COO button.
    ''' btnMenuFiscalLMFCotepe1704Data_ItemClick and btnMenuFiscalLMFCotepe1704COO_ItemClick make
    ''' identical calls from the LMF Completa submenu.
    ''' </summary>
    Private Sub btnMenuFiscalLMFCCotepe1704Data_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFCCotepe1704Data.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFCCotepe1704COO_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalLMFCCotepe1704COO.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Strict guard, like the transfer and identification items.
    ''' </summary>
    Private Sub btnMenuFiscalParam_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalParam.ItemClick
        Try
            If Not ValidaRetaguarda(True) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioParametrosConfiguracaoPAF(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the root item is pressed, before a sub-item is picked. This is the only place
    ''' where cItensMenuFiscal receives the current ComCLS, UsarECF and ExibirItensECF; EmetiuZ is
    ''' not copied and stays local to this class.
    ''' </summary>
    Private Sub cboMenuPaf_ItemPress(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cboMenuPaf.ItemPress
        Try
            mAuxiliar.cItensMenuFiscal.ComCLS = mAuxiliar.cComCLS
            mAuxiliar.cItensMenuFiscal.UsarECF = UsarECF
            mAuxiliar.cItensMenuFiscal.ExibirItensECF = mAuxiliar.blnExibirItensECF
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and shows "PAF-ECF NÃO INICIADO" when ExibirItensECF is False and either the
    ''' strict flag is set or EmetiuZ is False; otherwise it returns True. Worked cases: with
    ''' ExibirItensECF True, the result is True for any input. With ExibirItensECF False, EmetiuZ
    ''' True and strict False, the test is False Or False = False, so True is returned. The same
    ''' state with strict True is blocked. The default is True, but every call in this class passes
    ''' the flag explicitly.
    ''' </summary>
    Private Function ValidaRetaguarda(Optional bloquearECFSemZPendente As Boolean = True) As Boolean
        ' AndAlso skips the parenthesised test entirely when ExibirItensECF is True.
        If Not mAuxiliar.blnExibirItensECF AndAlso (bloquearECFSemZPendente Or Not mAuxiliar.blnEmetiuZ) Then
            MsgBox("PAF-ECF NÃO INICIADO", MsgBoxStyle.Information, Config.paf_nome)

            Return False
        End If
        Return True
    End Function

#Region "Estoque"
    ''' <summary>
    ''' Parcial passes True and Total passes False to the same stock report; neither is guarded.
    ''' </summary>
    Private Sub btnMenuFiscalEstoqueParcial_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalEstoqueParcial.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioTabelaEstoque(Me, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalEstoqueTotal_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalEstoqueTotal.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioTabelaEstoque(Me, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

#Region "Arquivo/Relatorio DAV Emitidos"
    ''' <summary>
    ''' Unguarded, unlike the DAV report item below, which requires ValidaRetaguarda(False).
    ''' </summary>
    Private Sub btnMenuFiscalDAVEmitidosArquivo_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalDAVArquivo.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.ArquivoDAVEmitidos(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalDAVEmitidosRelatorio_itemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFiscalDAVEmitidosRelatorio.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDAVEmitidos(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalDAVEmitidosArquivo_itemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub btnMenuFiscalDAVEmitidosRelatorio_itemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#End Region
#Region "Novo Menu com Redução Z = Fechamento"
    Private Sub btnMenuFiscalLMFCData_itemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub btnMenuFiscalLMFCCRZ_itemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

#End Region
#Region "Novo Menu LMFC(prioriza Redução Z) LMFS(prioriza Fechamento)"
    ''' <summary>
    ''' This submenu repeats the calls of the LMFC and LMFS handlers earlier in the class. Completa
    ''' maps to a first argument of False and Simplificada to True, so both menu paths produce the
    ''' same report.
    ''' </summary>
    Private Sub btnMenuFiscalLMFCompletaData_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFCompletaData.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalData(Me, False, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFCompletaCRZ_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFCompletaCRZ.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalReducao(Me, False, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Same call as btnMenuFiscalLMFCCotepe1704Data_itemClick, reached from the Completa submenu.
    ''' </summary>
    Private Sub btnMenuFiscalLMFCotepe1704Data_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFCompletaCotepe1704Data.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFCotepe1704COO_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFCompletaCotepe1704COO.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.LeituraArquivoCOTEPE1704(Me, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Simplificada counterpart of the Completa Data item, with True as the first argument.
    ''' </summary>
    Private Sub btnMenuFiscalLMFSimplificadaData_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFSimplificadaData.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalData(Me, True, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalLMFSimplificadaCRZ_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalLMFSimplificadaCRZ.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioFiscalReducao(Me, True, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

#Region "Registro do PAF-ECF"
    ''' <summary>
    ''' Total passes False and Parcial passes True, the same convention as the Estoque handlers;
    ''' both run without ValidaRetaguarda.
    ''' </summary>
    Private Sub btnMenuFiscalRegistroPAFECFEstoqueTotal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRegistroPAFECFEstoqueTotal.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioPAFECFEstoque(Me, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalRegistroPAFECFEstoqueParcial_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalRegistroPAFECFEstoqueParcial.ItemClick
        Try
            mAuxiliar.cItensMenuFiscal.RelatorioPAFECFEstoque(Me, True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs only when Config.ValidaVersaoV7_CV0909 is True, the opposite of
    ''' btnMenuFiscalArqMFCOO_ItemClick, yet it calls the same RelatorioArqMF mode 2.
    ''' </summary>
    Private Sub btnMenuFiscalArqMFRZ_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalArqMFRZ.ItemClick
        Try

            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMF(Me, 2)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 3 of RelatorioArqMF is reached only from here, and only while the flag is True.
    ''' </summary>
    Private Sub btnMenuFiscalArqMFTotal_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalArqMFTotal.ItemClick
        Try

            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioArqMF(Me, 3)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The four CV0909 handlers pass modes 1 to 4 with "CV0909" as the third argument, and all four
    ''' require the flag to be True. Modes 1 and 2 with an empty third argument come from the
    ''' handlers that require it to be False.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDDataCV0909_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalEspelhoMFDDataCV0909.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 1, "CV0909")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 2 of the CV0909 group.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDZ_CV0909_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalEspelhoMFDZ_CV0909.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 2, "CV0909")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 3, which only this CV0909 handler reaches.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDCoo_CV0909_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalEspelhoMFDCoo_CV0909.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 3, "CV0909")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Mode 4, the last of the CV0909 group; it has the same guard and flag check as the other
    ''' three.
    ''' </summary>
    Private Sub btnMenuFiscalEspelhoMFDTotal_CV0909_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalEspelhoMFDTotal_CV0909.ItemClick
        Try
            If Not ValidaRetaguarda(False) Then
                Return
            End If
            If Not Config.ValidaVersaoV7_CV0909 Then
                MsgBox("Função não suportada pelo modelo de ECF utilizado.", MsgBoxStyle.Information, Config.paf_nome)
                Return
            End If

            mAuxiliar.cItensMenuFiscal.RelatorioDownloadMFD(Me, 4, "CV0909")

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

    Private Sub btnMenuFiscalLMFSData_itemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
End Class
