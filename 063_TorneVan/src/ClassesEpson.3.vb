' Drives an Epson ECF through EPSON_* calls to open the port, the day, management reports, coupons
' and linked coupons, to cancel coupons and items, to load payment methods and rates, to check the
' clock and to query the printer state. The functions share module state. Each one first calls
' frmClear to reset EpsonRetornoErro and EpsonRetornoTexto, then keeps the device status in iRET.
' On a nonzero status it asks EpsonRetornoECF for the error, and ErroLeve decides whether the
' failure still counts as success. Query functions return their answer in EpsonRetornoTexto, not
' in the Boolean result, and any exception is logged and leaves the result False.
Imports ClassesSelleRioNet.Configuracoes

Partial Module ClassesEpson

    ''' <summary>
    ''' Returns True for every device status. When opening fails, EpsonRetornoECF still records the
    ''' error in EpsonRetornoErro, but both ErroLeve branches return True, so only an exception
    ''' leaves False.
    ''' </summary>
    Public Function EpsonAberturaPortaECF() As Boolean
        EpsonAberturaPortaECF = False
        Call frmClear(-1)
        Try
            iRET = 0
            ' A zero from the COM-state query skips EPSON_Serial_Abrir_PortaEx. Any other value
            ' triggers the open, and only the status of that open reaches the check below.
            iRET = EPSON_Serial_Obter_Estado_Com()
            If iRET = 0 Then
                iRET = 0
            Else
                iRET = 0
                iRET = EPSON_Serial_Abrir_PortaEx()
            End If
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If Not ErroLeve Then
                    EpsonAberturaPortaECF = True
                    Exit Function
                Else
                    EpsonAberturaPortaECF = True
                    Exit Function
                End If
            End If
            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            EpsonAberturaPortaECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Opens a management report whose type number is read from the ECF.ini section "ECF
    ''' Gerencial", using Nome as the key.
    ''' </summary>
    Public Function EpsonAbreRelatorioGerencial(ByVal Nome As String) As Boolean

        EpsonAbreRelatorioGerencial = False

        Call frmClear(-1)

        Try
            ' The buffer is preallocated with 56 spaces so EPSON_Obter_Estado_Cupom has room to
            ' write the coupon state into it.
            Dim Dados As String = Space(56)
            Dim Dados2 As String

            iRET = 0
            iRET = EPSON_Obter_Estado_Cupom(Dados)

            ' When the first two positions of the state read "04", no report is opened and iRET is
            ' zeroed, so only EpsonRetornoECF decides the outcome below.
            If Meio(Dados, 1, 2) = "04" Then
                iRET = 0
            Else
                '--Identificar tipo do Relatório Gerencial
                Dados2 = ComCLS.ReadConfig("ECF Gerencial", Nome, "", "c:\ms\sellerionet\PDV\ECF.ini")
                ' A missing or blank entry is reported to the operator and falls back to type "1"
                ' instead of aborting the call.
                If Trim(Dados2) = "" Then
                    MsgBox("O tipo de Relatório Gerencial informado não foi encontrado no ECF: " + vbNewLine + vbNewLine + Nome + vbNewLine + vbNewLine + "Por favor, verifique!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Dados2 = "1"
                End If

                iRET = 0
                ' The type is passed as two digits, so an entry of 3 goes out as "03".
                iRET = EPSON_NaoFiscal_Abrir_Relatorio_Gerencial(Util.Conversoes.Converters.C_dblCampo(Dados2).ToString("00"))
            End If

            ' VB's Or evaluates both sides, so EpsonRetornoECF runs even when iRET is 0. Any error
            ' text it returns fails the call unless ErroLeve is set, and that text is not stored
            ' in EpsonRetornoErro here.
            If (iRET <> 0) Or (EpsonRetornoECF(True) <> "") Then
                If ErroLeve Then
                    EpsonAbreRelatorioGerencial = True
                    Exit Function
                End If
                EpsonAbreRelatorioGerencial = False
                Exit Function
            End If
            EpsonAbreRelatorioGerencial = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The day only opens after the payment-method sync succeeds. The warning text in that sync
    ''' says missing methods can only be registered before the day has started.
    ''' </summary>
    Public Function EpsonAbreDia() As Boolean
        EpsonAbreDia = False
        Call frmClear(-1)
        Try
            If Not EpsonCarregaFormasPagamentoECF() Then
                EpsonAbreDia = False
                Exit Function
            End If

            iRET = 0
            iRET = EPSON_RelatorioFiscal_Abrir_Dia()

            ' A nonzero status fails only when ErroLeve is False. A light error still reports the
            ' day as open.
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = False Then
                    EpsonAbreDia = False
                    Exit Function
                Else
                    EpsonAbreDia = True
                    Exit Function
                End If
            End If
            EpsonAbreDia = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Resets the shared outputs before a device call. With -1 it restores EpsonRetornoTextoFixo. A
    ''' positive Tamanho fills EpsonRetornoTexto with that many spaces so the EPSON_* call can write
    ''' its answer there: 553 for the rate table and 20 for the printer state. Exceptions are
    ''' swallowed silently.
    ''' </summary>
    Private Sub frmClear(Optional ByVal Tamanho As Int32 = -1)
        Try
            If Tamanho = -1 Then
                EpsonRetornoErro = ""
                EpsonRetornoTexto = EpsonRetornoTextoFixo
            Else
                EpsonRetornoErro = ""
                EpsonRetornoTexto = Space(Tamanho)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only CNPJ_CPF, Cliente and Endereco reach EPSON_Fiscal_Abrir_Cupom. MostraErro is forwarded
    ''' to EpsonRetornoECF.
    ''' </summary>
    Public Function EpsonAbreCupomECF(ByVal CNPJ_CPF As String, ByVal UF As String, ByVal SerieECF As String, ByVal GT As String, _
                                      ByVal Cliente As String, ByVal Endereco As String, ByVal comTempECF As Boolean, Optional ByVal MostraErro As Boolean = True) As Boolean
        EpsonAbreCupomECF = False
        Call frmClear(-1)
        Try

            ' In VB, comparing a String with Nothing is also true for an empty string, so null and
            ' empty inputs both end up as "".
            If CNPJ_CPF = Nothing Then CNPJ_CPF = ""
            If Cliente = Nothing Then Cliente = ""
            If Endereco = Nothing Then Endereco = ""

            iRET = 0
            Dim CPFCNPJ As String
            CPFCNPJ = ""
            ' CPFCNPJ is sent as an empty string in the fourth argument.
            iRET = EPSON_Fiscal_Abrir_Cupom(CNPJ_CPF, Cliente, Endereco, CPFCNPJ, 2)

            ' As in EpsonAbreRelatorioGerencial, both sides of Or are evaluated, so
            ' EpsonRetornoECF is consulted even when the status is zero.
            If (iRET <> 0) Or (EpsonRetornoECF(MostraErro) <> "") Then
                If ErroLeve Then
                    EpsonAbreCupomECF = True
                    Exit Function
                End If
                EpsonAbreCupomECF = False
                Exit Function
            End If
            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            EpsonAbreCupomECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonAbreCupomVinculadoECF(ByVal TipoPagamentoECF As String, ByVal ValorECF As String, ByVal COOECF As String) As Boolean
        EpsonAbreCupomVinculadoECF = False
        Call frmClear(-1)
        Try

            ' The amount is normalised to two decimals and then stripped of both separators. So
            ' 12.5 becomes "12,50" or "12.50", depending on culture, and is sent as "1250", an
            ' integer count of hundredths. A non-numeric ValorECF throws in Convert.ToDecimal, and
            ' the function returns False after logging.
            ValorECF = String.Format("{0:0.00}", Convert.ToDecimal(ValorECF))

            iRET = 0
            iRET = EPSON_NaoFiscal_Abrir_CCD(TipoPagamentoECF, ValorECF.Replace(",", "").Replace(".", ""), 2, "1")

            If (iRET <> 0) Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    EpsonAbreCupomVinculadoECF = True
                    Exit Function
                End If
                EpsonAbreCupomVinculadoECF = False
                Exit Function
            End If
            EpsonRetornoTexto = Trim(EpsonRetornoTexto)

            EpsonAbreCupomVinculadoECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonCancelaCupomECF() As Boolean
        EpsonCancelaCupomECF = False
        Call frmClear(-1)
        Try
            iRET = 0
            iRET = EPSON_Fiscal_Cancelar_Cupom()

            ' A nonzero cancel status fails only when ErroLeve is False. With a light error the
            ' coupon counts as cancelled.
            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = False Then
                    EpsonCancelaCupomECF = False
                    Exit Function
                Else
                    EpsonCancelaCupomECF = True
                    Exit Function
                End If
            End If
            EpsonRetornoTexto = Trim(EpsonRetornoTexto)
            EpsonCancelaCupomECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonCancelaUltimoCupomECF() As Boolean
        Try
            Call frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    Public Function EpsonCancelaItemECF(ByVal ItemECF As String) As Boolean
        EpsonCancelaItemECF = False
        Call frmClear(-1)
        Try
            iRET = 0
            ' ItemECF is forwarded unchanged. As elsewhere, a nonzero status with ErroLeve set
            ' still returns True.
            iRET = EPSON_Fiscal_Cancelar_Item(ItemECF)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve = False Then
                    EpsonCancelaItemECF = False
                    Exit Function
                Else
                    EpsonCancelaItemECF = True
                    Exit Function
                End If
            End If
            EpsonCancelaItemECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Registers one payment method at slot Indice. The device call takes Vinculado first and the
    ''' name last, the reverse of this signature. Callers pass an Integer index, which VB converts
    ''' implicitly to String.
    ''' </summary>
    Public Function EpsonCadastraFormaPagamento(ByVal FormaPagamento As String, ByVal Indice As String, ByVal Vinculado As Boolean) As Boolean
        EpsonCadastraFormaPagamento = False
        Call frmClear(-1)
        Try
            iRET = 0
            iRET = EPSON_Config_Forma_Pagamento(Vinculado, Indice, FormaPagamento)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    EpsonCadastraFormaPagamento = True
                    Exit Function
                End If
                EpsonCadastraFormaPagamento = False
                Exit Function
            End If
            EpsonCadastraFormaPagamento = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the device payment table and records each found method's two-character index in
    ''' ECF.ini under "ECF FORMAS PAGTO". Any of the seven methods that is missing is registered at
    ''' the next free slot. The function returns True once the table is read, even if a registration
    ''' fails. Only a non-light read error or an exception gives False.
    ''' </summary>
    Public Function EpsonCarregaFormasPagamentoECF() As Boolean
        'Funcao que carrega as formas de pagamento no arquivo ECF.ini
        EpsonCarregaFormasPagamentoECF = False
        Call frmClear(-1)

        ' UltInd is the position of the first record's name. Records are 44 characters apart (48 -
        ' 4).
        Dim UltInd As Integer = 3

        Try
            ' This 881-character buffer receives the table from EPSON_Obter_Tabela_Pagamentos.
            Dim Dados As String = Space(881)
            iRET = 0
            iRET = EPSON_Obter_Tabela_Pagamentos(Dados)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    EpsonCarregaFormasPagamentoECF = True
                    Exit Function
                End If
                EpsonCarregaFormasPagamentoECF = False
                Exit Function
            End If

            Dim poPagto As Integer = 0
            ' First guess at the next free index: the two characters found 44 positions before the
            ' end of the trimmed data, plus one. It is kept only if all 20 names in the loop below
            ' are filled.
            Dim FPECF As String = Meio(Dados, Dados.Trim.Length - 44, 2)
            Dim FPECFInt As Integer = DARUMA32.CDbl2(FPECF) + 1

            Dim i As Integer

            'procura o ultimo indice
            For i = 1 To 20
                ' Names are checked at 3, 47, 91 and so on. At the first blank name, the two
                ' characters just before it (UltInd - 2) become the next index, so a blank at 91
                ' takes the index at 89. The trimmed text is converted implicitly to Integer.
                If Trim(Meio(Dados, UltInd, 15)) <> "" Then
                    UltInd = UltInd + (48 - 4)
                Else
                    FPECFInt = Trim(Meio(Dados, UltInd - 2, 2))
                    Exit For
                End If
            Next

            '1. DINHEIRO

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Dinheiro"

            ' Both strings are uppercased, so the binary InStr match ignores case. It also matches
            ' the name anywhere in the table, including inside a longer name.
            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto <> 0 Then
                ' A found method's index is the two characters just before its name (poPagto - 2),
                ' which matches the record layout the loop above walks.
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else

                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")

                ' Dinheiro is registered with Vinculado False. Every other method below passes
                ' True.
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, False) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ' The slot is written as two digits, and FPECFInt advanced, only after a
                    ' successful registration. A failed attempt therefore leaves that slot free
                    ' for the next missing method.
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '2. CHEQUE

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Cheque"

            ' Each following method repeats the same check-then-register steps as Dinheiro,
            ' sharing FPECFInt so that new methods take consecutive slots.
            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto <> 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '3. CARTÃO

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Cartao"

            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto <> 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '4. TICKET

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Ticket"

            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto <> 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '5. CONTRA-VALE

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Contra-Vale"

            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)

            If poPagto <> 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '6. PENDURA
            If ComCLS.ReadConfig("ECF", "Pendura", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                ' The sellerionet.ini flag picks the name of the sixth method; only the chosen name
                ' is checked and registered.
                FPECF = "Pendura"
            Else
                FPECF = "Assinada"
            End If

            ' Testing poPagto > 0 here is the same as the <> 0 test above, because InStr does not
            ' return a negative position.
            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto > 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            '7. CORTESIA

            'Verifica se a forma de pagamento está cadastrada na memória fiscal
            FPECF = "Cortesia"

            poPagto = InStr(UCase(Dados), UCase(FPECF), CompareMethod.Binary)
            If poPagto > 0 Then
                ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, Meio(Dados, poPagto - 2, 2), "c:\ms\sellerionet\PDV\ECF.ini")
            Else
                MsgBox("Forma de pagamento (" + FPECF + ") não cadastrada, o sistema tentará cadastrar automaticamente no ECF se o dia não tiver sido iniciado !", MsgBoxStyle.Exclamation, "ECF")
                If Not EpsonCadastraFormaPagamento(FPECF, FPECFInt, True) Then
                    MsgBox("Não foi possível cadastrar a forma de pagamento (" + FPECF + ") no ECF !", MsgBoxStyle.Exclamation, "ECF")
                Else
                    ComCLS.WriteConfig("ECF FORMAS PAGTO", FPECF, DARUMA32.CDbl2(FPECFInt).ToString("00"), "c:\ms\sellerionet\PDV\ECF.ini")
                    FPECFInt = FPECFInt + 1
                End If
            End If

            ' Reached even when some registrations failed. Those failures surface only as message
            ' boxes, not in the result.
            EpsonCarregaFormasPagamentoECF = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Takes the table that EPSON_Obter_Tabela_Aliquotas writes into EpsonRetornoTexto and replaces
    ''' it with a comma-separated list. The list holds the four characters after each tag Ta, Tb,
    ''' ... followed by those after Sa, Sb, ....
    ''' </summary>
    Public Function EpsonCarregaAliquotasECF() As Boolean
        EpsonCarregaAliquotasECF = False
        ' A 553-space buffer so the device call can write the table into EpsonRetornoTexto.
        Call frmClear(553)
        Try
            iRET = 0
            iRET = EPSON_Obter_Tabela_Aliquotas(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    EpsonCarregaAliquotasECF = True
                    Exit Function
                End If
                EpsonCarregaAliquotasECF = False
                Exit Function
            End If

            Dim sT1 As Integer = 0
            Dim Dados As String
            'Carrega T
            For i As Integer = 65 To 90
                ' Tags are an uppercase letter plus a lowercase letter, searched case-sensitively.
                ' The loop stops at the first missing letter, so with Ta and Tb present but Tc
                ' absent only two T values are taken and later letters are never tried. If sT1
                ' relies on VB treating any nonzero Integer as True.
                sT1 = InStr(EpsonRetornoTexto, "T" + LCase(Chr(i)), CompareMethod.Binary)
                If sT1 Then
                    Dados = Dados + Meio(EpsonRetornoTexto, sT1 + 2, 4) + ","
                End If
                If sT1 = 0 Then Exit For
            Next
            'Carrega S
            For i As Integer = 65 To 90
                ' The S loop starts again from "a" on its own, so S values always follow all T
                ' values in the list.
                sT1 = InStr(EpsonRetornoTexto, "S" + LCase(Chr(i)), CompareMethod.Binary)
                If sT1 Then
                    Dados = Dados + Meio(EpsonRetornoTexto, sT1 + 2, 4) + ","
                End If
                If sT1 = 0 Then Exit For
            Next

            ' When no tag was found, Dados was never assigned (Trim turns Nothing into ""). It is
            ' passed back as is, and the function still returns True.
            If Trim(Dados) = "" Then
                EpsonRetornoTexto = Dados
                EpsonCarregaAliquotasECF = True
                Exit Function
            End If

            ' Drops the trailing comma, so "aaaa,bbbb," becomes "aaaa,bbbb".
            Dados = Meio(Dados, 1, Len(Dados) - 1)
            EpsonRetornoTexto = Dados
            EpsonCarregaAliquotasECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonProgramaTruncamento() As Boolean
        Try
            Call frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Compares the ECF clock with the PC clock. It returns True only when they differ by at most
    ''' 15 minutes in either direction, and a light read error also gives True.
    ''' </summary>
    Public Function EpsonChecaDataECF() As Boolean
        EpsonChecaDataECF = False
        Call frmClear(-1)
        Try
            Dim Dados As String = Space(15)
            Dim DadosTMP As String = Space(6)

            iRET = 0
            iRET = EPSON_Obter_Hora_Relogio(Dados)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(True)
                If ErroLeve Then
                    EpsonChecaDataECF = True
                    Exit Function
                End If
                EpsonChecaDataECF = False
                Exit Function
            End If

            ' Builds date text from positions 1–4 and 7–8 of the clock reply, skipping 5–6, and
            ' time text from 9–14. CDate later parses the date with the current culture's order,
            ' matching the dd/MM/yy text the mismatch message shows for the PC.
            Dim DataECF As String = Meio(Dados, 1, 2) + "/" + _
            Meio(Dados, 3, 2) + "/" + Meio(Dados, 7, 2)

            Dim HoraECF As String = Meio(Dados, 9, 2) + ":" + _
            Meio(Dados, 11, 2) + ":" + Meio(Dados, 13, 2)

            ' An unparseable date ends the function with False after the message.
            If Not IsDate(DataECF) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Information, "ECF")
                Exit Function
            End If

            If Not IsDate(DataECF) Then
                MsgBox("Data retornada pelo ECF inválida !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If

            ' DateDiff("n", ecf, Now) is Now minus the ECF time in minutes. An ECF running 20
            ' minutes ahead gives -20, which becomes 20 and fails the 15-minute limit.
            Dim DifMinutos As Integer = (DateDiff("n", CDate(DataECF + Space(1) + HoraECF), Now))

            If DifMinutos < 0 Then DifMinutos = -DifMinutos

            If DifMinutos <= 15 Then
                EpsonChecaDataECF = True
                Exit Function
            Else
                EpsonChecaDataECF = False
                MsgBox("Data/Hora do computator diferente do ECF, verifique no Windows..." + vbCr + vbCr + _
                           "Data Impressora: " + DataECF + " - " + HoraECF + _
                                                    vbCr + "Data Windows   : " + Format(Now, "dd/MM/yy") + " - " + Now.ToLongTimeString, _
                            MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Reads the printer state into a 20-character buffer. It leaves "1" in EpsonRetornoTexto when
    ''' positions 15–16 read "81" and "0" otherwise, and the return value only says whether the
    ''' query worked. Unlike the other functions, a light error here still returns False.
    ''' </summary>
    Public Function EpsonChecaCupomFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        EpsonChecaCupomFiscalECF = False
        Call frmClear(20)
        Try

            iRET = 0
            iRET = EPSON_Obter_Estado_Impressora(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                If ErroLeve Then
                    Exit Function
                End If
                EpsonChecaCupomFiscalECF = False
                Exit Function
            End If
            If Meio(EpsonRetornoTexto, 15, 2) = "81" Then '----> VENDA
                EpsonRetornoTexto = "1"
                EpsonChecaCupomFiscalECF = True
                Exit Function
            End If
            EpsonRetornoTexto = "0"
            EpsonChecaCupomFiscalECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Function EpsonChecaRelatorioGerencialECF() As Boolean
        Try
            Call frmClear(-1)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Runs the same query as EpsonChecaCupomFiscalECF, but either "82" or "84" at positions 15–16
    ''' gives "1", and a light error returns True.
    ''' </summary>
    Public Function EpsonChecaCupomVinculadoFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean
        EpsonChecaCupomVinculadoFiscalECF = False
        Call frmClear(20)
        Try
            iRET = 0
            iRET = EPSON_Obter_Estado_Impressora(EpsonRetornoTexto)

            If iRET <> 0 Then
                EpsonRetornoErro = EpsonRetornoECF(MostraErro)
                If ErroLeve Then
                    EpsonChecaCupomVinculadoFiscalECF = True
                    Exit Function
                End If
                EpsonChecaCupomVinculadoFiscalECF = False
                Exit Function
            End If
            If Meio(EpsonRetornoTexto, 15, 2) = "82" Or Meio(EpsonRetornoTexto, 15, 2) = "84" Then
                EpsonRetornoTexto = "1"
                EpsonChecaCupomVinculadoFiscalECF = True
                Exit Function
            End If
            EpsonRetornoTexto = "0"
            EpsonChecaCupomVinculadoFiscalECF = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

End Module
