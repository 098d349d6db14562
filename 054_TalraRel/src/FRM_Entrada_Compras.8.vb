' Validates the purchase-invoice entry form before it is accepted. ValidaCampos checks the header
' fields in a fixed order and stops at the first failure: it shows a message and hands the
' offending control to LimpaeFoco. Near the end it calls ValidaParcela, but only when the single
' due-date field is hidden, and then ValidaImposto for the grid's tax columns. Only after every
' check passes does it run CalculaLinhas and PropertyCalcula and return True. Any exception is
' caught in each function, its message is shown, and the function returns False.
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each failed check ends the function at once, so the user sees only the first problem found,
    ''' and the order of the checks decides which field gets focus.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ' Setting False first means every Exit Function and the exception path return False
        ' without setting it again.
        ValidaCampos = False

        Try
            If Trim(txtFornecedor.Text) = "" Then
                MsgBox("Fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtFornecedor, False)
                Exit Function
            End If

            If Trim(txtModeloNota.Text) = "" Then
                MsgBox("Modelo da nota fiscal em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtModeloNota, False)
                Exit Function
            End If

            ' A blank series is only a warning. DefaultButton2 makes No the default, so pressing
            ' Enter cancels and returns focus to the series field.
            If Trim(txtSerieNota.Text) = "" Then
                If MsgBox("A série da nota fiscal está em branco, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtSerieNota, False)
                    Exit Function
                End If
            End If

            ' The length is measured on the untrimmed text, so spaces count toward the 3-character
            ' limit. For example, "12 " has length 3 and passes, while "1234" fails.
            If Me.txtSerieNota.Text.Length > 3 Then
                MsgBox("Apenas 3 dígitos são aceitos na série da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSerieNota, False)
                Exit Function
            End If

            If Trim(txtNumeroNotaFiscal.Text) = "" Then
                MsgBox("Número da Nota fiscal em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If

            ' IsNumeric accepts any text convertible to a number, so this check works together
            ' with the 10-character cap below rather than replacing it.
            If Not IsNumeric(txtNumeroNotaFiscal.Text) Then
                MsgBox("Apenas números são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If

            If Me.txtNumeroNotaFiscal.Text.Length > 10 Then
                MsgBox("Apenas 10 dígitos são aceitos no nº da nota fiscal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If

            ' CompraProcuraNF receives the number, series, supplier CNPJ, store configuration and
            ' 0. When it returns False, validation stops here without a message from this method.
            If ComCLS.CompraProcuraNF(Config.ConexaoDados, Config.TemWEB, txtNumeroNotaFiscal.Text, txtSerieNota.Text, txtCNPJFornecedor.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, 0) = False Then
                LimpaeFoco(txtNumeroNotaFiscal, False)
                Exit Function
            End If

            If Trim(txtDataEmissao.Text) = "" Then
                MsgBox("Data de emissão em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If

            If Not IsDate(txtDataEmissao.Text) Then
                MsgBox("Data de emissão inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataEmissao, False)
                Exit Function
            End If

            If Trim(txtDataEntrada.Text) = "" Then
                MsgBox("Data de entrada em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataEntrada, False)
                Exit Function
            End If

            If Not IsDate(txtDataEntrada.Text) Then
                MsgBox("Data de entrada inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDataEntrada, False)
                Exit Function
            End If

            ' A visible single due date is checked here. When the field is hidden, the installment
            ' total is checked instead through ValidaParcela further down.
            If Me.txtDataVencimento.Visible = True Then
                If Trim(txtDataVencimento.Text) = "" Then
                    MsgBox("Data de vencimento em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtDataVencimento, False)
                    Exit Function
                End If

                If Not IsDate(txtDataVencimento.Text) Then
                    MsgBox("Data de vencimento inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtDataVencimento, False)
                    Exit Function
                End If
            End If


            ' These value fields are only checked for blank text. Their numeric content is not
            ' checked at this point.
            If Trim(txtValorFrete.Text) = "" Then
                MsgBox("Valor do frete em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValorFrete, False)
                Exit Function
            End If

            If Trim(txtValorICMS.Text) = "" Then
                MsgBox("Valor do ICMS em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValorICMS, False)
                Exit Function
            End If

            If Trim(txtValorICMSST.Text) = "" Then
                MsgBox("Valor do ICMS ST em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValorICMSST, False)
                Exit Function
            End If

            If Trim(txtValorIPI.Text) = "" Then
                MsgBox("Valor do IPI em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValorIPI, False)
                Exit Function
            End If

            If Trim(txtValorSeguro.Text) = "" Then
                MsgBox("Valor do seguro em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValorSeguro, False)
                Exit Function
            End If

            If Trim(txtBaseICMS.Text) = "" Then
                MsgBox("Valor da base ICMS em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBaseICMS, False)
                Exit Function
            End If

            If Trim(txtBaseICMSST.Text) = "" Then
                MsgBox("Valor da base ICMS ST em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtBaseICMSST, False)
                Exit Function
            End If

            If Trim(txtTotalNota.Text) = "" Then
                MsgBox("Valor da nota em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtTotalNota, False)
                Exit Function
            End If

            If Trim(txtTotalProdutos.Text) = "" Then
                MsgBox("Valor dos produtos em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtTotalProdutos, False)
                Exit Function
            End If

            ' The IsNumeric guard lets the next line compare the trimmed text with the number 55
            ' by implicit conversion without throwing. For example, "055" converts to 55 and
            ' requires the key, while "65" skips it.
            If Trim(txtModeloNota.Text) <> "" AndAlso IsNumeric(txtModeloNota.Text) Then
                If Trim(txtModeloNota.Text) = 55 Then
                    If Trim(txtChaveNFe.Text) = "" Then
                        MsgBox("Para o modelo de nota 55, o preenchimento do campo Chave NFe é obrigatório !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtChaveNFe, False)
                        Exit Function
                    End If

                    ' Trimmed length must be exactly 44, so a key pasted with surrounding spaces
                    ' still passes if it has 44 characters inside.
                    If Trim(txtChaveNFe.Text).Length <> 44 Then
                        MsgBox("O campo chave NFe deve possuir 44 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtChaveNFe, False)
                        Exit Function
                    End If
                End If
            End If

            If Trim(txtAcrescimo.Text) = "" Then
                MsgBox("Valor de acréscimo em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtAcrescimo, False)
                Exit Function
            End If

            If Trim(txtDesconto.Text) = "" Then
                MsgBox("Valor de desconto em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtDesconto, False)
                Exit Function
            End If

            If Trim(txtPlano1.Text) = "" Then
                MsgBox("Plano de contas 1 em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPlano1, False)
                Exit Function
            End If

            If Trim(txtPlano2.Text) = "" Then
                MsgBox("Plano de contas 2 em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPlano2, False)
                Exit Function
            End If

            ' DataRowCount counts the data rows the grid view currently holds. An empty item list
            ' blocks the entry.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Não existem itens no pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(GridControl1, False)
                Exit Function
            End If

            If Me.txtDataVencimento.Visible = False Then
                If Not ValidaParcela() Then
                    LimpaeFoco(DtVencimentoVarios, False)
                    Exit Function
                End If
            End If

            ' ValidaImposto shows its own prompts, so no control is refocused here.
            If Not ValidaImposto() Then
                ValidaCampos = False
                Exit Function
            End If

            ' The flag is read from a fixed INI path with default "0", so the supplier document
            ' check is off unless the file sets it to "1".
            If ReadConfig("Sintegra", "FornecedorCNPJ", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Trim(txtCNPJFornecedor.Text) = "" Then
                    MsgBox("CNPJ ou CPF do fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtCNPJFornecedor, False)
                    Exit Function
                End If

                ' When the inscription field holds "PR", the document is validated as a CPF. Any
                ' other value, including blank, is validated as a CNPJ.
                If Trim(UCase(txtInscricaoFornecedor.Text)) = "PR" Then
                    If Not ComCLS.ValidaCPF(txtCNPJFornecedor.Text) Then
                        MsgBox("CPF do fornecedor inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtCNPJFornecedor, False)
                        Exit Function
                    End If
                ElseIf Not ComCLS.ValidaCNPJ(txtCNPJFornecedor.Text) Then
                    MsgBox("CNPJ do fornecedor inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtCNPJFornecedor, False)
                    Exit Function
                End If
            End If

            If ReadConfig("Sintegra", "FornecedorInscricao", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                If Trim(txtInscricaoFornecedor.Text) = "" Then
                    MsgBox("Inscrição estadual do fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtInscricaoFornecedor, False)
                    Exit Function
                End If
            End If

            ' These recalculations run only after every check has passed. A failed validation
            ' leaves the current values untouched.
            CalculaLinhas()

            PropertyCalcula()

            ValidaCampos = True
        Catch ex As Exception
            ' The exception text is shown without the application title, and the function keeps
            ' the False set at the start.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums the Valor column of the first table in dsMultiploPgto and requires it to equal the
    ''' invoice total. For example, installments of 100 and 50.50 sum to 150.5: a total of 150.50
    ''' passes, a total of 200 fails as "less than", and a total of 120 fails as "greater than".
    ''' </summary>
    Private Function ValidaParcela() As Boolean
        ' The running sum is kept as a string and converted back through C_dblCampo on each pass.
        ' Each addition is done on the converted numbers, then stored again as text.
        Dim vlrParcelas As String = Nothing
        ValidaParcela = False

        Try
            For i As Integer = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                vlrParcelas = C_dblCampo(vlrParcelas) + C_dblCampo(dsMultiploPgto.Tables(0).Rows(i).Item("Valor"))
            Next

            ' Both comparisons use the converted values as they are, so the sums must match
            ' exactly, with no tolerance. An excess is reported through MontaMsgBox with argument
            ' 2, and a shortfall through a plain MsgBox.
            If C_dblCampo(vlrParcelas) > C_dblCampo(Me.txtTotalNota.Text) Then
                MontaMsgBox("A soma total das parcelas " & FormataPreco(vlrParcelas) _
                            & " não pode ser maior que o valor total da nota " _
                            & FormataPreco(Me.txtTotalNota.Text) & "!", 2, Config.paf_nome)
                Exit Function
            ElseIf C_dblCampo(vlrParcelas) < C_dblCampo(Me.txtTotalNota.Text) Then
                MsgBox("A soma total das parcelas " & FormataPreco(vlrParcelas) _
                & " não pode ser menor que o valor total da nota " _
                & FormataPreco(Me.txtTotalNota.Text) & " !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ValidaParcela = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Makes four separate passes over the grid rows, one each for CFOP, CST, ICMS rate and IPI
    ''' rate. In each pass, the first DBNull cell triggers a prompt.
    ''' </summary>
    Private Function ValidaImposto() As Boolean
        ValidaImposto = False

        Try
            For i As Integer = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(i, "CFOP")) Then
                    ' Answering Yes leaves the current pass, so the remaining rows for that column
                    ' are not checked and at most one prompt appears per column. Answering No
                    ' returns False immediately. Only DBNull counts as missing, so an empty string
                    ' passes.
                    If MsgBox("O CFOP não está preenchido, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next

            For i As Integer = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(i, "CST")) Then
                    If MsgBox("O CST/CSOSN não está preenchido, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next

            For i As Integer = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(i, "Alíquota ICMS")) Then
                    If MsgBox("A alíquota de ICMS não está preenchida, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next

            For i As Integer = 0 To GridView2.DataRowCount - 1
                If IsDBNull(GridView2.GetRowCellValue(i, "Alíquota IPI")) Then
                    If MsgBox("A alíquota de IPI não está preenchida, continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        Exit For
                    Else
                        Return False
                    End If
                End If
            Next

            ' Reached when no cell in the four columns is DBNull, or when the user accepted every
            ' prompt.
            ValidaImposto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
