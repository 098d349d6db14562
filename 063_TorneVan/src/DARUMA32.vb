' Talks to the fiscal printer (ECF) through driver calls that fill fixed-width string buffers,
' then reads values out of those buffers by character position. The main path reads the last
' reduction's data block, works out the movement date and the register number, may ask for a
' memory read covering the previous month, and inserts one fiscal-book row into the main database
' and then the local one. The module-level fields iRet, DarumaRetornoTexto, DarumaRetornoErro and
' ErroLeve are shared by every call and overwritten by each one. ExibeErro and ExibeRetorno expose
' the last error and reply text.
Imports ClassesMisterChefNet
Imports System.Text
Imports Util.Conversoes.Converters

Partial Module DARUMA32

#Region "DLLs Atoa"

    ''' <summary>
    ''' Last error text, set in DarumaChecaCupomVinculadoFiscalECF from DarumaRetornoECF when the
    ''' driver call fails.
    ''' </summary>
    Private DarumaRetornoErro As String = ""
    ''' <summary>
    ''' A 3000-space reply buffer. DarumaRetornoTexto starts as this string, but after a successful
    ''' check it is trimmed and assigned back, so later calls get the shorter value rather than a
    ''' fresh 3000-space buffer.
    ''' </summary>
    Private DarumaRetornoTextoFixo As String = Space(3000)
    Private DarumaRetornoTexto As String = DarumaRetornoTextoFixo
    Private DarumaTextoGerencial As String
    Private ComCLS As New ClasseFuncoesGerais
    Private ComCLF As New ClassesFiscais
    Private ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna

    ''' <summary>
    ''' The setter is empty, so assigning to this property changes nothing; only the getter has an
    ''' effect.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            Return DarumaRetornoErro
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as ExibeErro: assignments are ignored and the getter returns the shared reply
    ''' buffer.
    ''' </summary>
    Public Property ExibeRetorno() As String
        Get
            Return DarumaRetornoTexto
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Shared status fields; iRet is overwritten by every driver call here, so it only means
    ''' something right after the call that set it.
    ''' </summary>
    Public iACK, iST1, iST2, iRet, iValue As Integer
    Public shortValue As Int16
    Public sRetorno, sBuffer, sBuffer2 As String
    Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Int32)
    Public ErroLeve As Boolean
    ''' <summary>
    ''' Read once when the module initialises, from section ECF, key Log of the fixed ini path, with
    ''' "0" passed as the default.
    ''' </summary>
    Private arzLogECF As Boolean = ComCLS.ReadConfig("ECF", "Log", "0", "C:\ms\misterchefnet\misterchefnet.ini")
#End Region

#Region "Calculo_Z"

    ''' <summary>
    ''' Empty string used to reset Data_Movimento before each read.
    ''' </summary>
    Dim Nullo As String = ""

    ''' <summary>
    ''' Both arrays have indices 0 to 20; the loops below fill from index 1, so index 0 stays in its
    ''' cleared state.
    ''' </summary>
    Public Aliquotas_Z(20) As Aliquotas_Z1
    Public BASE_ICMS_Z(20) As BASE_ICMS_Z1

    ''' <summary>
    ''' Nothing and whitespace-only text both give 0; any other text goes through CType under the
    ''' current culture, so "12,5" gives 12.5 with comma decimals, and non-numeric text throws.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        If Texto = Nothing Then
            CDbl2 = 0
        Else
            If Texto.Trim = "" Then
                CDbl2 = 0
            Else
                CDbl2 = CType(Texto, Double)
            End If
        End If
    End Function

#End Region

#Region "Cadastro"

    ''' <summary>
    ''' Both arguments go ByRef to the driver; a return of 1 or more counts as success, while zero
    ''' or a negative code gives False.
    ''' </summary>
    Public Function DarumaCadastrarConfiguracaoECF(ByRef cadastrar As String, ByRef valor As String) As Boolean
        iRet = 0
        iRet = confCadastrarPadrao_ECF_Daruma(cadastrar, valor)

        If iRet <= 0 Then
            DarumaCadastrarConfiguracaoECF = False
        Else
            DarumaCadastrarConfiguracaoECF = True
        End If
    End Function

#End Region

#Region "Checagem"

    ''' <summary>
    ''' Returns True when a row for this date already exists, when the driver reports -1, or when
    ''' both inserts succeed; other early exits and caught exceptions leave it False.
    ''' </summary>
    Public Function DarumaChecaDadosUltimaReducao(ByVal Caixa As String, ByVal Loja As String, ByVal SerieECF As String, ByVal Operador As String, ByVal Manual As Boolean) As Boolean

        Dim Retorno1, ImpressoraRetorno, Data_Movimento, Numero_Caixa, TGFinal As String

        DarumaChecaDadosUltimaReducao = False

        frmClear(-1)

        Try

            ' 1164-character buffer for information code 140; every Mid position parsed below
            ' indexes into this block.
            ImpressoraRetorno = Space(1164)
            Data_Movimento = Nullo
            Numero_Caixa = Space(4)

            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma(140, ImpressoraRetorno)

            If iRet = 1 Then
                ' The first eight characters are read as ddmmyyyy and rearranged into dd/mm/yyyy.
                Data_Movimento = Left(Mid(ImpressoraRetorno, 1, 8), 2) & "/" & Mid(Mid(ImpressoraRetorno, 1, 8), 3, 2) & "/" & Right(Mid(ImpressoraRetorno, 1, 8), 4)
            ElseIf iRet = -1 Then

                MsgBox("Seus dados fiscais para daruma serão gravados a partir de hoje, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")

                DarumaChecaDadosUltimaReducao = True
                Exit Function
            Else
                MsgBox("Erro ao executar leitura de dados da última redução, lembre-se de mudar a configuração do ECF para efetuar a Z somente pelo software !", MsgBoxStyle.Exclamation, "ECF")
                Exit Function
            End If

            ' An all-zero date means the printer has no reduction stored, so the function returns
            ' False without writing anything.
            If Data_Movimento = "00/00/0000" Then
                Exit Function
            End If

            ComCLS.ConfiguracaoMrCHEF(False, False)

            ' IsDate uses the current culture, so the dd/mm/yyyy string is only accepted where
            ' day-first dates parse.
            If IsDate(Data_Movimento) Then
                ' Code 107 fills the 4-character buffer; after trimming, only its last three
                ' characters are used as the register number in queries and in the insert.
                iRet = rRetornarInformacao_ECF_Daruma(107, Numero_Caixa)
            Else
                MsgBox("A data retornada pelo ECF não é valida...", MsgBoxStyle.OkOnly)
                Exit Function
            End If

            If iRet = 1 Then
                Numero_Caixa = Trim(Numero_Caixa)
            Else
                MsgBox("Erro ao ler o número do caixa", MsgBoxStyle.Critical, "ECF")
                Exit Function
            End If

            ' Counts rows for this register and serial in the current calendar month (taken from
            ' Now, not from the movement date). When the count is zero, a memory read covering the
            ' whole previous month is issued.
            If ComCLS.ProcuraCampoBD1("Valor", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT COUNT([Nº ECF Estabelecimento]) as [Valor] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(Numero_Caixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND MONTH([Data Operação]) = " & crtNumero(Now.Month) & " AND YEAR([Data Operação]) = " & crtNumero(Now.Year), False, True) Then
                If CDbl2(ComCLS.Retorno1) = 0 Then

                    Dim PDia As String = 1, DataInicial As String = "", DataFinal As String = "", Mesx, Ano As String

                    ' January wraps to December of the previous year; any other month steps back
                    ' one and is zero-padded, so month 7 gives "06".
                    Select Case Now.Month
                        Case 1
                            Mesx = "12"
                            Ano = crtNumeroFixo(Now.Year - 1, 4, 0)
                            DataInicial = crtNumeroFixo(PDia, 2, 0) & "/" & Mesx & "/" & Ano
                        Case Else
                            Mesx = crtNumeroFixo(Now.Month - 1, 2, 0)
                            Ano = crtNumeroFixo(Now.Year, 4, 0)
                            DataInicial = crtNumeroFixo(PDia, 2, 0) & "/" & Mesx & "/" & Ano
                    End Select

                    ' Tries day 31, then 30, 29 and 28 to find the month's last valid day. For
                    ' February of a non-leap year, 31, 30 and 29 fail and 28 is used. If all four
                    ' fail, DataFinal stays empty and the read still runs.
                    If IsDate("31/" & Mesx & "/" & Ano) Then
                        DataFinal = "31" & "/" & Mesx & "/" & Ano
                    Else
                        If IsDate("30/" & Mesx & "/" & Ano) Then
                            DataFinal = "30" & "/" & Mesx & "/" & Ano
                        ElseIf IsDate("29/" & Mesx & "/" & Ano) Then
                            DataFinal = "29" & "/" & Mesx & "/" & Ano
                        ElseIf IsDate("28/" & Mesx & "/" & Ano) Then
                            DataFinal = "28" & "/" & Mesx & "/" & Ano
                        Else
                            MsgBox("Data para leitura da memória fiscal inválida !", MsgBoxStyle.Critical, "ECF")
                        End If
                    End If

                    iRet = 0
                    ' The Boolean result is converted and stored in iRet but is not checked, and
                    ' iRet is overwritten again below.
                    iRet = crtBooleano(DarumaLeituraMemoriaDataECF(DataInicial, DataFinal, False, False))

                End If
            End If

            ' If a row already exists for this register, serial and movement date, nothing is
            ' inserted and True is returned, so repeated calls do not duplicate the day.
            If ComCLS.ProcuraCampos("Nº ECF Estabelecimento", _
                                "EmitirLeituraMensal", _
                                 "", _
                                 "", _
                                 "", _
                                "", _
                                 "", _
                                 "", _
                                 "", _
                                 "", _
                                    ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                    "SELECT [Nº ECF Estabelecimento], [EmitirLeituraMensal] FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(Numero_Caixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " AND [Data Movimento] = " & crtData(Data_Movimento), False) Then
                DarumaChecaDadosUltimaReducao = True
                Exit Function
            End If

            ' Loads the newest row for this register and serial. The code then treats Retorno1 as
            ' that row's date, Retorno2 as a counter and Retorno3 as the previous total.
            ComCLS.ProcuraCampos("Data Movimento", _
                                    "COO Final", _
                                     "TG Final", _
                                     "EmitirLeituraMensal", _
                                     "", _
                                     "", _
                                     "", _
                                     "", _
                                     "", _
                                     "", _
                                        ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                        "SELECT * FROM [Livros Fiscais] WHERE [Nº ECF Estabelecimento] = " & crtTexto(Right(Numero_Caixa, 3)) & " AND [Nº Serie ECF] = " & crtTexto(SerieECF) & " ORDER BY [Data Movimento] DESC", False)


            Dim RetMesA As Boolean = False

            ' With no earlier row, the starting counter is 1, the previous total is 0, and the row
            ' is flagged as a month change.
            If ComCLS.Retorno1 = "" Then
                MsgBox("Os dados do seu Livro Fiscal serão gravados a partir de hoje !", MsgBoxStyle.Exclamation, "ECF")
                RetMesA = True
                Retorno1 = 1
                TGFinal = 0
            Else
                ' Flags a month change when the stored row's month is earlier than the movement
                ' month. For example, 11 against 12 sets the flag, and 12 against 1 is caught by
                ' the December case. Only months are compared, not years.
                Select Case Month(ComCLS.Retorno1)
                    Case 12
                        If Month(Data_Movimento) = 1 Then
                            RetMesA = True
                        End If
                    Case Else
                        If Month(ComCLS.Retorno1) < Month(Data_Movimento) Then
                            RetMesA = True
                        End If
                End Select

                ' The new row's starting counter is the previous row's final counter plus one.
                Retorno1 = ComCLS.Retorno2 + 1
                TGFinal = ComCLS.Retorno3
            End If

            ' Clearing first keeps values from an earlier call from lingering in slots this read
            ' does not fill.
            Array.Clear(Aliquotas_Z, 0, Aliquotas_Z.Length)
            Array.Clear(BASE_ICMS_Z, 0, BASE_ICMS_Z.Length)

            Dim PC As Integer = 1

            ' The two characters at 593 give the rate count. Each rate is four digits inside the
            ' 64-character block starting at 53, and is split into two digits, a comma and two
            ' digits, so "1800" becomes "18,00". The count must stay within 20, the array's upper
            ' bound.
            For I As Integer = 1 To CInt(Val(Mid(ImpressoraRetorno, 593, 2)))
                Dim Valor As String = ""
                Valor = Left(Mid(Mid(ImpressoraRetorno, 53, 64), PC, 4), 2) & "," & Right(Mid(Mid(ImpressoraRetorno, 53, 64), PC, 4), 2)

                Aliquotas_Z(I).Valor = Valor

                PC = PC + 4
            Next

            PC = 1
            Dim BC As Decimal = 0

            ' Reads 19 consecutive 14-character fields from the 280-character block starting at
            ' 521, and sums their values into BC.
            For K As Integer = 1 To 19
                BASE_ICMS_Z(K).Valor = ComCLS.Coloca_Virgula(Mid(Mid(ImpressoraRetorno, 521, 280), PC, 14))

                BC += BASE_ICMS_Z(K).Valor

                PC = PC + 14
            Next

            Dim ContadorGerencial As String = Space(4)

            ' Code 24 fills a 4-character buffer, which is passed untouched as a text parameter of
            ' the insert.
            iRet = rRetornarInformacao_ECF_Daruma(24, ContadorGerencial)

            Dim TotalGerencial As String = ""

            ' Besides its own result, this call supplies TotalGerencial, which is written as a
            ' later parameter.
            Dim dcupom_Disc_Grupo As String = DarumaValorBrutoECF(ImpressoraRetorno, False, TotalGerencial)
            ' Each value adds two adjacent 14-character fields (45 and 59, 73 and 87, 101 and
            ' 115), each converted with Coloca_Virgula and then CDec.
            Dim dbase_Calc As Decimal = CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 45, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 59, 14)))
            Dim dCupom_ISS_Issqn As Decimal = CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 73, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 87, 14)))
            Dim dissqn1 As Decimal = CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 101, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 115, 14)))
            Dim ValorISS As Decimal = DarumaValorISSECF(ImpressoraRetorno)

            Dim ComandoSQL As New StringBuilder

            ' Parameters are positional, so their order must match the stored procedure exactly.
            ' The space-filled texts occupy positions that receive no data here.
            ComandoSQL.Append("Exec LivrosFiscais_Insert ")

            ComandoSQL.Append(crtData(Data_Movimento))
            ComandoSQL.Append("," & crtTexto("0"))
            ComandoSQL.Append("," & crtTexto(Right(Numero_Caixa, 3)))
            ComandoSQL.Append("," & crtTexto(Space(20)))
            ComandoSQL.Append("," & crtTexto(Trim(SerieECF)))
            ComandoSQL.Append("," & crtTexto(Retorno1))
            ComandoSQL.Append("," & crtTexto(Mid(ImpressoraRetorno, 935, 6)))
            ComandoSQL.Append("," & crtTexto(Space(54)))
            ComandoSQL.Append("," & crtTexto(ContadorGerencial))
            ComandoSQL.Append("," & crtTexto(Space(24)))
            ComandoSQL.Append("," & crtTexto(Space(6)))
            ComandoSQL.Append("," & crtTexto(Space(18)))
            ComandoSQL.Append("," & crtNumero(TGFinal))
            ' Eighteen characters from position 9 of the block, converted the same way as the
            ' 14-character fields.
            ComandoSQL.Append("," & crtNumero(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 9, 18))))
            ComandoSQL.Append("," & crtNumero(dcupom_Disc_Grupo))
            ComandoSQL.Append("," & crtNumero(dCupom_ISS_Issqn))
            ComandoSQL.Append("," & crtNumero(dbase_Calc))
            ComandoSQL.Append("," & crtNumero(ValorISS))
            ComandoSQL.Append("," & crtNumero(dissqn1))
            ComandoSQL.Append("," & crtNumero(TotalGerencial))
            ' Each of these three parameters sums four 14-character fields taken from two pairs of
            ' positions.
            ComandoSQL.Append("," & crtNumero(CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 353, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 367, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 437, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 451, 14)))))
            ComandoSQL.Append("," & crtNumero(CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 381, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 395, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 465, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 479, 14)))))
            ComandoSQL.Append("," & crtNumero(CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 409, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 423, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 493, 14))) + CDec(ComCLS.Coloca_Virgula(Mid(ImpressoraRetorno, 507, 14)))))


            ComandoSQL.Append("," & crtTexto(Space(28)))
            ' The rate, tax and base columns come from ComCLS.Aliquota and ComCLS.CalculoBase, not
            ' from Aliquotas_Z and BASE_ICMS_Z filled above.
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(1).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(2).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(3).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(4).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(5).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(6).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(7).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.Aliquota(8).Valor))
            ComandoSQL.Append("," & crtTexto(Space(28)))

            ' Tax is base times rate divided by 100, so a base of 100 at rate 18 gives 18.
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(1).Valor * (ComCLS.Aliquota(1).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(2).Valor * (ComCLS.Aliquota(2).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(3).Valor * (ComCLS.Aliquota(3).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(4).Valor * (ComCLS.Aliquota(4).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(5).Valor * (ComCLS.Aliquota(5).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(6).Valor * (ComCLS.Aliquota(6).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(7).Valor * (ComCLS.Aliquota(7).Valor / 100)))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(8).Valor * (ComCLS.Aliquota(8).Valor / 100)))
            ComandoSQL.Append("," & crtTexto(Space(28)))

            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(1).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(2).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(3).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(4).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(5).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(6).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(7).Valor))
            ComandoSQL.Append("," & crtNumero(ComCLS.CalculoBase(8).Valor))
            ComandoSQL.Append("," & crtTexto(Space(28)))

            ' The first flag is always False; the second carries the month-change result worked
            ' out earlier.
            ComandoSQL.Append("," & crtBooleano(False))
            ComandoSQL.Append("," & crtBooleano(RetMesA))

            ComandoSQL.Append("," & crtNumero(Loja))
            ComandoSQL.Append("," & crtNumero(Caixa))
            ComandoSQL.Append("," & crtBooleano(True))
            ComandoSQL.Append("," & crtdtHora(Now))
            ComandoSQL.Append("," & crtTexto(Operador))
            ComandoSQL.Append("," & crtBooleano(Manual))

            ' The main database is written first. Only if that succeeds is the same text rewritten
            ' to target LivrosFiscaisLocal and sent to the local connection. A local failure
            ' returns False while the main row stays written.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, ComandoSQL.ToString, False, True, False) Then

                '*** Salvando dados no Banco de dados Local
                ComandoSQL.Replace("LivrosFiscais", "LivrosFiscaisLocal")
                If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, ComandoSQL.ToString, False, True, False) = False Then
                    Exit Function
                End If
                '*** Salvando dados no Banco de dados Local

                DarumaChecaDadosUltimaReducao = True
            Else
                DarumaChecaDadosUltimaReducao = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reads information code 56 into the shared reply buffer. On failure, the error text comes
    ''' from DarumaRetornoECF, and ErroLeve decides whether the failure still counts as success.
    ''' </summary>
    Public Function DarumaChecaCupomVinculadoFiscalECF(Optional ByVal MostraErro As Boolean = True) As Boolean

        DarumaChecaCupomVinculadoFiscalECF = False

        frmClear(2)

        Try

            iRet = 0
            iRet = rRetornarInformacao_ECF_Daruma(56, DarumaRetornoTexto)
            If Not iRet = 1 Then
                DarumaRetornoErro = DarumaRetornoECF(MostraErro)
                If ErroLeve = True Then
                    DarumaChecaCupomVinculadoFiscalECF = True
                    Exit Function
                Else
                    DarumaChecaCupomVinculadoFiscalECF = False
                    Exit Function
                End If
            End If
            ' The trimmed reply stays in the shared field, where ExibeRetorno returns it.
            DarumaRetornoTexto = Trim(DarumaRetornoTexto)

            DarumaChecaCupomVinculadoFiscalECF = True

        Catch ex As Exception
            ' The message is shown, and the function returns the False it was set to at the start.
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Module
