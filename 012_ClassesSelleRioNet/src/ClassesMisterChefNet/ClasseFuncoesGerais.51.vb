' Provides cash-register and product helper routines for the partial ClasseFuncoesGerais class. It
' reads INI values through the Win32 GetPrivateProfileString call. It writes print jobs as text
' files to a spool folder: a Zebra card label, a withdrawal slip and a management report. It runs
' stored procedures for withdrawals, cash balance checks, sales and product add-on records. The
' print routines share one pattern: build a header with MontaCabecalhoArquivoImpressao, append the
' body and marker lines, then choose a local or network spool path from the INI "Maquina" key and
' the local PC name. Balance and cut-character lookups return their value through the shared
' Retorno1, so Retorno1 must be read right after the ProcuraCampos1 or ProcuraCampoBD1 call that
' fills it.
Imports Util.Conversoes.Converters
Imports System.Runtime.ExceptionServices
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System
Imports System.Text
Imports System.IO.File
Imports System.IO.StringWriter
Imports System.IO.StreamWriter
Imports System.Net.Mail
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.DirectoryServices
Imports System.Management
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Runtime.InteropServices
Imports System.Text.StringBuilder

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais

        ''' <summary>
        ''' Instance version of the INI reader; unlike CampoLeINI it also calls KeyBloqueado(False)
        ''' before showing an exception. The result starts as ValorPadrao, so an exception still
        ''' returns the default.
        ''' </summary>
        Public Function CampoRetornoINI(ByVal Grupo As String, ByVal Chave As String, ByVal ValorPadrao As String, ByVal arqIni As String) As String
            Dim arqININame As String, nRet As Integer
            Dim VarValue As New System.Text.StringBuilder(256)
            arqININame = arqIni
            CampoRetornoINI = ValorPadrao
            Try
                ' GetPrivateProfileString copies at most the buffer capacity (256) into VarValue
                ' and returns the number of characters copied, so longer values come back cut
                ' short.
                nRet = GetPrivateProfileString(Grupo, Chave, ValorPadrao, VarValue, VarValue.Capacity, arqININame)
                ' nRet is an Integer used as a condition, so any nonzero length counts as found.
                ' Example: the value "COM1" gives nRet = 4, and Left keeps "COM1". A zero length,
                ' which happens for an empty stored value and an empty default, falls back to
                ' ValorPadrao.
                If nRet Then
                    CampoRetornoINI = Microsoft.VisualBasic.Left(VarValue.ToString(), nRet)
                Else
                    CampoRetornoINI = ValorPadrao
                End If
            Catch ex As Exception
                KeyBloqueado(False)
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Shared twin of CampoRetornoINI, callable without an instance; its error path only shows
        ''' the message.
        ''' </summary>
        Public Shared Function CampoLeINI(ByVal Grupo As String, ByVal Chave As String, ByVal ValorPadrao As String, ByVal arqIni As String) As String
            Dim arqININame As String, nRet As Integer
            Dim VarValue As New System.Text.StringBuilder(256)
            arqININame = arqIni
            CampoLeINI = ValorPadrao
            Try
                nRet = GetPrivateProfileString(Grupo, Chave, ValorPadrao, VarValue, VarValue.Capacity, arqININame)
                If nRet Then
                    CampoLeINI = Microsoft.VisualBasic.Left(VarValue.ToString(), nRet)
                Else
                    CampoLeINI = ValorPadrao
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Builds a label in Zebra printer command text for the card holder, consumption,
        ''' admission, card number, date/time and operator, then drops it into a spool file. Returns
        ''' True when the file is written, and also in one failure case described below.
        ''' </summary>
        Public Function ZebraImprimeCartao(ByVal StringConnR As String, ByVal ponto As String, ByVal iniConfig As String, ByVal nome As String _
                                           , ByVal consumo As String, ByVal ingresso As String, ByVal cartao As String, ByVal dia As String, ByVal operador As String) As Boolean
            Dim txtmaquina As String
            Dim TextoBuscaMaquina As String, TextoControleImpressao As String
            Dim Texto As String, texto2 As String

            ZebraImprimeCartao = False
            Try
                ' texto2 stays empty here and is only concatenated after Texto when the file is
                ' written.
                texto2 = ""

                ' The header from MontaCabecalhoArquivoImpressao comes first. Each following line
                ' is prefixed with the Normal font string and ends with a new line.
                Texto = MontaCabecalhoArquivoImpressao(iniConfig, ponto, Config.TerminalNumero)
                Texto = Texto & Normal & "N" + vbNewLine

                ' Each "A" line places one quoted field. Values are cut to a fixed width by
                ' C_fixoCampo (name 28, card 8, operator 12), trimmed, then uppercased and quoted
                ' by C_strZebra.
                Texto = Texto & Normal & "A754,1066,2,1,2,6,N," & C_strZebra(Trim(C_fixoCampo(nome, 28, 1))) + vbNewLine
                ' The consumption label comes from the "Texto Impresso" key of the "Cadastro
                ' Portaria" section, default "CONS.", cut to 5 characters. It is then joined with
                ' ": " and the money-formatted value, and the whole field is limited to 13
                ' characters.
                Texto = Texto & Normal & "A754,986,2,3,1,2,N," & C_strZebra(Trim(C_fixoCampo(C_fixoCampo(ReadConfig("Cadastro Portaria", "Texto Impresso", "CONS.", iniConfig), 5, 1) + ":" + Space(1) + C_moneyCampo(consumo), 13, 1))) + vbNewLine
                Texto = Texto & Normal & "A554,986,2,3,1,2,N," & C_strZebra(Trim(C_fixoCampo("ING.: " + C_moneyCampo(ingresso), 14, 1))) + vbNewLine
                Texto = Texto & Normal & "A154,1046,2,1,2,5,N," & C_strZebra(Trim(C_fixoCampo(cartao, 8, 1))) + vbNewLine
                Texto = Texto & Normal & "A314,958,2,1,1,1,N," & C_strZebra(Trim(C_Date(dia, False) + Space(2) + C_Hora(dia) + Space(2) + C_fixoCampo(operador, 12, 1))) + vbNewLine
                Texto = Texto & Normal & "P1" + vbNewLine

                ' These trailing marker lines close the job after the "P1" line; the file is
                ' written with them as is.
                Texto = Texto & "9980" & vbNewLine
                Texto = Texto & "999"

                ' The spool file name is the local PC name followed by the number from
                ' ControleImpressaoRetornaNumero. Example: PC "CAIXA01" and number "15" give
                ' "CAIXA0115.txt".
                TextoBuscaMaquina = ConsultaNomePC()
                txtmaquina = ReadConfig("IMPRESSORA " + ponto, "Maquina", ConsultaNomePC, iniConfig)
                TextoControleImpressao = ControleImpressaoRetornaNumero(TextoBuscaMaquina)

                Dim ArquivoImpressao As String
                ' The trimmed, uppercased INI machine name is compared with ConsultaNomePC as
                ' returned. A match writes to the local C:\Ms\Spool folder; otherwise the file
                ' goes to the Spool share of the configured machine, as \\machine\Spool\....
                If Microsoft.VisualBasic.Trim(UCase(txtmaquina)) = ConsultaNomePC() Then
                    ArquivoImpressao = "C:\Ms\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                Else
                    ArquivoImpressao = "\\" & txtmaquina & "\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                End If

                If WriteFileIO(ArquivoImpressao, Texto + texto2, True) Then
                    ZebraImprimeCartao = True
                Else
                    ' On a failed write the outcome depends on the INI path. With
                    ' Misterchefnet.ini the error is shown and the result stays False. With any
                    ' other INI, MENSAGEM_ERRO is set and the function returns True.
                    If InStr(UCase(iniConfig), UCase("Misterchefnet.ini")) Then
                        MsgBox("Erro ao tentar imprimir no computador: " & txtmaquina & vbCr + MENSAGEM_ERRO, MsgBoxStyle.Critical, paf_nome)
                    Else
                        MENSAGEM_ERRO = "ERRO IMPRESSAO !"
                        ZebraImprimeCartao = True
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Wraps the text in double quotes and uppercases it. Example: abc becomes "ABC", quotes
        ''' included. The Catch is empty, so on an exception the function returns Nothing.
        ''' </summary>
        Public Function C_strZebra(ByVal Texto As String) As String
            Try
                C_strZebra = """" & Convert.ToString(Texto).ToUpper & """"
            Catch ex As Exception

            End Try
        End Function

        ''' <summary>
        ''' Records a cash withdrawal by calling Sangrias_Local_Insert. The arguments are
        ''' positional, so their order here must match the procedure's parameter order.
        ''' </summary>
        Public Function CaixaSangriaInsert(ByVal ConnL As String, ByVal WEB As Boolean, ByVal COO As String, ByVal OperacaoData As String, ByVal Valor As String, _
                                           ByVal TipoPagamento As String, ByVal Cupom As String, ByVal Operador As String, ByVal Periodo As String, _
                                           ByVal Loja As String, ByVal Caixa As String, ByVal diaCaixa As String, ByVal GravarMoviment As Boolean, ByVal FrmVenda As String, _
                                           ByVal DiaECF As String, ByVal NumeroECF As String, ByVal SerieECF As String, ByVal Explique As String) As Boolean

            Dim SQL As String

            CaixaSangriaInsert = False
            Try
                SQL = ""
                ' Each value passes through a crt* formatter matching its SQL type. Cupom and COO
                ' use crtNumeroNullo instead of crtNumero, and the two dates use crtData while
                ' OperacaoData uses crtdtHora.
                SQL = SQL + "Execute Sangrias_Local_Insert "
                SQL = SQL & crtdtHora(OperacaoData)
                SQL = SQL & "," & crtNumero(Valor)
                SQL = SQL & "," & crtTexto(TipoPagamento)
                SQL = SQL & "," & crtNumeroNullo(Cupom)
                SQL = SQL & "," & crtTexto(Operador)
                SQL = SQL & "," & crtNumero(Periodo)
                SQL = SQL & "," & crtNumero(Loja)
                SQL = SQL & "," & crtNumero(Caixa)
                SQL = SQL & "," & crtData(diaCaixa)
                SQL = SQL & "," & crtBooleano(GravarMoviment)
                SQL = SQL & "," & crtNumeroNullo(COO)
                SQL = SQL & "," & crtTexto(FrmVenda)
                SQL = SQL & "," & crtData(DiaECF)
                SQL = SQL & "," & crtTexto(NumeroECF)
                SQL = SQL & "," & crtTexto(SerieECF)
                SQL = SQL & "," & crtTexto(Explique)
                ' The result is whatever QueryExecuteBD reports. An exception leaves the initial
                ' False.
                If (DBUtil.QueryExecuteBD(ConnL, SQL, WEB, True, False)) Then
                    CaixaSangriaInsert = True
                Else
                    CaixaSangriaInsert = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Prints a withdrawal slip. arzConta True titles it SANGRIA and omits the payment form;
        ''' False titles it RETIRADA and prints TipoPagamento. The slip is either written to a spool
        ''' file or left in TextoCaixaECF for the fiscal printer path.
        ''' </summary>
        Public Function CaixaSangriaImprime(ByVal StringConnR As String, ByVal NomePonto As String, ByVal arqIni As String,
                                            ByVal Operador As String, ByVal Valor As String, ByVal Explique As String,
                                            ByVal arzConta As Boolean, ByVal TipoPagamento As String) As Boolean

            Dim Cabecalho As String, Texto As String
            Dim TextoBuscaMaquina As String, TextoControleImpressao As String
            Dim txtmaquina As String

            CaixaSangriaImprime = False

            ' TextoCaixaECF is cleared first, so the caller sees text only when this call chose
            ' the ECF branch.
            TextoCaixaECF = ""

            Try
                Cabecalho = MontaCabecalhoArquivoImpressao(arqIni, NomePonto, Config.TerminalNumero)

                ' An empty header means the printer section could not be read. The function stops
                ' with False before loading fonts or building the body.
                If Cabecalho <> "" Then
                    CarregaFonteImpressao(StringConnR, NomePonto, arqIni, Config.TerminalNumero)
                Else
                    MsgBox("Erro ao ler arquivo " + arqIni + " de impressão do ponto: " + NomePonto, MsgBoxStyle.Critical, "Erro de impressora")
                    Exit Function
                End If

                Texto = Normal & "========================================" & vbCrLf
                If arzConta Then
                    Texto = Texto & Expandido & "       SANGRIA      " & vbCrLf
                Else
                    Texto = Texto & Expandido & "      RETIRADA      " & vbCrLf
                End If
                Texto = Texto & Normal & "========================================" & vbCrLf
                Texto = Texto & Normal & "Operador  : " & crtTextoFixo(Operador, 24, 1) & vbCrLf
                Texto = Texto & Normal & "Data/Hora : " & Format(Now, "dd/MM/yy HH:mm") & vbCrLf
                Texto = Texto & Normal & "Motivo    : " & Explique & vbCrLf
                Texto = Texto & Normal & vbCrLf

                Texto = Texto & Expandido & "Valor: " & FormataPreco(Valor) & vbCrLf

                If arzConta = False Then
                    Texto = Texto & Normal & "Forma de Pagamento: " & TipoPagamento & vbCrLf
                End If

                Texto = Texto & Normal & vbCrLf
                Texto = Texto & Normal & vbCrLf
                Texto = Texto & Normal & "Assinatura:__________________________" + vbCrLf
                Texto = Texto & Normal & vbCrLf
                Texto = Texto & Normal & "=============BEMATECH MISTERCHEF==" + vbCrLf
                ' InStr returns 0 when the text is missing, and False converts to 0, so the middle
                ' test is True when arqIni is not MISTERCHEFNET.INI. The spool branch runs when
                ' any one of the three tests holds; otherwise the ECF branch below runs.
                If VerificaImprimirECF(False) = False Or InStr(UCase(arqIni), "MISTERCHEFNET.INI") = False Or ImprimirRelatoriosNaImpressoraCaixa() = True Then
                    ' The "Avanco" key of the point's printer section, default "8", is appended
                    ' after the "997" marker.
                    Texto = Texto & "997" & CampoRetornoINI("IMPRESSORA " + NomePonto, "Avanco", "8", arqIni) & vbCrLf

                    ' When "Corte" is "1", the cut sequence for the printer model (default "MECAF
                    ' 402") is looked up. ProcuraCampos1 leaves it in Retorno1, which is appended
                    ' after "998". If the lookup fails, nothing is printed and False is returned.
                    If CampoRetornoINI("IMPRESSORA " + NomePonto, "Corte", "0", arqIni) = "1" Then
                        ''corta parcialmente
                        If ProcuraCampos1("Corte Parcial", StringConnR, "ImpressoraCaracteres " & crtTexto(CampoRetornoINI("IMPRESSORA " + NomePonto, "Modelo", "MECAF 402", arqIni)), False) = True Then
                            Texto = Texto & "998" & Retorno1 & vbCrLf
                        Else
                            MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Exclamation, paf_nome)
                            Exit Function
                        End If
                    End If

                    Texto = Texto + "999"

                    TextoBuscaMaquina = ConsultaNomePC()
                    txtmaquina = CampoRetornoINI("IMPRESSORA " + NomePonto, "Maquina", ConsultaNomePC, arqIni)
                    TextoControleImpressao = ControleImpressaoRetornaNumero(TextoBuscaMaquina)

                    Dim ArquivoImpressao As String
                    If Microsoft.VisualBasic.Trim(UCase(txtmaquina)) = ConsultaNomePC() Then
                        ArquivoImpressao = "C:\Ms\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                    Else
                        ArquivoImpressao = "\\" & txtmaquina & "\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                    End If

                    ' In PED mode the file is always written. In other modes it is written only
                    ' when ValidaImpressao(True) passes. If that check fails, no file is written
                    ' yet the function still reaches True.
                    If Config.MODO_SISTEMA = ModoSistema.PED Then
                        If Not WriteFileIO(ArquivoImpressao, Cabecalho + Texto, True) Then
                            MsgBox("Erro ao tentar imprimir no computador: " & txtmaquina & vbCr + MENSAGEM_ERRO, MsgBoxStyle.Exclamation, paf_nome)
                            Exit Function
                        End If
                    Else
                        If ValidaImpressao(True) Then
                            If Not WriteFileIO(ArquivoImpressao, Cabecalho + Texto, True) Then
                                MsgBox("Erro ao tentar imprimir no computador: " & txtmaquina & vbCr + MENSAGEM_ERRO, MsgBoxStyle.Exclamation, paf_nome)
                                Exit Function
                            End If
                        End If
                    End If
                Else
                    ' The slip text is not written here. It is converted by ExpandidoECF for the
                    ' configured ECF model, using the fixed misterchefnet.ini path, and kept in
                    ' TextoCaixaECF for the caller.
                    TextoCaixaECF = ExpandidoECF(Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & Texto, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                End If


                CaixaSangriaImprime = True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Prints caller-supplied report text on the "CAIXA" printer point, following the same
        ''' header, cut and spool/ECF routing as CaixaSangriaImprime. There is no PED or
        ''' ValidaImpressao check, so a successful write is the only condition.
        ''' </summary>
        Public Function RelatorioGerencialImprime(ByVal StringConnR As String, ByVal Conteudo As String, ByVal arqIni As String)
            Dim NomePonto As String, Cabecalho As String, Texto As String
            Dim txtmaquina As String
            Dim ArquivoImpressao As String
            Dim TextoBuscaMaquina As String, TextoControleImpressao As String


            RelatorioGerencialImprime = False

            TextoCaixaECF = ""

            Try
                ' The printer point is fixed, so the header, "Avanco", "Corte", "Modelo" and
                ' "Maquina" keys all come from the "IMPRESSORA CAIXA" section.
                NomePonto = "CAIXA"
                Cabecalho = MontaCabecalhoArquivoImpressao(arqIni, NomePonto, Config.TerminalNumero)

                If Cabecalho <> "" Then
                    CarregaFonteImpressao(StringConnR, NomePonto, arqIni, Config.TerminalNumero)
                Else
                    MsgBox("Erro ao ler arquivo " + arqIni + " de impressão do ponto: " + NomePonto, MsgBoxStyle.Critical, "Erro de impressora")
                    Exit Function
                End If

                Texto = Conteudo

                ' These are the same three tests as in CaixaSangriaImprime, in a different order.
                ' Because Or evaluates every operand, the order does not change which functions
                ' are called.
                If ImprimirRelatoriosNaImpressoraCaixa() = True Or VerificaImprimirECF(False) = False Or InStr(UCase(arqIni), "MISTERCHEFNET.INI") = False Then
                    Texto = Texto + "997" + CampoRetornoINI("IMPRESSORA " + NomePonto, "Avanco", "8", arqIni) + vbCrLf

                    If CampoRetornoINI("IMPRESSORA " + NomePonto, "Corte", "0", arqIni) = "1" Then
                        ''corta parcialmente
                        If ProcuraCampos1("Corte Parcial", StringConnR, "ImpressoraCaracteres " & crtTexto(CampoRetornoINI("IMPRESSORA " + NomePonto, "Modelo", "MECAF 402", arqIni)), False) = True Then
                            Texto = Texto & "998" & Retorno1 & vbCrLf
                        Else
                            MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Exclamation, paf_nome)
                            Exit Function
                        End If
                    End If

                    Texto = Texto + "999"

                    TextoBuscaMaquina = ConsultaNomePC()
                    txtmaquina = CampoRetornoINI("IMPRESSORA " + NomePonto, "Maquina", ConsultaNomePC, arqIni)
                    TextoControleImpressao = ControleImpressaoRetornaNumero(TextoBuscaMaquina)

                    If Microsoft.VisualBasic.Trim(UCase(txtmaquina)) = ConsultaNomePC() Then
                        ArquivoImpressao = "C:\Ms\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                    Else
                        ArquivoImpressao = "\\" & txtmaquina & "\Spool\" & TextoBuscaMaquina & TextoControleImpressao & ".txt"
                    End If

                    ' A failed write shows the target machine and MENSAGEM_ERRO and returns False.
                    If Not WriteFileIO(ArquivoImpressao, Cabecalho + Texto, True) Then
                        MsgBox("Erro ao tentar imprimir no computador: " & txtmaquina & vbCr + MENSAGEM_ERRO, MsgBoxStyle.Exclamation, paf_nome)
                        Exit Function
                    End If
                Else
                    ' As with the withdrawal slip, the ECF branch only prepares TextoCaixaECF and
                    ' returns True without printing.
                    TextoCaixaECF = ExpandidoECF(Config_Perifericos_Modelo_ECF, Space(1) & vbCrLf & Texto, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                End If

                RelatorioGerencialImprime = True

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Compares the requested withdrawal with the current cash balance from
        ''' Sangria_Verifica_Saldo. Example: balance 150.00 allows 100.00 or exactly 150.00 but
        ''' refuses 150.01. A failed balance lookup returns False.
        ''' </summary>
        Public Function CaixaTemSaldo(ByVal ConnL As String, ByVal ValorSangria As String) As Boolean

            Try
                ' ProcuraCampoBD1 puts the "Saldo Caixa" field into the shared Retorno1, which the
                ' comparison below reads. No other call may run between the two.
                If ProcuraCampoBD1("Saldo Caixa", ConnL, "Execute Sangria_Verifica_Saldo", False, True) = False Then
                    CaixaTemSaldo = False
                    Exit Function
                End If

                ' CDbl2 converts both text values before the comparison.
                If CDbl2(ValorSangria) <= CDbl2(Retorno1) Then
                    CaixaTemSaldo = True
                Else
                    CaixaTemSaldo = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Returns the cash balance available for a withdrawal as a Double. It returns 0 when the
        ''' lookup fails or raises an exception, so a failed lookup and a real zero balance look the
        ''' same to the caller.
        ''' </summary>
        Public Function VerificaSaldoParaSangria(ByVal ConnL As String) As Double

            Try
                VerificaSaldoParaSangria = 0

                If ProcuraCampoBD1("Saldo Caixa", ConnL, "Execute Sangria_Verifica_Saldo", False, True) = True Then
                    VerificaSaldoParaSangria = CDbl2(Retorno1)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function


        ''' <summary>
        ''' Returns True when ProcuraCampos1 finds the "Nº Dias Para Envio" field for this product
        ''' and store in [Produto Marketing]; otherwise it returns False.
        ''' </summary>
        Public Function ProdutoMarketing(ByVal StringConnR As String, ByVal Codigo As String, ByVal Loja As String, ByVal WEB As Boolean) As Boolean
            ProdutoMarketing = False
            Try
                If ProcuraCampos1("Nº Dias Para Envio", StringConnR, "SELECT * FROM [Produto Marketing] WHERE [Código Produto] = " & crtNumero(Codigo) & " AND [Loja] = " & crtNumero(Loja), WEB) Then
                    ProdutoMarketing = True
                Else
                    ProdutoMarketing = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Adds one add-on (CodigoEspecial) to a product for a store through Adicional_Insert, with
        ''' the operator and update date. The five arguments are positional.
        ''' </summary>
        Public Function ProdutoEspecialInsert(ByVal StringConnR As String, ByVal CodigoProduto As String, _
                                              ByVal CodigoEspecial As String, ByVal Loja As String, _
                                              ByVal Operador As String, ByVal AtualizaData As String, ByVal WEB As Boolean) As Boolean

            Dim SQL As String

            ProdutoEspecialInsert = False
            Try
                ' The call goes through InserirAtualizaRegistro rather than QueryExecuteBD, and
                ' its Boolean becomes the result.
                SQL = "Execute Adicional_Insert "
                SQL = SQL & crtNumero(CodigoProduto)
                SQL = SQL & "," & crtNumero(CodigoEspecial)
                SQL = SQL & "," & crtNumero(Loja)
                SQL = SQL & "," & crtTexto(Operador)
                SQL = SQL & "," & crtData(AtualizaData)
                If InserirAtualizaRegistro(StringConnR, SQL, WEB) Then
                    ProdutoEspecialInsert = True
                Else
                    ProdutoEspecialInsert = False
                End If
            Catch ex As Exception
                KeyBloqueado(False)
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Copies every add-on of a source product and store onto a destination product and store.
        ''' It first deletes the destination's rows, then reinserts one row per source row through
        ''' ProdutoEspecialInsert.
        ''' </summary>
        Public Function CopyProdutoEspecial(ByVal StringConnR As String, ByVal LojaOrigem As String, ByVal CodigoOrigem As String, ByVal LojaDestino As String, ByVal CodigoDestino As String, ByVal WEB As Boolean) As Boolean
            Dim Cont As Integer

            Dim DataReader As SqlDataReader = Nothing
            Dim myCommand2 As SqlCommand
            Dim myConnection2 As SqlConnection = Nothing

            Dim NewDs As DataSet

            CopyProdutoEspecial = False
            Try
                ' If the delete fails, the copy stops before touching anything else. Once it
                ' succeeds, a later failed insert returns False and leaves only the rows inserted
                ' so far.
                If DBUtil.QueryExecuteBD(StringConnR, "DELETE FROM [Adicionais] WHERE [Código Produto] = " & crtNumero(CodigoDestino) & " AND [Loja] = " & crtNumero(LojaDestino), WEB, True, False) = False Then
                    CopyProdutoEspecial = False
                    Exit Function
                End If

                ' Without WEB, rows are streamed with a SqlDataReader over a connection opened
                ' here. With WEB, the same procedure is read into a DataSet by RetornaDataSet.
                If WEB = False Then
                    myConnection2 = New SqlConnection(StringConnR)
                    myConnection2.Open()

                    myCommand2 = New SqlCommand("Execute Adicional_Select " & crtNumero(CodigoOrigem) & "," & crtNumero(LojaOrigem), myConnection2)
                    DataReader = myCommand2.ExecuteReader()

                    While DataReader.Read()
                        ' Each copied row takes the current user name and Now as operator and
                        ' update date, not the source row's values.
                        If Not ProdutoEspecialInsert(StringConnR, CodigoDestino, DataReader("Código Adicional"), LojaDestino, ConfigUsuarioNome, Now, WEB) Then
                            CopyProdutoEspecial = False
                            Exit Function
                        End If
                    End While
                    If DataReader.IsClosed = False Then
                        DataReader.Close()
                    End If
                    If myConnection2.State = ConnectionState.Open Then
                        myConnection2.Close()
                    End If
                Else
                    ' This branch uses the first table of the returned DataSet; the loop runs zero
                    ' times when it has no rows.
                    NewDs = RetornaDataSet(StringConnR, "Execute Adicional_Select " & crtNumero(CodigoOrigem) & "," & crtNumero(LojaOrigem), WEB, True)

                    For Cont = 0 To NewDs.Tables(0).Rows.Count - 1
                        If Not ProdutoEspecialInsert(StringConnR, CodigoDestino, NewDs.Tables(0).Rows(Cont).Item("Código Adicional"), LojaDestino, ConfigUsuarioNome, Now, WEB) Then
                            CopyProdutoEspecial = False
                            Exit Function
                        End If
                    Next Cont

                    NewDs.Dispose()
                End If
                ' True is set only after every source row was inserted.
                CopyProdutoEspecial = True
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' The Finally block closes the reader and connection on every exit: normal end,
                ' early Exit Function after a failed insert, or an exception. Without it, an early
                ' exit would leave the connection open.
                If DataReader IsNot Nothing AndAlso DataReader.IsClosed = False Then
                    DataReader.Close()
                End If
                If myConnection2 IsNot Nothing AndAlso myConnection2.State = ConnectionState.Open Then
                    myConnection2.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Records a sale of a composite item. It first lowers stock through
        ''' Estoque_Atualizar_Item_Composto, then inserts the sale row through
        ''' Vendas_Especiais_Insert.
        ''' </summary>
        Public Function VendaEspecialInsert(ByVal StringConnR As String, ByVal arzMesa As String, ByVal CodigoProduto As String, _
                                            ByVal Quantidade As String, ByVal arzCount As String, ByVal Terminal As String, ByVal WEB As Boolean, ByVal Encerrado As Boolean, Optional ByVal CupomNumero As String = "") As Boolean

            Dim SQL As String
            VendaEspecialInsert = False
            Try
                SQL = "Execute Estoque_Atualizar_Item_Composto "
                SQL = SQL & crtNumero(CodigoProduto)
                ' The quantity is negated before formatting. Example: Quantidade "3" becomes -3,
                ' so stock drops by 3. The store is ConfigLoja, not a parameter.
                SQL = SQL & "," & crtNumero(-1 * Quantidade)
                SQL = SQL & "," & crtNumero(ConfigLoja)
                ' The stock update result is ignored, so the sale row is inserted even if the
                ' stock update fails.
                DBUtil.QueryExecuteBD(StringConnR, SQL, WEB, True, False)

                SQL = "Execute Vendas_Especiais_Insert "
                SQL = SQL & crtNumero(arzMesa)
                SQL = SQL & "," & crtNumero(CodigoProduto)
                SQL = SQL & "," & crtNumero(Quantidade)
                SQL = SQL & "," & crtNumero(arzCount)
                SQL = SQL & "," & crtNumero(Terminal)
                SQL = SQL & "," & crtBooleano(Encerrado)
                ' The cupom argument is sent only when CupomNumero is not empty, so the procedure
                ' receives either six or seven arguments.
                If CupomNumero <> "" Then
                    SQL = SQL & "," & crtNumero(CupomNumero)
                End If

                If DBUtil.QueryExecuteBD(StringConnR, SQL, WEB, True, False) Then
                    VendaEspecialInsert = True
                Else
                    VendaEspecialInsert = False
                End If
            Catch ex As Exception
                KeyBloqueado(False)
                MsgBox(ex.Message)
            End Try
        End Function
    End Class
End Namespace
