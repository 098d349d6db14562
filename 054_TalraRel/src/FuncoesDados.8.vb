' Turns one sale line's values into a ListViewItem whose subitems each carry a column name from
' ClassesDraveDex.ColunasLista, and adds separator rows. The first TouchListaADD overload builds
' the row, appends it to the given ListView, selects it and reports success as a Boolean. The
' second builds the same row plus a final Col_EmLancamento cell and hands it back unattached,
' leaving placement to the caller. Both read ComCLS.FrmVenda to choose the row's image and colour,
' so the text of that shared value steers how each row looks. EspacoListaADD appends an unnamed
' dashed row whose column count follows ComCLS.UsandoTouch, and every method reports errors only
' through a message box.
Imports ClassesDraveDex.ClasseFuncoesGerais

Partial Module FuncoesDados

    ''' <summary>
    ''' Builds the row in a fixed subitem order and appends it to Controle. It returns True only
    ''' after the add and selection finish, and False when any step throws, since the Catch only
    ''' shows the message. An omitted itensHappyHour defaults to Nothing, which means False, so the
    ''' normal discount formula applies unless a caller passes True.
    ''' </summary>
    Public Function TouchListaADD(ByVal Controle As ListView, ByVal Produto As String, _
                              ByVal Qtde As String, ByVal Preco As String, _
                              ByVal Contador As String, ByVal ImgIndex As Int32, _
                              ByVal ContadorECF As String, ByVal Fracao As Boolean, _
                              ByVal CodigoProduto As String, _
                              ByVal Unidade As String, ByVal arzADD As Boolean, _
                              ByVal arzFinalizado As Boolean, _
                              ByVal arzADDMin As Boolean, _
                              ByVal arzImpressoFiscal As Boolean, _
                              ByVal subgrupo As String, _
                              Optional ByVal arzValorRealProduto As Double = 0, Optional ByVal arzAplicaDesconto As Boolean = False,
                              Optional ByVal descontoSocioTorcedor As Decimal = 0, Optional arzDescontoItem As Decimal = 0,
                              Optional ByVal itensHappyHour As Boolean = Nothing) As Boolean

        Dim dtsMax As New DataSet
        Dim bRetorno As Boolean = False
        Try
            ' InStr returns the 1-based position, or 0 when the text is absent, so a non-zero
            ' result means the word appears anywhere in FrmVenda. Balcão or Contingência forms
            ' force image 0. Otherwise an unfinished item takes image 2, and a finished item keeps
            ' the caller's ImgIndex.
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0 Then
                ImgIndex = 0
            ElseIf Not arzFinalizado Then
                ImgIndex = 2
            End If
            ' The one-element array becomes the item's first cell, so the product name is column 0
            ' and each later Add lands one position further right; the order of the Add calls
            ' below fixes every column's position.
            Dim ListaNova(0 To 0) As ListViewItem.ListViewSubItem
            ListaNova(0) = New ListViewItem.ListViewSubItem
            ListaNova(0).Name = ClassesDraveDex.ColunasLista.Col_Produto
            ' A Nothing Produto throws here, so nothing is added to the list and the Catch reports
            ' the error.
            ListaNova(0).Text = Produto.ToUpper
            ' ImgIndex, possibly overridden above, is an index into the ListView's image list.
            Dim LstMax As New ListViewItem(ListaNova, ImgIndex)
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Qtde
                ' The visible quantity goes through FormataQTDE, while the raw Qtde string is kept
                ' separately in Col_QtdeDecimal below.
                cb.Text = FormataQTDE(Qtde)
                .Add(cb)
                ' The two branches differ in which discounts count. Happy-hour items subtract
                ' arzDescontoItem from the unit price and ignore descontoSocioTorcedor. Other
                ' items subtract the socio discount once for the whole line and arzDescontoItem
                ' once per unit.
                If itensHappyHour Then
                    With LstMax.SubItems
                        cb = New ListViewItem.ListViewSubItem
                        cb.Name = ClassesDraveDex.ColunasLista.Col_Valor
                        ' Worked numbers: with Qtde and Preco read as 2 and 10, and an item
                        ' discount of 1 as FormataPreco returns it, the cell shows 2 × (10 − 1) =
                        ' 18, formatted by FormataPreco. The arithmetic in this branch is done in
                        ' Double.
                        cb.Text = FormataPreco(Convert.ToDouble(ComCLS.C_decCampo(Qtde)) * (Convert.ToDouble(ComCLS.C_decCampo(Preco)) - FormataPreco(arzDescontoItem)))
                        .Add(cb)
                    End With
                Else
                    With LstMax.SubItems
                        cb = New ListViewItem.ListViewSubItem
                        cb.Name = ClassesDraveDex.ColunasLista.Col_Valor
                        ' Worked numbers: Qtde 2, Preco 10, descontoSocioTorcedor 3 and
                        ' arzDescontoItem 1 give 2×10 − 3 − 2×1 = 15 before FormataPreco formats
                        ' it. With both discounts left at their default 0, the cell is just Qtde ×
                        ' Preco.
                        cb.Text = FormataPreco((((ComCLS.C_decCampo(Qtde)) * (ComCLS.C_decCampo(Preco))) - (descontoSocioTorcedor) - ((ComCLS.C_decCampo(Qtde)) * arzDescontoItem)))
                        .Add(cb)
                    End With
                End If
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Item
                ' Contador is stored exactly as given, with no check against the item numbers of
                ' rows already in the list.
                cb.Text = Contador
                .Add(cb)
            End With

            ' The ECF counter is recorded only for items flagged as fiscally printed; every other
            ' item gets "0", so a zero in this column marks an unprinted item.
            If arzImpressoFiscal Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_ItemECF
                    cb.Text = ContadorECF
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_ItemECF
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            ' Fracionado, Adicional and AdicionalMin are stored as "1" or "0" text, unlike the
            ' cells further down that hold Boolean text.
            If Fracao Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Fracionado
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Fracionado
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.ColCodigo
                cb.Text = CodigoProduto
                .Add(cb)
            End With

            ' Unlike Col_Qtde above, this keeps the caller's unformatted quantity, and Col_Preco
            ' keeps the raw price string, so the original values stay available next to the
            ' formatted ones.
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeDecimal
                cb.Text = Qtde
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Preco
                cb.Text = Preco
                .Add(cb)
            End With


            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Unidade
                cb.Text = Unidade
                .Add(cb)
            End With

            If arzADD Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Adicional
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Adicional
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            If arzADDMin Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_AdicionalMin
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_AdicionalMin
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If


            ' This colour test checks only Balcão, not Contingência. An unfinished item on a
            ' Contingência form therefore gets image 0 yet is still painted red, while finished
            ' items and any Balcão item are navy.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And Not arzFinalizado Then
                LstMax.ForeColor = Color.Red
            Else
                LstMax.ForeColor = Color.Navy
            End If

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_DiferencaFracionado
                ' Double.ToString uses the current culture, so the decimal separator in this cell
                ' follows the machine's regional settings.
                cb.Text = arzValorRealProduto.ToString
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ItemExcluido
                ' Assigning a Boolean to Text stores the string "False", so readers of
                ' Col_ItemExcluido, Col_ComboAdicionado and Col_ComboCancelado see that text
                ' rather than "0".
                cb.Text = False
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Subgrupo
                ' Subgrupo is copied as given; nothing here checks or formats it.
                cb.Text = subgrupo
                .Add(cb)
            End With

            ' The combo, attendant, date, promoter, note and time cells start as "0" or empty
            ' text, and this method never fills them from its arguments.
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeCombo
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeRestante
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ControleCombo
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ComboAdicionado
                cb.Text = False
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_CodigoCombo
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Atendente
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Data
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Promotor
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Observacao
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Hora
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ComboCancelado
                cb.Text = False
                .Add(cb)
            End With

            ' The row only reaches the list here. Everything above works on a detached item, so an
            ' exception earlier leaves the ListView unchanged.
            Controle.Items.Add(LstMax)

            ' After the add, the new row sits at index Count − 1. EnsureVisible scrolls to it and
            ' Selected marks it as selected.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True

            bRetorno = True

        Catch E As Exception
            ' Unlike the other two methods, this handler does not call KeyBloqueado(False) before
            ' showing the message.
            MsgBox(E.Message)
        End Try

        Return bRetorno
    End Function

    ''' <summary>
    ''' Produces the same named cells in the same order as the overload above, plus Col_EmLancamento
    ''' at the end, and returns the item without adding it to any ListView. If anything throws, the
    ''' Catch calls KeyBloqueado(False), shows the message and the function returns Nothing, so
    ''' callers must check the result before adding it.
    ''' </summary>
    Public Function TouchListaADD(ByVal Produto As String, ByVal Qtde As String, _
                              ByVal Preco As String, ByVal Contador As String, _
                              ByVal ImgIndex As Int32, ByVal ContadorECF As String, _
                              ByVal Fracao As Boolean, ByVal CodigoProduto As String, _
                              ByVal Unidade As String, _
                              ByVal arzADD As Boolean, _
                              ByVal arzFinalizado As Boolean, _
                              ByVal arzADDMin As Boolean, _
                              ByVal arzImpressoFiscal As Boolean, _
                              ByVal subgrupo As String, _
                              Optional ByVal arzValorRealProduto As Double = 0, Optional ByVal arzAplicaDesconto As Boolean = False,
                              Optional ByVal descontoSocioTorcedor As Decimal = 0, Optional arzDescontoItem As Decimal = 0,
                              Optional itensHappyHour As Boolean = Nothing) As ListViewItem
        'arzimpressoFiscal = indica se o Item já foi impresso pela impressora fiscal

        Dim dtsMax As New DataSet
        Dim Msg As String = ""
        Try
            ' Uses the same image rule as the Boolean overload: Balcão or Contingência forces 0,
            ' an unfinished item gets 2, and otherwise the caller's index stands.
            If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Or InStr(ComCLS.FrmVenda, "Contingência") <> 0 Then
                ImgIndex = 0
            ElseIf Not arzFinalizado Then
                ImgIndex = 2
            End If
            Dim ListaNova(0 To 0) As ListViewItem.ListViewSubItem
            ListaNova(0) = New ListViewItem.ListViewSubItem
            ListaNova(0).Name = ClassesDraveDex.ColunasLista.Col_Produto
            ListaNova(0).Text = Produto.ToUpper
            Dim LstMax As New ListViewItem(ListaNova, ImgIndex)
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Qtde
                cb.Text = FormataQTDE(Qtde)
                .Add(cb)
                ' Happy-hour pricing ignores descontoSocioTorcedor and takes arzDescontoItem off
                ' each unit. The other branch takes the socio discount once and the item discount
                ' per unit, as traced in the overload above.
                If itensHappyHour Then
                    With LstMax.SubItems
                        cb = New ListViewItem.ListViewSubItem
                        cb.Name = ClassesDraveDex.ColunasLista.Col_Valor
                        cb.Text = FormataPreco(Convert.ToDouble(ComCLS.C_decCampo(Qtde)) * (Convert.ToDouble(ComCLS.C_decCampo(Preco)) - FormataPreco(arzDescontoItem)))
                        .Add(cb)
                    End With
                Else
                    With LstMax.SubItems
                        cb = New ListViewItem.ListViewSubItem
                        cb.Name = ClassesDraveDex.ColunasLista.Col_Valor
                        cb.Text = FormataPreco((((ComCLS.C_decCampo(Qtde)) * (ComCLS.C_decCampo(Preco))) - (descontoSocioTorcedor) - ((ComCLS.C_decCampo(Qtde)) * arzDescontoItem)))
                        .Add(cb)
                    End With
                End If
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Item
                cb.Text = Contador
                .Add(cb)
            End With

            ' arzImpressoFiscal decides whether ContadorECF is kept or replaced by "0".
            If arzImpressoFiscal Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_ItemECF
                    cb.Text = ContadorECF
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_ItemECF
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            If Fracao Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Fracionado
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Fracionado
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.ColCodigo
                cb.Text = CodigoProduto
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeDecimal
                ' Holds the raw quantity string, next to the formatted one in Col_Qtde.
                cb.Text = Qtde
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Preco
                cb.Text = Preco
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Unidade
                cb.Text = Unidade
                .Add(cb)
            End With

            If arzADD Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Adicional
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_Adicional
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            If arzADDMin Then
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_AdicionalMin
                    cb.Text = "1"
                    .Add(cb)
                End With
            Else
                With LstMax.SubItems
                    Dim cb As New ListViewItem.ListViewSubItem
                    cb.Name = ClassesDraveDex.ColunasLista.Col_AdicionalMin
                    cb.Text = "0"
                    .Add(cb)
                End With
            End If

            ' Red marks an unfinished item outside a Balcão form. The same test is stored as text
            ' in Col_EmLancamento below, so the colour and that cell always agree.
            If InStr(ComCLS.FrmVenda, "Balcão") = 0 And Not arzFinalizado Then
                LstMax.ForeColor = Color.Red
            Else
                LstMax.ForeColor = Color.Navy
            End If

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_DiferencaFracionado
                cb.Text = arzValorRealProduto.ToString
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ItemExcluido
                ' Each new row starts as not excluded; this text is "False", not "0".
                cb.Text = False
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Subgrupo
                cb.Text = subgrupo
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeCombo
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_QtdeRestante
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ControleCombo
                cb.Text = "0"
                .Add(cb)
            End With
            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ComboAdicionado
                cb.Text = False
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_CodigoCombo
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Atendente
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Data
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Promotor
                cb.Text = "0"
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Observacao
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_Hora
                cb.Text = ""
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_ComboCancelado
                cb.Text = False
                .Add(cb)
            End With

            With LstMax.SubItems
                Dim cb As New ListViewItem.ListViewSubItem
                cb.Name = ClassesDraveDex.ColunasLista.Col_EmLancamento
                ' The Boolean result becomes the text "True" or "False". When FrmVenda contains
                ' Balcão or the item is finished, the cell holds "False".
                cb.Text = (InStr(ComCLS.FrmVenda, "Balcão") = 0 And Not arzFinalizado)
                .Add(cb)
            End With

            ' Assigning to the function name sets the return value. If anything above throws, this
            ' line is skipped and the caller receives Nothing.
            TouchListaADD = LstMax

        Catch E As Exception
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(E.Message)
        End Try

    End Function

    ''' <summary>
    ''' Appends a row made only of dashes as a visual separator. Unlike the rows from TouchListaADD,
    ''' none of its cells carries a Name. Returns True once the row is added, and False if anything
    ''' throws.
    ''' </summary>
    Public Function EspacoListaADD(ByVal Controle As ListView, ByVal ImgIndex As Int32) As Boolean
        Dim bRetorno As Boolean = False
        Try
            ' The touch layout puts the 20-dash run first and has 8 cells (item text plus 7
            ' subitems). The other layout starts with a 7-dash run, puts the 20-dash run second
            ' and has 10 cells.
            If ComCLS.UsandoTouch Then
                Dim OBJMAX As New ListViewItem("--------------------", ImgIndex)
                OBJMAX.SubItems.Add("-------")
                OBJMAX.SubItems.Add("----")
                OBJMAX.SubItems.Add("----")
                OBJMAX.SubItems.Add("----------")
                OBJMAX.SubItems.Add("--------------")
                OBJMAX.SubItems.Add("--")
                OBJMAX.SubItems.Add("--------")
                Controle.Items.Add(OBJMAX)
                ' EnsureVisible scrolls to the new last row, but unlike the Boolean TouchListaADD
                ' the separator is not selected.
                Controle.EnsureVisible(Controle.Items.Count - 1)
            Else
                Dim OBJJIFF As New ListViewItem("-------", ImgIndex)
                OBJJIFF.SubItems.Add("--------------------")
                OBJJIFF.SubItems.Add("----")
                OBJJIFF.SubItems.Add("----")
                OBJJIFF.SubItems.Add("----------")
                OBJJIFF.SubItems.Add("--------------")
                OBJJIFF.SubItems.Add("--")
                OBJJIFF.SubItems.Add("--------")
                OBJJIFF.SubItems.Add("-----")
                OBJJIFF.SubItems.Add("---------------")
                Controle.Items.Add(OBJJIFF)
                Controle.EnsureVisible(Controle.Items.Count - 1)
            End If
            ' This line is reached only when the Add and EnsureVisible above did not throw.
            bRetorno = True
        Catch E As Exception
            ' As in the item-returning TouchListaADD, KeyBloqueado(False) is called before the
            ' message is shown.
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(E.Message)
        End Try
        Return bRetorno
    End Function

End Module
