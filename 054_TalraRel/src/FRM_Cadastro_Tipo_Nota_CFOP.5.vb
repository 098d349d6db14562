' Drives a form that registers, per note type, the default CFOPs, CST/CSOSN, tax options and
' events used by that type. Picking a note type repopulates the CFOP combos from the shared CFOP
' list, loads the stored record, and then shows or hides tabs and fields by the type's code. The
' document type and NFe purpose combos also re-filter the CFOP lists. The `limpandoSelecao` flag
' and `comboFinalidadeNFeCarregado` flag keep one combo's change handler from re-entering or
' running before loading ends. `BloqueiaGrupoInf` and `BloqueiaCampos` rebuild the tab order so
' that Preferences always follows ICMS and Tributos.
Imports System.ComponentModel
Imports System.Reflection
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        FechaTela() 'Fechar tela
    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        BotaoCancela() 'Cancelar o processo de Inserção ou Edição
        BloqueiaGrupoInf()
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        BotaoGravar() 'Gravar as Informações
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        BotaoExcluir() 'Exlcuir as Informações
    End Sub

    Private Sub cbCST_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCST.SelectedIndexChanged

        ' CST and CSOSN are mutually exclusive: choosing a real CST resets CSOSN to its first
        ' item. The flag stops the CSOSN handler, fired by that reset, from clearing CST back.
        If Not limpandoSelecao And cbCSOSN.Items.Count > 0 And cbCST.SelectedIndex > 0 Then
            limpandoSelecao = True
            cbCSOSN.SelectedIndex = 0
            limpandoSelecao = False
        End If

    End Sub

    Private Sub cbCSOSN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCSOSN.SelectedIndexChanged

        ' Mirror of the CST handler: a real CSOSN resets CST to its first item, guarded by the
        ' same flag against re-entry.
        If Not limpandoSelecao And cbCST.Items.Count > 0 And cbCSOSN.SelectedIndex > 0 Then
            limpandoSelecao = True
            cbCST.SelectedIndex = 0
            limpandoSelecao = False
        End If

    End Sub

    Private Sub cBoxTipoNota_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxTipoNota.SelectedIndexChanged
        ' Order matters: the CFOP lists are rebuilt before the record is loaded so its CFOP can be
        ' found among the items, and CheckTributado runs last so its enable rules override those
        ' set in SelectReg.
        RegraListarCombo()
        SelectReg()
        CheckTributado()
    End Sub

    Private Sub chkTributado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTributado.CheckedChanged
        CheckTributado()
    End Sub

    ''' <summary>
    ''' Wraps the ConfigPedidoVenda field, which RegraListarCombo reads to decide whether codes up
    ''' to 8 list both entry and exit CFOPs.
    ''' </summary>
    Public Property ConfPedidoVenda() As Boolean
        Get
            Return ConfigPedidoVenda
        End Get
        Set(value As Boolean)
            ConfigPedidoVenda = value
        End Set

    End Property

    ''' <summary>
    ''' Wraps the ConfigNfe field.
    ''' </summary>
    Public Property ConfNFe() As Boolean
        Get
            Return ConfigNfe
        End Get
        Set(value As Boolean)
            ConfigNfe = value
        End Set

    End Property

    Private Function BloqueiaGrupoInf()

        ' Codes 1 to 8 get the reduced layout; no selection, the blank item (code 0) or any code
        ' above 8 falls back to the full layout of BloqueiaCampos.
        If IsNothing(cBoxTipoNota.SelectedItem) Then
            'Coloquei assim para não perder o comportamento original
            BloqueiaCampos()
        ElseIf (cBoxTipoNota.SelectedItem.ValueMember > 0 And cBoxTipoNota.SelectedItem.ValueMember <= 8) Then 'Se estiver cadatrando orçamento, o tipo de nota não pode ser entrada ou saída
            cBoxTipoDocumento.Visible = False
            lblTipoDocumento.Visible = False
            gNotaFiscalEletronica.Visible = False 'CAMPO FINALIDADE NFE

            ' Code 8 loses both the ICMS and Tributos tabs; codes 1 to 7 get them back if an
            ' earlier selection of code 8 had removed them.
            If (cBoxTipoNota.SelectedItem.ValueMember = 8) Then

                TabControl.TabPages.Remove(TabPage1) 'ABA ICMS
                TabControl.TabPages.Remove(TabPage4) 'ABA TRIBUTOS

            Else

                If (Not TabControl.TabPages.Contains(TabPage1)) Then
                    ' Preferences is taken out and re-added after ICMS and Tributos, because Add
                    ' always appends and the tab would otherwise sit before them.
                    TabControl.TabPages.Remove(TabPage2) 'ABA PREFENCIAS
                    TabControl.TabPages.Add(TabPage1) 'ICMS
                    TabControl.TabPages.Add(TabPage4) 'Tributos
                    TabControl.TabPages.Add(TabPage2) 'ABA PREFENCIAS
                End If

            End If

            gInfAdicFisco.Visible = False 'ABA INFORMAÇÕES ADICIONAIS
            TabControl.TabPages.Remove(TabPage3) 'ABA INFORMAÇÕES SINTEGRA

            ' In this layout the first CFOP combo is the taxed CFOP, with substitution and service
            ' CFOP combos shown beside it.
            lblCFOP_Tributado.Text = "CFOP Tributado"
            lblCFOP_Subst.Visible = True
            cBoxCFOPSubs.Visible = True
            lblCFOP_Servico.Visible = True
            cBoxCFOPServ.Visible = True

        Else
            'Coloquei assim para não perder o comportamento original
            BloqueiaCampos()
        End If

    End Function

    Public Sub BloqueiaCampos()

        ' Restores the tax group to its saved position in tributosLocation, since another layout
        ' may have moved it.
        gTributos.Location = tributosLocation
        gNotaFiscalEletronica.Visible = True 'CAMPO FINALIDADE NFE
        gInfAdicFisco.Visible = True
        cBoxTipoDocumento.Visible = True
        lblTipoDocumento.Visible = True

        If (Not TabControl.TabPages.Contains(TabPage1)) Then
            TabControl.TabPages.Remove(TabPage2) 'ABA PREFENCIAS
            TabControl.TabPages.Add(TabPage1) 'ICMS
            TabControl.TabPages.Add(TabPage4) 'Tributos
            TabControl.TabPages.Add(TabPage2) 'ABA PREFENCIAS
        End If

        ' The Sintegra tab is appended last, after Preferences, when it is missing.
        If (Not TabControl.TabPages.Contains(TabPage3)) Then
            TabControl.TabPages.Add(TabPage3) 'ABA INFORMAÇÕES SINTEGRA
        End If

        lblCFOP_Tributado.Text = "CFOP"
        lblCFOP_Subst.Visible = False
        cBoxCFOPSubs.Visible = False
        lblCFOP_Servico.Visible = False
        cBoxCFOPServ.Visible = False

    End Sub

    Private Function CarregarCombos()
        ' Note types must be loaded before RegraListarCombo reads the selected code, and the
        ' document type must have a selection, or RegraListarCombo returns right after emptying
        ' the CFOP combos.
        CarregarComboTipoNota()
        CarregarComboTipoDocumento()
        RegraListarCombo()
    End Function

    Private Sub CarregarComboTipoNota()
        Dim dataTable As DataTable

        ' Without the order/quote license only note types with code 8 or higher are offered, so
        ' the item at a given index can stand for a different code depending on which query ran.
        If (Not Config.Licenca_PedidoOrcamento) Then
            dataTable = FuncoesDados.ComCLS.CarregaDropGrid(Config.ConexaoDados, "SELECT Codigo, CAST(Codigo AS VARCHAR(10)) + ' - ' + Descricao AS Descricao FROM TipoNota where Codigo >= 8", "", False)
        Else
            dataTable = FuncoesDados.ComCLS.CarregaDropGrid(Config.ConexaoDados, "SELECT Codigo, CAST(Codigo AS VARCHAR(10)) + ' - ' + Descricao AS Descricao FROM TipoNota", "", False)
        End If

        cBoxTipoNota.Items.Clear()
        ' Index 0 is a blank item with value 0, so SelectedIndex 0 means no note type chosen;
        ' SelectReg relies on this to clear the fields and hide the tabs.
        cBoxTipoNota.Items.Add(New ItemCombo(0, String.Empty))

        rBtnPrecoCusto.Checked = False
        rBtnPrecovenda.Checked = True

        For intLinhas As Integer = 0 To dataTable.Rows.Count - 1
            With dataTable.Rows(intLinhas)
                Dim ItemCombo As New ItemCombo(.Item(0), .Item(1))
                cBoxTipoNota.Items.Add(ItemCombo)
            End With
        Next

        cBoxTipoNota.SelectedIndex = 0
        TabControl.Visible = False

        cBoxTipoNota.DisplayMember = "DisplayMember"
        cBoxTipoNota.ValueMember = "ValueMember"
        cBoxTipoNota.Enabled = True

    End Sub

    Private Sub CarregarComboTipoDocumento()
        cBoxTipoDocumento.Items.Clear()
        ' RegraListarCombo tests these values: 0 lists entry CFOPs and 1 lists exit CFOPs.
        cBoxTipoDocumento.Items.Add(New ItemCombo(0, "Entrada"))
        cBoxTipoDocumento.Items.Add(New ItemCombo(1, "Saída"))
        cBoxTipoDocumento.DisplayMember = "DisplayMember"
        cBoxTipoDocumento.ValueMember = "ValueMember"
        cBoxTipoDocumento.SelectedIndex = 0
    End Sub

    Public Sub RegraListarCombo()

        ' Each CFOP combo starts with an empty string, so an empty CFOP can always be selected.
        cBoxCFOPTrib.Items.Clear()
        cBoxCFOPSubs.Items.Clear()
        cBoxCFOPServ.Items.Clear()

        cBoxCFOPTrib.Items.Add("")
        cBoxCFOPSubs.Items.Add("")
        cBoxCFOPServ.Items.Add("")

        If IsNothing(cBoxTipoDocumento.SelectedItem) Then
            Return
        End If

        ' With order/sales enabled, codes 1 to 4, 7 and 8 get both entry and exit CFOPs in the
        ' taxed combo; 5, 6 and any other code up to 8 follow the document type. For example, code
        ' 3 with document type Saída still lists entry CFOPs first, then exit CFOPs.
        If (ConfigPedidoVenda And cBoxTipoNota.SelectedItem.ValueMember <= 8) Then

            Select Case Convert.ToInt16(cBoxTipoNota.SelectedItem.valuemember)

                Case 1 To 4, 7 To 8
                    AdicionaEntrada()
                    AdicionaSaida()
                Case Else
                    If cBoxTipoDocumento.SelectedItem.ValueMember = 1 Then
                        AdicionaSaida()
                    Else
                        AdicionaEntrada()
                    End If
            End Select

        Else

            If cBoxTipoDocumento.SelectedItem.ValueMember = 0 Then
                AdicionaEntrada()
            Else
                AdicionaSaida()
            End If

        End If

        cBoxCFOPTrib.DisplayMember = "DisplayMember"
        cBoxCFOPTrib.ValueMember = "Codigo"

        ' Only the first loaded note type (index 1) gets lists of substitution and service CFOPs.
        ' The same ItemCombo objects are shared by both combos, and the empty first entry is
        ' dropped here.
        If cBoxTipoNota.SelectedIndex = 1 Then

            cBoxCFOPSubs.Items.Clear()
            cBoxCFOPServ.Items.Clear()

            Dim lista As New List(Of CFOP)

            ' A positive NFe purpose picks the CFOP records whose bounds are 5403 and 5949;
            ' otherwise those with bounds 1403 and 1999 are picked.
            If cBoxFinalidadeNFe.SelectedValue > 0 Then
                lista = (From x In cfop.LstCFOP
                         Where x.Inferior = 5403 AndAlso x.Superior = 5949
                         Order By x.Codigo).ToList()

            Else
                lista = (From x In cfop.LstCFOP
                         Where x.Inferior = 1403 AndAlso x.Superior = 1999
                         Order By x.Codigo).ToList()
            End If

            For Each itemCFOP As CFOP In lista
                Dim itemCombo As New ItemCombo(itemCFOP.Codigo, itemCFOP.Codigo.ToString() + " - " + itemCFOP.Nome)
                cBoxCFOPSubs.Items.Add(itemCombo)
                cBoxCFOPServ.Items.Add(itemCombo)
            Next

            ' The substitution and service combos copy the taxed combo's member names so all three
            ' bind values the same way.
            cBoxCFOPSubs.DisplayMember = cBoxCFOPTrib.DisplayMember
            cBoxCFOPSubs.ValueMember = cBoxCFOPTrib.ValueMember
            cBoxCFOPServ.DisplayMember = cBoxCFOPTrib.DisplayMember
            cBoxCFOPServ.ValueMember = cBoxCFOPTrib.ValueMember

        End If

        If cBoxTipoNota.SelectedIndex > 0 Then
            btnMenuCancelar.Enabled = True
        End If

    End Sub

    Private Function SelectReg()

        ' The blank item clears the fields and hides the tabs; any real type shows them before the
        ' layout is adjusted.
        If cBoxTipoNota.SelectedIndex = 0 Then
            LimpaCampos()
            TabControl.Visible = False
        Else
            TabControl.Visible = True
        End If

        BloqueiaGrupoInf()

        If Not IsNothing(cBoxTipoNota.SelectedItem.ValueMember) Then
            ' Loads the stored settings for the selected code into the form's controls.
            SelecionaRegistro(cBoxTipoNota.SelectedItem.ValueMember, True)
        End If

        'Eventos relacionados
        If (cBoxTipoNota.SelectedItem.ValueMember >= 0 And cBoxTipoNota.SelectedItem.ValueMember < 8) Then
            Obj_EfetuarCreditoContaClienteChk.Enabled = False
            Obj_CancelarContasAPagarChk.Enabled = False
            Obj_RealizarRecebimentoChk.Enabled = False
            Obj_MovimentarEstoqueChk.Enabled = False

        Else
            Obj_EfetuarCreditoContaClienteChk.Enabled = True
            Obj_CancelarContasAPagarChk.Enabled = True
            Obj_RealizarRecebimentoChk.Enabled = True
            Obj_MovimentarEstoqueChk.Enabled = True

        End If

        ' The first loaded type may edit all three CFOPs. Other types edit only the taxed CFOP,
        ' and only when they are not marked as taxed.
        If cBoxTipoNota.SelectedIndex = 1 Then
            cBoxCFOPSubs.Enabled = True
            cBoxCFOPServ.Enabled = True
            cBoxCFOPTrib.Enabled = True
        Else
            If (chkTributado.Checked) Then
                cBoxCFOPSubs.Enabled = False
                cBoxCFOPServ.Enabled = False
                cBoxCFOPTrib.Enabled = False
            Else
                cBoxCFOPSubs.Enabled = False
                cBoxCFOPServ.Enabled = False
                cBoxCFOPTrib.Enabled = True
            End If
        End If

        ' Default additional information is filled only on insert and only when the field is
        ' empty, matched on the exact text shown in the combo, so text the user typed is kept.
        If Inserindo AndAlso txtInfAdic.Text = String.Empty Then

            Select Case cBoxTipoNota.Text
                Case "Comodato", "Retorno Comodato"
                    txtInfAdic.Text = "Não-incidência do ICMS, conforme artigo 5º, inciso XIII, da Parte Geral do RICMS/02"
                Case "Devolução Consignação"
                    txtInfAdic.Text = "Devolução (Parcial ou Total) de Mercadoria em Consignação"
            End Select

        End If

    End Function

    Public Sub CheckTributado()

        ' When taxed, CST and CSOSN are blanked and locked. The taxed CFOP stays editable up to
        ' index 7. Substitution and service CFOPs are editable only at index 1 and lose their
        ' selection above it. For example, index 9 locks all three CFOP combos and clears the last
        ' two.
        If (chkTributado.Checked) Then

            cbCST.Text = ""
            cbCSOSN.Text = ""
            cbCST.Enabled = False
            cbCSOSN.Enabled = False

            'Desabilita combos de cfop que não compete
            cBoxCFOPTrib.Enabled = IIf(cBoxTipoNota.SelectedIndex > 7, False, True)
            cBoxCFOPSubs.Enabled = cBoxTipoNota.SelectedIndex = 1
            cBoxCFOPSubs.SelectedIndex = If(cBoxTipoNota.SelectedIndex > 1, -1, cBoxCFOPSubs.SelectedIndex)
            cBoxCFOPServ.Enabled = cBoxTipoNota.SelectedIndex = 1
            cBoxCFOPServ.SelectedIndex = If(cBoxTipoNota.SelectedIndex > 1, -1, cBoxCFOPServ.SelectedIndex)
        Else
            ' Unchecking re-enables only CST, CSOSN and the taxed CFOP; the substitution and
            ' service combos keep whatever state they had.
            cbCST.Enabled = True
            cbCSOSN.Enabled = True
            cBoxCFOPTrib.Enabled = True
        End If

    End Sub

    Public Sub CheckTributadoPISCOFINS()

        ' When PIS/COFINS is marked taxed, both the PIS and COFINS groups are locked.
        If (chkTributadoPISCOFINS.Checked) Then

            gPIS.Enabled = False
            gCofins.Enabled = False

        Else
            gPIS.Enabled = True
            gCofins.Enabled = True

        End If

    End Sub

    Private Sub PreencheComboFinalidadeNFe()

        ' Binds the combo to key/description pairs, so SelectedValue is the enum value and the
        ' text is its Description.
        cBoxFinalidadeNFe.DataSource = ListarEnum(GetType(FinalidadeNFeEnum))
        cBoxFinalidadeNFe.DisplayMember = "Value"
        cBoxFinalidadeNFe.ValueMember = "Key"
        cBoxFinalidadeNFe.SelectedIndex = 0
        ' Set only after binding and the first selection, so the change events these raise do not
        ' rebuild the CFOP lists while the form is still loading.
        comboFinalidadeNFeCarregado = True

    End Sub

    Private Sub cBoxTipoDocumento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxTipoDocumento.SelectedIndexChanged
        RegraListarCombo()
    End Sub

    Private Sub AdicionaEntrada()
        Dim lista As New List(Of CFOP)

        ' Purpose 1 (Normal) picks the CFOP records whose bounds are 5403 and 5949; any other
        ' purpose, such as 4 (Devolução/Retorno), picks those with bounds 1403 and 1999. Matches
        ' are ordered by code and appended after items already in the taxed combo.
        If cBoxFinalidadeNFe.SelectedValue = 1 Then
            lista = (From x In cfop.LstCFOP
                     Where x.Inferior = 5403 AndAlso x.Superior = 5949
                     Order By x.Codigo).ToList()
        Else
            lista = (From x In cfop.LstCFOP
                     Where x.Inferior = 1403 AndAlso x.Superior = 1999
                     Order By x.Codigo).ToList()
        End If

        Dim listaItems As New List(Of ItemCombo)
        For Each item In lista
            Dim newItem As New ItemCombo(item.Codigo, item.ToString())
            listaItems.Add(newItem)
        Next

        cBoxCFOPTrib.Items.AddRange(listaItems.ToArray())
    End Sub

    Private Sub AdicionaSaida()
        Dim lista As New List(Of CFOP)

        ' Purpose 1 picks the CFOP records whose bounds are 5103 and 5409; any other purpose picks
        ' those with bounds 1103 and 1409. Matches are appended like entry CFOPs, so both lists
        ' can share the combo.
        If cBoxFinalidadeNFe.SelectedValue = 1 Then
            lista = (From x In cfop.LstCFOP
                     Where x.Inferior = 5103 AndAlso x.Superior = 5409
                     Order By x.Codigo).ToList()
        Else
            lista = (From x In cfop.LstCFOP
                     Where x.Inferior = 1103 AndAlso x.Superior = 1409
                     Order By x.Codigo).ToList()
        End If

        Dim listaItems As New List(Of ItemCombo)
        For Each item In lista
            Dim newItem As New ItemCombo(item.Codigo, item.ToString())
            listaItems.Add(newItem)
        Next

        cBoxCFOPTrib.Items.AddRange(listaItems.ToArray())
    End Sub

    Private Sub btnMenuCadastroTipoNota_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroTipoNota.ItemClick
        ' After the note type registration screen closes, the combos are reloaded so new or
        ' changed note types appear.
        FuncoesDados.TelaCadastroTipoNota(False, Config.TemWEB)
        CarregarCombos()
        RegraListarCombo()
    End Sub

    Private Sub cBoxFinalidadeNFe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cBoxFinalidadeNFe.SelectedIndexChanged
        ' Ignored until PreencheComboFinalidadeNFe has finished, so binding the data source does
        ' not rebuild the CFOP lists early.
        If comboFinalidadeNFeCarregado Then
            RegraListarCombo()
        End If
    End Sub

    ''' <summary>
    ''' The NF-e purposes (finNFe) a note type can carry, as FRM_Cadastro_CFOP offers them.
    ''' </summary>
    Public Enum FinalidadeNFeEnum
        <Description("1-NFe Normal")> Normal = 1
        <Description("4-NFe Devolução/Retorno")> DevolucaoRetorno = 4
    End Enum

    ''' <summary>
    ''' Builds one pair of value and description per member, in the order Enum.GetValues returns
    ''' them. For FinalidadeNFeEnum this gives (Normal, "1-NFe Normal") and then (DevolucaoRetorno,
    ''' "4-NFe Devolução/Retorno"). A Nothing type yields an empty list.
    ''' </summary>
    Public Function ListarEnum(ByVal tipo As Type) As IList

        Dim lista As New ArrayList

        If tipo IsNot Nothing Then

            For Each itemEnum As [Enum] In System.[Enum].GetValues(tipo)

                lista.Add(New KeyValuePair(Of [Enum], String)(itemEnum, RetornaDescricaoEnum(itemEnum)))

            Next

        End If
        Return lista

    End Function

    ''' <summary>
    ''' Finds the enum member's field by its name and returns the first Description attribute on it;
    ''' a member without one falls back to its own name.
    ''' </summary>
    Public Function RetornaDescricaoEnum(ByVal enumerador As [Enum]) As String

        Dim campo As FieldInfo = enumerador.[GetType]().GetField(enumerador.ToString())

        Dim atributo() As DescriptionAttribute = campo.GetCustomAttributes(GetType(DescriptionAttribute), False)

        If atributo.Length <= 0 Then

            Return enumerador.ToString()

        End If

        Return atributo(0).Description

    End Function

End Class
