' Part of the payment form. It builds the receipt footer text from configuration, sale type,
' customer, credit-account, promotional and loyalty data, and can open the customer lookup for a
' CPF/CNPJ. It also checks that credits plus discount do not exceed the subtotal, and sends the
' loyalty menu click to Click_Fidelidade. The methods share state through Config, ComCLS,
' ClienteEcfNfe, ArrayFiado, arzNumero and the form's amount text boxes. Each method catches its
' exceptions and logs them through ComCLS.cErro.GravaLogErro.
Imports System.IO
Imports ClassesMisterChefNet.Configuracoes
Imports Util.FileIO
Imports Util.Conversoes

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm


#Region " FUNÇÕES DE CONFIGURAÇÃO DO FORMULÁRIO "
    ''' <summary>
    ''' Opens the customer lookup only when EstouNoF2 is False. The touch license, contingency mode
    ''' and form name are passed, along with a False counter flag, empty company and customer names,
    ''' and True for the last argument.
    ''' </summary>
    Private Sub Click_CPF_CNPJ()
        Try
            If EstouNoF2 = False Then
                Dim Licenca_Mesas As Boolean = ComCLS.UsandoTouch
                Dim fBalcao As Boolean = False
                Dim ModoRegulagemOuMesa As Boolean = ModoContingencia
                Dim FrNome As String = Me.Name
                Dim NomeEmpresa As String = ""
                Dim NomeCliente As String = ""
                Dim AoNecessitarRem As Boolean = True
                TelaProcuraClienteECFNFD(Licenca_Mesas, fBalcao, ModoRegulagemOuMesa, FrNome, NomeEmpresa, NomeCliente, AoNecessitarRem)
            End If
        Catch ex As System.Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Appends footer lines one after another into arzCupom, and LinhaProPeriodo counts each line
    ''' it adds. A catch still returns whatever text was built before the exception.
    ''' </summary>
    Private Function CupomRodapeECF(Optional FlagObrigaIDConsumidor As Boolean = False) As String
        Dim arzCupom As String
        Dim LinhaProPeriodo As Short = 0
        Dim FezConfig7Linhas As Boolean = False
        Dim FezConfig6Linhas As Boolean = False
        Dim catIcp As String = ""
        Dim arqRetornoTEF As String
        Try
            If (Config.MODO_SISTEMA <> ModoSistema.Papelaria) And (Config.MODO_SISTEMA <> ModoSistema.Reparos) Then
                Dim ModeloECFConf As String
                Dim Md5LocalSys As String
                Md5LocalSys = Config.paf_md5ArqTexto
                ' With a blank MD5 setting, FrmClear runs and an empty footer is returned at once,
                ' so none of the later lines are built.
                If Trim(Md5LocalSys) = "" Then
                    Call FrmClear()
                    arzCupom = ""
                    Return arzCupom
                End If
                ' In state DF a quoted NL token follows the hash on the same line.
                arzCupom += "MD-5:" & Md5LocalSys.Trim & IIf(Config.ConfigEstado = "DF", """NL""", "") 'Em TESE o formato eh MD5 32pos
                ' For this model string, and for "G-ECF" when the local configuration table names
                ' the same model, every double quote in the text so far gets a backslash in front
                ' of it.
                If Config.Config_Perifericos_Modelo_ECF = "ELGIN LOGGER" Then
                    arzCupom = arzCupom.Replace("""", "\""")    'Elgin Logger
                ElseIf Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then      'Sistemas Antigos
                    ModeloECFConf = String.Empty
                    If ComCLS.ProcuraCampoBD1("Modelo ECF", Config.ConexaoDadosLocal, "SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", False, True) Then ModeloECFConf = ComCLS.Retorno1
                    If ModeloECFConf = "ELGIN LOGGER" Then arzCupom = arzCupom.Replace("""", "\""")
                End If
                If TipoVenda <> "" Then
                    arzCupom = arzCupom & vbNewLine & "NF:" & ComCLS.NumeroBNF
                End If
                LinhaProPeriodo += 1
            End If
            ' The state line is added only with comTempLegal, restaurant mode and no contingency.
            ' PB passes the customer CPF and appends only a non-empty result, while MG appends the
            ' result whatever it is.
            If ComCLS.comTempLegal And (Config.MODO_SISTEMA = ModoSistema.Restaurante) And (Not ModoContingencia) Then
                If Config.ConfigEstado = "PB" Then
                    catIcp = UsarECF.UFExigenciaMsg("PARAÍBA LEGAL", Config.Config_Perifericos_Modelo_ECF, Trim(ClienteEcfNfe.CPF))
                    If Not (catIcp = "") Then
                        arzCupom = arzCupom & vbNewLine & catIcp
                    End If
                ElseIf Config.ConfigEstado = "MG" Then
                    arzCupom = arzCupom & vbNewLine & UsarECF.UFExigenciaMsg("MINAS LEGAL", Config.Config_Perifericos_Modelo_ECF, "")
                End If
                LinhaProPeriodo += 1
            End If
            ' Outside the two excluded modes, and unless SAT integration runs with a SAT or NFCe
            ' license, the marker line is added. The EndsWith check keeps it on its own line
            ' without a blank line before it. Otherwise only a newline is added.
            Dim incluiLeiDaDilma As Boolean = (Config.MODO_SISTEMA = ModoSistema.IntegracaoSAT) And (Config.Licenca_SAT Or Config.Licenca_NFCe)
            If (Config.MODO_SISTEMA <> ModoSistema.Papelaria) And (Config.MODO_SISTEMA <> ModoSistema.Reparos) And (Not incluiLeiDaDilma) Then
                If Not (arzCupom.EndsWith(vbNewLine)) Then
                    arzCupom += vbNewLine
                End If
                arzCupom &= "<LeiDaDilma>" & vbNewLine
            Else
                arzCupom += vbNewLine
            End If
            If (Config.MODO_SISTEMA <> ModoSistema.Papelaria) And (Config.MODO_SISTEMA <> ModoSistema.Reparos) Then
                ' If any of the CER, COO or ECF counters is non-zero, the counter line prints only
                ' in SC or with comTempECF. Otherwise sale forms containing "Mesa" or "Cartão" get
                ' a line saying no table conference was issued.
                If (C_decCampo(Config.NumeroConta_CER) <> 0) Or (Convert.ToDouble(C_decCampo(Config.NumeroConta_COO)) <> "0") Or (Convert.ToDouble(C_decCampo(Config.NumeroConta_ECF)) <> "0") Then
                    If Config.ConfigEstado = "SC" Or ComCLS.comTempECF Then
                        arzCupom = arzCupom & "ECF:" & Config.NumeroConta_ECF & " - Conf. de Mesa - CER:" & Config.NumeroConta_CER & " - COO:" & Config.NumeroConta_COO & vbNewLine
                        LinhaProPeriodo += 1
                    End If
                Else
                    If InStr(ComCLS.FrmVenda, "Mesa") <> 0 Or InStr(ComCLS.FrmVenda, "Cartão") <> 0 Then
                        arzCupom = arzCupom & "Consumo Mesa: " & arzNumero & " - SEM EMISSAO CONF. DE MESA." & vbNewLine
                        LinhaProPeriodo += 1
                    End If
                End If
            End If
            ' Counter sales show only the order number. Other forms show the form name with "ã"
            ' changed to "a", e.g. FrmVenda "Cartão", arzNumero "12" and CupomPgto "345" give
            ' "<e>Cartao:12/Pedido:345</e>". With the internal code hidden, non-counter sales
            ' still get form and number, but no order.
            If Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom = False Then
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    arzCupom = arzCupom & "<e>Pedido:" & Config.CupomPgto & "</e>"
                Else
                    arzCupom = arzCupom & "<e>" & Replace(ComCLS.FrmVenda, "ã", "a") & ":" & arzNumero & "/Pedido:" & Config.CupomPgto & "</e>"
                End If
                LinhaProPeriodo += 1
            ElseIf InStr(ComCLS.FrmVenda, "Balcão") = 0 Then
                arzCupom = arzCupom & "<e>" & Replace(ComCLS.FrmVenda, "ã", "a") & ":" & arzNumero & "</e>"
                LinhaProPeriodo += 1
            End If
            ' The line counter goes up even when the CPF line itself is not printed.
            If Not (Trim(ClienteEcfNfe.CPF) = "") Then
                ' The CPF line itself prints only for Pririro models other than MP4200, at the
                ' counter, with the setting on and outside SE.
                If InStr(Config.Config_Perifericos_Modelo_ECF, "PRIRIRO") > 0 And Not (Config.Config_Perifericos_Modelo_ECF = "PRIRIRO MP4200") And InStr(ComCLS.FrmVenda, "Balcão") > 0 And Config.Config_Balcao_Solicitar_CPF_No_Recebimento_Touch And Not (Config.ConfigEstado.ToUpper = "SE") Then
                    arzCupom = arzCupom & vbNewLine & "CNPJ/CPF: " & ClienteEcfNfe.CPF
                End If
                LinhaProPeriodo += 1
                ' When name, address, city and state are all blank or still hold their placeholder
                ' values, the customer details are skipped and the credit-account block is tried
                ' next.
                If (Trim(ClienteEcfNfe.Nome) = "" And Trim(ClienteEcfNfe.EnderecoNumero) = "" And (Trim(ClienteEcfNfe.Cidade) = "" Or InStr(ClienteEcfNfe.Cidade, "SELECIONA") <> 0) And (Trim(ClienteEcfNfe.Estado) = "" Or InStr(ClienteEcfNfe.Estado, "--") <> 0)) Then GoTo ImprimeAssinada
                ' A 14-character trimmed value is checked as a CPF and any other length as a CNPJ.
                ' An invalid number also skips the details.
                If Len(Trim(ClienteEcfNfe.CPF)) = 14 Then
                    If Not ComCLS.ValidaCPF(ClienteEcfNfe.CPF) Then GoTo ImprimeAssinada
                Else
                    If Not ComCLS.ValidaCNPJ(ClienteEcfNfe.CPF) Then GoTo ImprimeAssinada
                End If
                ' For the four listed model strings nothing is added here and control falls
                ' through to ImprimeAssinada. For any other model, name, address and city are cut
                ' to 32, 31 and 30 characters, and the first two characters of the state are added
                ' to the city line after a hyphen.
                Select Case Config.Config_Perifericos_Modelo_ECF
                    Case "DARUMA 345"

                    Case "DARUMA 600"

                    Case "ZPM"

                    Case "EPSON"

                    Case Else
                        If Not (ClienteEcfNfe.Nome = "") Then
                            arzCupom = arzCupom & vbNewLine & "Cliente:" & Mid(ClienteEcfNfe.Nome, 1, 32)
                            LinhaProPeriodo += 1
                        End If
                        If Not (ClienteEcfNfe.EnderecoNumero = "") Then
                            arzCupom = arzCupom & vbNewLine & "Endereco:" & Mid(ClienteEcfNfe.EnderecoNumero, 1, 31)
                            LinhaProPeriodo += 1
                        End If
                        If Not (ClienteEcfNfe.Cidade = "") And (InStr(ClienteEcfNfe.Cidade, "SELECIONA") = 0) Then
                            arzCupom = arzCupom & vbNewLine & "Cidade:" & Mid(ClienteEcfNfe.Cidade, 1, 30)
                            LinhaProPeriodo += 1
                        End If
                        If Not (ClienteEcfNfe.Estado = "") And (InStr(ClienteEcfNfe.Estado, "--") = 0) Then
                            arzCupom = arzCupom & "-" & Mid(ClienteEcfNfe.Estado, 1, 2)
                        End If
                        ' Jumping past ImprimeAssinada means the credit-account block is skipped
                        ' whenever customer details were printed.
                        GoTo MensagensPromocionais
                End Select
            End If
ImprimeAssinada:
            ' Runs only when the credit-account amount is non-zero, and reads the first ArrayFiado
            ' entry. The balance shown is the stored balance minus this sale, e.g. 100 and 30 give
            ' 70. The counter goes up by 3 even when the phone line is left out.
            If Not (C_decCampo(txtAssinada.Text) = 0) Then
                arzCupom = arzCupom & vbNewLine & "Cliente:" & Mid(ArrayFiado(1).Cliente, 1, 32)
                If Not (Config.Config_Conta_ImprimirSomenteNomeESaldoParaRecebimentoAssinada) Then
                    arzCupom = arzCupom & vbNewLine & "Telefone:" & Mid(ArrayFiado(1).Telefone, 1, 30)
                End If
                arzCupom = arzCupom & vbNewLine & "Saldo:" & Mid(FormataPreco(C_decCampo(ArrayFiado(1).Saldo) - C_decCampo(txtAssinada.Text)), 1, 34)
                LinhaProPeriodo += 3
            End If
MensagensPromocionais:
            ' Every message is fitted to 40 characters by crtTextoFixo. Without comTempLegal, all
            ' three messages and the reseller phrase print when set.
            If Not (ComCLS.comTempLegal) Then
                If Not (Config.Config_Conta_Msg_Promocional1 = "") Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional1), 40, 2)
                    LinhaProPeriodo += 1
                End If
                If Not (Config.Config_Conta_Msg_Promocional2 = "") Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional2), 40, 2)
                    LinhaProPeriodo += 1
                End If
                If Not (Config.Config_Conta_Msg_Promocional3 = "") Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional3), 40, 2)
                    LinhaProPeriodo += 1
                End If
                If Not (Config.ConfigFraseRevenda = "") Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.ConfigFraseRevenda), 40, 2)
                    LinhaProPeriodo += 1
                End If
            Else
                If Not (Config.Config_Conta_Msg_Promocional1 = "") Then
                    FezConfig7Linhas = True
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional1), 40, 2)
                    LinhaProPeriodo += 1
                End If
                If Not (Config.Config_Conta_Msg_Promocional2 = "") Then
                    FezConfig6Linhas = True
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional2), 40, 2)
                    LinhaProPeriodo += 1
                End If
                ' Message 3 prints only if messages 1 and 2 were not both printed, so at most two
                ' of the three promotional lines appear on this path.
                If Not (Config.Config_Conta_Msg_Promocional3 = "") AndAlso (Not FezConfig7Linhas Or Not FezConfig6Linhas) Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional3), 40, 2)
                    LinhaProPeriodo += 1
                End If
                If Not (Config.ConfigFraseRevenda = "") Then
                    arzCupom = arzCupom & vbNewLine & Converters.crtTextoFixo(Trim(Config.ConfigFraseRevenda), 40, 2)
                    LinhaProPeriodo += 1
                End If
            End If
            Dim clPnts As String
            If ComFDLE.clOkFidelidade Then
                ' Adds the points not yet redeemed on this table's movements (Pontos × (Quantidade
                ' − Abateu Ponto), with Val taking the numeric prefix of arzNumero) to the
                ' earned-minus-used total, e.g. 50 earned, 20 used and 5 pending give 55.
                If ComCLS.ProcuraCampoBD1("Pontos", Config.ConexaoDados, "SELECT SUM([Pontos] * ([Quantidade] - [Abateu Ponto])) As 'Pontos' FROM [Movimentação] WHERE [Mesa] = " & Val(arzNumero), False, True) Then
                    clPnts = ComCLS.Retorno1
                    arzCupom = arzCupom & vbNewLine & "Seu(s) Ponto(s):" & (C_decCampo(clFldPonto) - C_decCampo(clFldUsado) + C_decCampo(clPnts))
                    LinhaProPeriodo += 1
                End If
            End If

            ' The application/serial line is added only when the footer is not empty. The listed
            ' models get the serial only, while the others also get the application name and
            ' version text.
            If Not (arzCupom = "") Then
                If Config.MODO_SISTEMA = ModoSistema.Papelaria Or Config.MODO_SISTEMA = ModoSistema.Reparos Then
                    arzCupom = arzCupom & vbNewLine & "Aplicativo: Pririro Misterchef " & Config.ConfigTextoVersao & " Serie:" & Config.ConfigLicenca
                Else
                    Select Case Config.Config_Perifericos_Modelo_ECF
                        Case "DARUMA 600", "PRIRIRO MP2000", "ELGIN LOGGER", "SWEDA MFD", "EPSON"
                            arzCupom = arzCupom & vbNewLine & "Serie:" & Config.ConfigLicenca
                        Case Else
                            arzCupom = arzCupom & vbNewLine & "Aplicativo: Pririro Misterchef " & Config.ConfigTextoVersao & " Serie:" & Config.ConfigLicenca
                    End Select
                End If
                LinhaProPeriodo += 1
            End If
            If ImprimirTEF AndAlso Config.Config_Perifericos_TEF_Dedicado Then
                ' The response file name is "R", the NSU, a dot and the box number fixed to three
                ' digits by crtNumeroFixo. When that file exists, its whole content replaces the
                ' footer built above.
                arqRetornoTEF = UsarTEF.Config_Caminho_TEF & "R" & NSU & "." & Converters.crtNumeroFixo(Config.CaixaNumero, 3, 0)
                If File.Exists(arqRetornoTEF) Then
                    arzCupom = Le_Arquivo_Texto_Completo(arqRetornoTEF)
                End If
            End If
        Catch ex As System.Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return arzCupom
    End Function
    ''' <summary>
    ''' Returns True when cash, check, card, ticket, contra-vale, credit account and courtesy, plus
    ''' the deposit when scheduled delivery is enabled and licensed, plus the discount, stay at or
    ''' below the subtotal. For example, a subtotal of 100 with 80 cash, 20 card and 5 discount
    ''' totals 105, so the message shows and the result is False. An exception also leaves the
    ''' result False.
    ''' </summary>
    Private Function ValidaCreditoSuperior() As Boolean
        ValidaCreditoSuperior = False
        Dim clCreditos As String
        Try
            clCreditos = C_decCampo(txtDinheiro.Text) + C_decCampo(txtCheque.Text) + C_decCampo(txtCartao.Text) + C_decCampo(txtTicket.Text) + C_decCampo(txtContraVale.Text) + C_decCampo(txtAssinada.Text) + C_decCampo(txtCortesia.Text)
            If Config.Config_Entrega_Habilitar_Entrega_Programada And Licenca_Entrega_Programada Then
                clCreditos = C_decCampo(clCreditos) + C_decCampo(txtSinal.Text)
            End If
            If (C_decCampo(clCreditos) + C_decCampo(txtDesconto.Text)) > C_decCampo(txtSubtotal.Text) Then
                MsgBox("Valor superior ao crédito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            Else
                ValidaCreditoSuperior = True
            End If
        Catch ex As System.Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sends the click to Click_Fidelidade and logs any exception with the same False flag as the
    ''' CPF/CNPJ click.
    ''' </summary>
    Private Sub btnMenuFidelidade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFidelidade.ItemClick
        Try
            Click_Fidelidade()
        Catch ex As System.Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region
End Class
