' Validates a purchase-entry form and refreshes its totals before the order goes further.
' ValidaCampos checks the header fields one at a time in a fixed order and stops at the first
' failure, with a message and focus on that control. It then calls ValidaParcela (only when the
' single due-date box is hidden) and ValidaImposto, runs supplier CNPJ/CPF and state-registration
' checks that are switched on by config, and only when everything passes calls CalculaLinhas and
' PropertyCalcula. PropertyCalcula fills the header totals from the grid column summaries,
' depending on two checkboxes. The start-order button either calls FrmPedido(True) or, once an
' order has started, GravaPedido.
Imports TalraRel.FuncoesDados
Imports System.Drawing.Printing
Imports TalraRel.FuncoesNFCe
Imports TalraRel.FuncoesMontagem
Imports System.Web.Mail
Imports TalraRel.FuncoesDados.UsarCLS
Imports TalraRel.FuncoesSubstituicaoTributaria



Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every check passes without an exception. Each Exit Function leaves
    ''' the implicit return value at its default False, so any early exit reports failure. The order
    ''' of checks decides which message and which control the user sees first.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        Dim bResultado As Boolean = False
        Try

            If Trim(txtFornecedor.Text) = "" Then
                ' Style 48 is the exclamation icon with only an OK button; paf_nome supplies the
                ' dialog title throughout.
                MsgBox("Fornecedor em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtFornecedor)
                Exit Function
            End If

            If Trim(txtModeloNota.Text) = "" Then
                MsgBox("Modelo da nota fiscal em branco !", 48, paf_nome)
                LimpaeFoco(txtModeloNota)
                Exit Function
            Else
                If IsNumeric(txtModeloNota.Text) = False Then
                    MsgBox("Apenas números são aceitos no modelo da nota fiscal !", 48, paf_nome)
                    LimpaeFoco(txtModeloNota)
                    Exit Function
                Else
                    ' The listed models, plus 55, have empty branches, so they pass silently. Any
                    ' other number, for example 5, falls to Case Else and asks the user to
                    ' confirm. Decimals are not rejected here: IsNumeric accepts them, and the
                    ' converted value simply matches no case.
                    Select Case C_dblCampo(txtModeloNota.Text)
                        Case 1 ' nota fiscal modelo 1
                        Case 2 ' nota fiscal modelo 1 A
                        Case 3 ' nota fiscal de produtor rural
                        Case 4 ' nota fiscal de venda a consumidor
                        Case 6 ' conhecimento de transporte rodoviário de cargas
                        Case 7 ' conhecimento de transporte marítimo de cargas
                        Case 8 ' conhecimento de transporte aéreo de cargas
                        Case 9 ' conhecimento aquaviário de cargas
                        Case 10 ' nota fiscal de entrada
                        Case 11 ' Guia Rodoviária
                        Case 13 ' bilhete aquaviário de passageiro
                        Case 14 ' bilhete rodoviário de passageiro
                        Case 15 ' bilhete de passagem aérea
                        Case 16 ' bilhete de passagem emitido no exterior
                        Case 17 ' passe aéreo
                        Case 18 ' autorização de carregamento e transporte
                        Case 20 ' nota fiscal pta
                        Case 21 ' nota fiscal de serviço de comunicação
                        Case 22 ' nota fiscal de serviço de telecomunicação
                        Case 24 ' autorização de embarque de passageiros
                        Case 25 ' manifesto de carga
                        Case 26 ' conhecimento de transporte multimodal
                        Case 55
                        Case Else
                            ' 4+32+256 is Yes/No with a question icon and No as the default
                            ' button. A result of 7 (No) aborts; Yes carries on to the series
                            ' checks.
                            If MsgBox("O modelo da nota fiscal não é valido, deseja continuar ?" & Chr(13) & "Caso escolha SIM, lembre-se que isso poderá causar erros de validação na geração do SINTEGRA.", 4 + 32 + 256 + 0, paf_nome) = 7 Then
                                LimpaeFoco(txtModeloNota)
                                Exit Function
                            End If
                    End Select
                End If
            End If

            If Trim(txtSerieNota.Text) = "" Then
                ' A blank series is only a warning. Validation stops only if the user answers No
                ' (7).
                If MsgBox("A série da nota fiscal está em branco, deseja continuar ?", 4 + 32 + 256 + 0, paf_nome) = 7 Then
                    LimpaeFoco(txtSerieNota)
                    Exit Function
                End If
            End If

            ' The length is measured on the untrimmed text, so surrounding spaces count toward the
            ' three-character limit.
            If txtSerieNota.Text.Length > 3 Then
                MsgBox("Apenas 3 dígitos são aceitos na série da nota fiscal !", 48 + 0, paf_nome)
                LimpaeFoco(txtSerieNota)
                Exit Function
            End If

            If Trim(txtNumeroNotaFiscal.Text) = "" Then
                MsgBox("Nota fiscal em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtNumeroNotaFiscal)
                Exit Function
            Else
                If IsNumeric(txtNumeroNotaFiscal.Text) = False Then
                    MsgBox("Apenas números são aceitos no nº da nota fiscal !", 48 + 0, paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal)
                    Exit Function
                End If

                ' Counts characters, not digits. Anything IsNumeric accepted, such as a sign or
                ' decimal separator, uses up part of the 10 allowed.
                If txtNumeroNotaFiscal.Text.Length > 10 Then
                    MsgBox("Apenas 10 dígitos são aceitos no nº da nota fiscal !", 48 + 0, paf_nome)
                    LimpaeFoco(txtNumeroNotaFiscal)
                    Exit Function
                End If

                ' CompraProcuraNF runs only after the number passes the format checks. It receives
                ' the series and the supplier CNPJ as typed, before the CNPJ check further down. A
                ' False result aborts and refocuses the number; any message comes from that
                ' function.
                If Not CompraProcuraNF(ConexaoDados, TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, ConfigLoja, 0) Then
                    LimpaeFoco(txtNumeroNotaFiscal)
                    Exit Function
                End If
            End If


            If Trim(txtDataEmissao.Text) = "" Then
                MsgBox("Data de emissão em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtDataEmissao)
                Exit Function
            Else
                ' IsDate parses using the current culture, so which strings count as valid follows
                ' the machine's date format.
                If IsDate(txtDataEmissao.Text) = False Then
                    MsgBox("Data de emissão inválida !", 48, paf_nome)
                    LimpaeFoco(txtDataEmissao)
                    Exit Function
                End If
            End If

            If Trim(txtDataEntrada.Text) = "" Then
                MsgBox("Data de entrada em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtDataEntrada)
                Exit Function
            Else
                If IsDate(txtDataEntrada.Text) = False Then
                    MsgBox("Data de entrada inválida !", 48, paf_nome)
                    LimpaeFoco(txtDataEntrada)
                    Exit Function
                End If
            End If

            ' This box's visibility marks the payment mode. When visible, one due date is required
            ' here. When hidden, the installments are checked by ValidaParcela below.
            If txtDataVencimento.Visible Then
                If Trim(txtDataVencimento.Text) = "" Then
                    MsgBox("Data de vencimento em branco !", 48 + 0, paf_nome)
                    LimpaeFoco(txtDataVencimento)
                    Exit Function
                Else
                    If IsDate(txtDataVencimento.Text) = False Then
                        MsgBox("Data de vencimento inválida !", 48, paf_nome)
                        LimpaeFoco(txtDataVencimento)
                        Exit Function
                    End If
                End If
            End If


            ' These amount fields are only checked for being blank, not for being numeric. Their
            ' text is later converted by C_dblCampo in PropertyCalcula.
            If Trim(txtValorFrete.Text) = "" Then
                MsgBox("Valor do frete em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtValorFrete)
                Exit Function
            End If

            If Trim(txtValorICMS.Text) = "" Then
                MsgBox("Valor do ICMS em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtValorICMS)
                Exit Function
            End If

            If Trim(txtValorICMSST.Text) = "" Then
                MsgBox("Valor do ICMS ST em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtValorICMSST)
                Exit Function
            End If
            If Trim(txtValorIPI.Text) = "" Then
                MsgBox("Valor do IPI em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtValorIPI)
                Exit Function
            End If

            If Trim(txtValorSeguro.Text) = "" Then
                MsgBox("Valor do seguro em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtValorSeguro)
                Exit Function
            End If

            If Trim(txtBaseICMS.Text) = "" Then
                MsgBox("Valor da base ICMS em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtBaseICMS)
                Exit Function
            End If

            If Trim(txtBaseICMSST.Text) = "" Then
                MsgBox("Valor da base ICMS ST em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtBaseICMSST)
                Exit Function
            End If

            If Trim(txtTotalNota.Text) = "" Then
                MsgBox("Valor da nota em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtTotalNota)
                Exit Function
            End If

            If Trim(txtTotalProdutos.Text) = "" Then
                MsgBox("Valor dos produtos em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtTotalProdutos)
                Exit Function
            End If


            If Trim(txtAcrescimo.Text) = "" Then
                MsgBox("Valor de acréscimo em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtAcrescimo)
                Exit Function
            End If

            If Trim(txtDesconto.Text) = "" Then
                MsgBox("Valor de desconto em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtDesconto)
                Exit Function
            End If

            If Trim(txtPlano1.Text) = "" Then
                MsgBox("Plano de contas 1 em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtPlano1)
                Exit Function
            End If

            If Trim(txtPlano2.Text) = "" Then
                MsgBox("Plano de contas 2 em branco !", 48 + 0, paf_nome)
                LimpaeFoco(txtPlano2)
                Exit Function
            End If

            ' DataRowCount counts the data rows in GridView2. A purchase with no item lines cannot
            ' pass.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem itens no pedido !", 48 + 0, paf_nome)
                LimpaeFoco(GridControl1)
                Exit Function
            End If

            If Not txtDataVencimento.Visible Then
                ' ValidaParcela compares the installments with txtTotalNota as it stands now,
                ' before PropertyCalcula recomputes that total at the end of this method.
                If Not ValidaParcela() Then
                    LimpaeFoco(DtVencimentoVarios)
                    Exit Function
                End If
            End If

            ' ValidaImposto returns False when the user declines a prompt. bResultado is already
            ' False, so this just leaves.
            If Not ValidaImposto() Then
                bResultado = False
                Exit Function
            End If

            ' Config section Sintegra, key FornecedorCNPJ, default "0". Only the exact value "1"
            ' turns on the document check.
            If ReadConfig("Sintegra", "FornecedorCNPJ", "0", UsarCLS.arqConfig) = "1" Then
                If Trim(txtCNPJFornecedor.Text) = "" Then
                    MsgBox("CNPJ ou CPF do fornecedor em branco !", 48 + 0, UsarCLS.paf_nome)
                    LimpaeFoco(txtCNPJFornecedor)
                    Exit Function
                Else
                    'valida cnpj/cpf 
                    If Trim(UCase(txtInscricaoFornecedor.Text)) = "PR" Then
                        ' When the registration field reads PR (trimmed, case-insensitive), the
                        ' document is checked as a CPF. Any other registration text means it is
                        ' checked as a CNPJ.
                        If ValidaCPF(txtCNPJFornecedor.Text) = False Then
                            MsgBox("CPF do fornecedor inválido !", 48 + 0, UsarCLS.paf_nome)
                            LimpaeFoco(txtCNPJFornecedor)
                            Exit Function
                        End If
                    Else
                        If ValidaCNPJ(txtCNPJFornecedor.Text) = False Then
                            MsgBox("CNPJ do fornecedor inválido !", 48 + 0, UsarCLS.paf_nome)
                            LimpaeFoco(txtCNPJFornecedor)
                            Exit Function
                        End If

                    End If
                End If
            End If

            ' The same config pattern as above. With FornecedorInscricao set to "1", the state
            ' registration may not be blank; its content is not validated.
            If ReadConfig("Sintegra", "FornecedorInscricao", "0", UsarCLS.arqConfig) = "1" Then
                If Trim(txtInscricaoFornecedor.Text) = "" Then
                    MsgBox("Inscrição estadual do fornecedor em branco !", 48 + 0, UsarCLS.paf_nome)
                    LimpaeFoco(txtInscricaoFornecedor)
                    Exit Function
                End If
            End If


            ' Reached only after every check passes. Lines are recalculated and then the header
            ' fields are overwritten from the grid summaries, so values that were checked as
            ' non-blank above can change here.
            CalculaLinhas()
            PropertyCalcula()
            bResultado = True
        Catch Ex As Exception
            ' An exception shows its message and the method returns False.
            MsgBox(Ex.Message)
        End Try

        Return bResultado

    End Function

    ''' <summary>
    ''' Sums the Valor column of the first table in dsMultiploPgto and requires that sum to equal
    ''' txtTotalNota exactly. Example: installments 100 and 50.50 against a total of 150.50 pass,
    ''' while a total of 160 fails with the "menor" message.
    ''' </summary>
    Private Function ValidaParcela() As Boolean
        Dim bResultado As Boolean = False
        Dim cTotalParcelas As String
        Try

            For i As Integer = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                ' The running total is kept as a string. Each pass converts it back through
                ' C_dblCampo, adds the row value and stores the result as text again.
                cTotalParcelas = C_dblCampo(cTotalParcelas) + FuncoesDados.C_dblCampo(CStr(dsMultiploPgto.Tables(0).Rows(i).Item("Valor")))
            Next

            If C_dblCampo(cTotalParcelas) > C_dblCampo(txtTotalNota.Text) Then
                ' A sum above the total is reported through MontaMsgBox. A sum below the total
                ' uses a plain exclamation MsgBox.
                MontaMsgBox("A soma total das parcelas " & FuncoesDados.FormataPreco(cTotalParcelas) & " não pode ser maior que o valor total da nota " & FuncoesDados.FormataPreco(txtTotalNota.Text) & "!", 2, paf_nome)
                Exit Function
            End If

            If C_dblCampo(cTotalParcelas) < C_dblCampo(txtTotalNota.Text) Then
                MsgBox("A soma total das parcelas " & FuncoesDados.FormataPreco(cTotalParcelas) & " não pode ser menor que o valor total da nota " & FuncoesDados.FormataPreco(txtTotalNota.Text) & " !", 48, paf_nome)
                Exit Function
            End If

            bResultado = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

        Return bResultado
    End Function

    ''' <summary>
    ''' Makes four separate passes over the grid, one each for CFOP, CST, ICMS rate and IPI rate.
    ''' Only DBNull cells count as missing, so an empty string or a zero passes.
    ''' </summary>
    Private Function ValidaImposto() As Boolean
        Dim bResultado As Boolean = False
        Dim iRow As Integer
        Try
            For iRow = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(iRow, "CFOP")) Then
                    ' 4+32 is Yes/No with a question icon. Yes (6) skips the rest of this column,
                    ' so each column prompts at most once; No returns False at once.
                    If MsgBox("O CFOP não está preenchido, continuar ?", 4 + 32, paf_nome) = 6 Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next
            For iRow = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(iRow, "CST")) Then
                    If MsgBox("O CST não está preenchido, continuar ?", 4 + 32, paf_nome) = 6 Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next
            For iRow = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(iRow, "Alíquota ICMS")) Then
                    If MsgBox("A alíquota de ICMS não está preenchida, continuar ?", 4 + 32, paf_nome) = 6 Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next
            For iRow = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(iRow, "Alíquota IPI")) Then
                    If MsgBox("A alíquota de IPI não está preenchida, continuar ?", 4 + 32, paf_nome) = 6 Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next
            bResultado = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
        Return bResultado
    End Function
    ''' <summary>
    ''' Copies grid footer summaries into the header fields. ICMS and ICMS ST bases and values come
    ''' from the grid only when tax-per-item is checked; otherwise the typed values stay. IPI always
    ''' comes from the grid. Any exception is swallowed, which can leave the fields partly updated.
    ''' </summary>
    Private Sub PropertyCalcula()
        Try

            If chkImpostoPorItem.Checked Then
                txtBaseICMS.Text = FormataPreco(ColBaseIcms.SummaryText)
                txtValorICMS.Text = FormataPreco(ColValorIcms.SummaryText)
                txtBaseICMSST.Text = FormataPreco(ColBaseIcmsST.SummaryText)
                txtValorICMSST.Text = FormataPreco(ColValorIcmsST.SummaryText)

            End If

            If chkAcrescimoDescontoPorItem.Checked Then
                txtAcrescimo.Text = FormataPreco(ColAcrescimo.SummaryText)
                txtDesconto.Text = FormataPreco(ColDesconto.SummaryText)
            End If

            txtValorIPI.Text = FormataPreco(ColValorIPI.SummaryText)

            ' Per-item adjustments are folded into the products total. Example: items 1000,
            ' acréscimo 20 and desconto 50 give products 970; adding IPI 30, frete 10, seguro 0
            ' and ICMS ST 5 gives a note total of 1015. ICMS itself is never added.
            If chkAcrescimoDescontoPorItem.Checked Then
                txtTotalProdutos.Text = FormataPreco(C_dblCampo(C_dblCampo(ColValor.SummaryText) + C_dblCampo(txtAcrescimo.Text)) - C_dblCampo(txtDesconto.Text))
                txtTotalNota.Text = FormataPreco(C_dblCampo(txtTotalProdutos.Text) + C_dblCampo(txtValorIPI.Text) + C_dblCampo(txtValorFrete.Text) + C_dblCampo(txtValorSeguro.Text) + C_dblCampo(txtValorICMSST.Text))
            Else
                txtTotalProdutos.Text = FormataPreco(ColValor.SummaryText)
                ' Here products is the plain item sum and the header acréscimo and desconto adjust
                ' only the note total. The same numbers give products 1000 and note
                ' 1000+30+10+0+20+5-50 = 1015.
                txtTotalNota.Text = FormataPreco(C_dblCampo(C_dblCampo(txtTotalProdutos.Text) + C_dblCampo(txtValorIPI.Text) + C_dblCampo(txtValorFrete.Text) + C_dblCampo(txtValorSeguro.Text) + C_dblCampo(txtAcrescimo.Text) + C_dblCampo(txtValorICMSST.Text)) - C_dblCampo(txtDesconto.Text))

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The first click calls FrmPedido(True) when no order has started. Later clicks call
    ''' GravaPedido. Exceptions are ignored silently.
    ''' </summary>
    Private Sub PbMenuOperacoesIniciarPedido_Click(sender As Object, e As EventArgs) Handles PbMenuOperacoesIniciarPedido.Click

        Try
            If Not PedidoIniciado Then
                FrmPedido(True)
            Else
                If Not GravaPedido() Then
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
