' Converts generic formatting markers in receipt text into the control codes or tags of a printer
' model, and keeps a customer's current-account movements in step with sales. An insert reads the
' customer's balance first and passes it to the insert procedure. A cancellation runs
' ContaCorrenteDeleta, which reads the sale's movements and hands each one to
' ContaCorrenteAssinadaDelete, which then calls ContaCorrenteUpdateSaldo to recalculate the
' balance. Every database call is an EXECUTE string built from positional arguments, so the
' argument order must match the stored procedure's parameter list. Balance lookups hand their
' value back through the shared Retorno1 member, which is read right after a successful lookup.
Imports System
Imports System.Management
Imports System.DirectoryServices
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Math
Imports System.Web.Script.Serialization
Imports ClassesSelleRioNet.CupomNaoFiscalVendas
Imports ClassesSelleRioNet.Entidades
Imports Util
Imports Util.Conversoes.Converters
Imports System.Net.Mail
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.CupomNaoFiscalEntrada
Imports System.Web

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Funções de Consultas(Bancos de Dados)"


    ''' <summary>
    ''' Each marker is swapped with a plain Replace, in order, so normal markers are always replaced
    ''' before expanded ones. If chrNormal and chrExpandido are equal, every occurrence gets the
    ''' normal form. For example, in the G-ECF branch "&lt;e&gt;TOTAL&lt;/e&gt;" becomes
    ''' "&lt;Ge&gt;TOTAL&lt;/Ge&gt;". Models with no case, and the AFRAC, DARUMA318 and MECAF cases,
    ''' return the text unchanged.
    ''' </summary>
    Function ExpandidoECF(ByVal ModeloECF As String, ByVal TextoECF As String, ByVal chrExpandido As String, ByVal chrNormal As String, Optional ByVal arqConfig As String = "C:\ms\sellerionet\sellerionet.ini", Optional ByVal terminal As String = "") As String

        Try

            ' Under an NFC-e or SAT licence, or when the model is "CAIXA", the ModeloECF argument
            ' is ignored. The model is then read from the "IMPRESSORA CAIXA" section of the ini
            ' file, with "BEMATECH 4000 TH" as the default.
            If Config.Licenca_NFCe = True Or Config.Licenca_SAT = True OrElse ModeloECF = "CAIXA" Then

                ModeloECF = Config.LeDadoArquivoIni("IMPRESSORA CAIXA", "Modelo", "BEMATECH 4000 TH", arqConfig)
                ' The DARUMA DR700 model read from the ini file gets its text back with no
                ' conversion.
                If ModeloECF = "DARUMA DR700" Then
                    Return TextoECF
                End If

                Dim conexaoDadoVerificaLocal As String = Config.ConexaoDadosLocal

                ' If the print font for the "CAIXA" printer cannot be loaded, the markers are left
                ' in place rather than being converted to codes.
                If CarregaFonteImpressao(conexaoDadoVerificaLocal, "CAIXA", arqConfig, terminal) = False Then
                    Return TextoECF
                End If

                ' In this branch the two caller markers map to the class's Normal and Expandido
                ' values rather than to fixed codes. The other markers follow the same mapping as
                ' the Bematech case.
                TextoECF = Replace(TextoECF, chrNormal, Normal)
                TextoECF = Replace(TextoECF, chrExpandido, Expandido)
                TextoECF = Replace(TextoECF, "<e>", Chr(14))
                TextoECF = Replace(TextoECF, "</e>", "")
                TextoECF = Replace(TextoECF, "</Ge>", "")
                TextoECF = Replace(TextoECF, "<n>", Chr(27) & "F")
                TextoECF = Replace(TextoECF, "</n>", "")
                TextoECF = Replace(TextoECF, "</Gn>", "")
                TextoECF = Replace(TextoECF, "<ne>", Chr(27) & "E") 'ativar negrito n fonte q normalmente nao usa

                Return TextoECF
            End If

            Select Case ModeloECF
                Case "AFRAC"

                    Return TextoECF

                Case "G-ECF"

                    ' When the markers are equal, all of them become <Gn> here, so the expanded
                    ' replace below finds nothing left to change.
                    If chrExpandido = chrNormal Then
                        TextoECF = Replace(TextoECF, chrExpandido, "<Gn>")
                    End If

                    TextoECF = Replace(TextoECF, chrNormal, "<Gn>")

                    TextoECF = Replace(TextoECF, chrExpandido, "<Ge>")
                    TextoECF = Replace(TextoECF, "<e>", "<Ge>")
                    TextoECF = Replace(TextoECF, "</e>", "</Ge>")

                    TextoECF = Replace(TextoECF, "<n>", "<Gn>")
                    TextoECF = Replace(TextoECF, "</n>", "</Gn>")

                    Return TextoECF

                Case "DARUMA 345", "DARUMA 600"
                    ' Normal markers are removed outright, so only expanded text carries a code.
                    TextoECF = Replace(TextoECF, chrNormal, "")
                    TextoECF = Replace(TextoECF, chrExpandido, Chr(14))

                    ' Here <n> emits a closing </b> tag and <ne> an opening <b>, so a normal
                    ' marker closes bold text started by <ne>.
                    TextoECF = Replace(TextoECF, "<n>", "</b>")
                    TextoECF = Replace(TextoECF, "</n>", "")

                    TextoECF = Replace(TextoECF, "</Ge>", "")
                    TextoECF = Replace(TextoECF, "</Gn>", "")

                    TextoECF = Replace(TextoECF, "<ne>", "<b>")

                    Return TextoECF

                Case "DARUMA318"

                    Return TextoECF

                ' Expanded text and <e> both map to Chr(14), and closing tags are dropped rather
                ' than given a code of their own.
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH RESTAURANTE", "BEMATECH MP4200"

                    TextoECF = Replace(TextoECF, chrNormal, Chr(27) & "F")
                    TextoECF = Replace(TextoECF, chrExpandido, Chr(14))

                    TextoECF = Replace(TextoECF, "<e>", Chr(14))
                    TextoECF = Replace(TextoECF, "</e>", "")

                    TextoECF = Replace(TextoECF, "</Ge>", "")
                    TextoECF = Replace(TextoECF, "<n>", Chr(27) & "F")
                    TextoECF = Replace(TextoECF, "</n>", "")

                    TextoECF = Replace(TextoECF, "</Gn>", "")
                    TextoECF = Replace(TextoECF, "<ne>", Chr(27) & "E") 'ativar negrito n fonte q normalmente nao usa

                    Return TextoECF

                Case "MECAF"

                    Return TextoECF

                Case "EPSON" 'impressora TMU 220

                    ' This model takes text tags rather than control characters: <DT> for normal,
                    ' <AL> for expanded and <AN> for bold.
                    TextoECF = Replace(TextoECF, chrNormal, "<DT>")
                    TextoECF = Replace(TextoECF, chrExpandido, "<AL>")

                    TextoECF = Replace(TextoECF, "<e>", "<AL>")
                    TextoECF = Replace(TextoECF, "</e>", "")

                    TextoECF = Replace(TextoECF, "</Ge>", "")
                    TextoECF = Replace(TextoECF, "<n>", "<DT>")
                    TextoECF = Replace(TextoECF, "</n>", "")

                    TextoECF = Replace(TextoECF, "</Gn>", "")
                    TextoECF = Replace(TextoECF, "<ne>", "<AN>") 'ativar negrito n fonte q normalmente nao usa

                    Return TextoECF

                Case "SWEDA MFD"

                    ' Every code for this model is Chr(16) followed by a letter: E for expanded, N
                    ' for normal and B for bold.
                    TextoECF = Replace(TextoECF, chrNormal, "")
                    TextoECF = Replace(TextoECF, chrExpandido, Chr(16) & "E")

                    TextoECF = Replace(TextoECF, "<e>", Chr(16) & "E")
                    TextoECF = Replace(TextoECF, "</e>", "")

                    TextoECF = Replace(TextoECF, "</Ge>", "")
                    TextoECF = Replace(TextoECF, "<n>", Chr(16) & "N")
                    TextoECF = Replace(TextoECF, "</n>", "")

                    TextoECF = Replace(TextoECF, "</Gn>", "")
                    TextoECF = Replace(TextoECF, "<ne>", Chr(16) & "B") 'ativar negrito n fonte q normalmente nao usa

                    Return TextoECF

                Case "ZPM"

                    ' VB strings do not interpret backslash escapes, so these sequences are
                    ' inserted as literal text. Unlike most models, the closing tags here switch
                    ' back to the normal form instead of being removed.
                    TextoECF = Replace(TextoECF, chrNormal, "\x1B!\x00")
                    TextoECF = Replace(TextoECF, chrExpandido, "\x1B!\x20")

                    TextoECF = Replace(TextoECF, "<e>", "\x1B!\x20")
                    TextoECF = Replace(TextoECF, "</e>", "\x1B!\x00")

                    TextoECF = Replace(TextoECF, "</Ge>", "\x1B!\x00")
                    TextoECF = Replace(TextoECF, "<n>", "\x1B!\x00")
                    TextoECF = Replace(TextoECF, "</n>", "")
                    TextoECF = Replace(TextoECF, "</Gn>", "")

                    Return TextoECF

                Case "ELGIN LOGGER"
                    'impressão corrigida , c/ tamanho da fonte= 7 nao temos exp. outro valor para o tamanho, 
                    'mas sim para "maior tamanho na fonte com exp"

                    TextoECF = Replace(TextoECF, chrNormal, "")
                    ' The expanded sequence ends with a space character, which is part of the
                    ' inserted text.
                    TextoECF = Replace(TextoECF, chrExpandido, "\x1B! ")

                    TextoECF = Replace(TextoECF, "<e>", "\x1B! ")
                    TextoECF = Replace(TextoECF, "</e>", "\x1B!\x1")

                    TextoECF = Replace(TextoECF, "</Ge>", "\x1B!\x1")
                    TextoECF = Replace(TextoECF, "<n>", "\x1BE\x0 ")
                    TextoECF = Replace(TextoECF, "</n>", "")

                    TextoECF = Replace(TextoECF, "</Gn>", "")
                    TextoECF = Replace(TextoECF, "<ne>", "\x1BE\x1")

                    Return TextoECF

                Case Else

                    Return TextoECF

            End Select


        Catch ex As Exception

            ' After logging, the function returns Nothing, so callers get no text back on failure.
            cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function

    ''' <summary>
    ''' The attribute marks the whole function, so every caller gets an obsolete warning at compile
    ''' time, not only callers that pass OrdemNotaFiscal.
    ''' </summary>
    <Obsolete("Parâmetro OrdemNotaFiscal obsoleto. Não é mais utilizado a OS, buscar informação por EAN das vendas")>
    Function ContaCorrenteInsert(ByVal StringConexao As String, ByVal DayOp As String, ByVal DayCaixa As String, ByVal Cliente As String, ByVal Entrada As String, ByVal Saida As String, ByVal Saldo As String,
                                      ByVal Cupom As String, ByVal Caixa As String, ByVal Loja As String, ByVal ljCliente As String, ByVal Periodo As String, ByVal prePago As Boolean,
                                      ByVal cxUnificado As String, Optional ByVal COO As String = "", Optional ByVal DayMov As String = "", Optional ByVal expLive As Boolean = False, Optional ByVal OrdemNotaFiscal As String = "", Optional ByVal GuidNfe As String = Nothing,
                                      Optional ByVal GuidVenda As String = Nothing, Optional ByVal entregaProgramada As Boolean = False) As Boolean

        Dim saldoCliente As String

        'Rotina utilizada para inserir um novo movimento de conta corrente para o cliente
        Try

            ' The current balance is stored with the new movement. When no balance is found for
            ' the customer and store, 0 is used.
            If ContaCorrenteProcuraSaldo(StringConexao, Cliente, Loja, False) = False Then
                saldoCliente = 0
            Else
                ' Retorno1 holds the balance just found by ContaCorrenteProcuraSaldo and must be
                ' read before any other lookup overwrites it.
                saldoCliente = Retorno1
            End If

            Dim strInsert As String
            ' Arguments are positional. The fixed True and False after Loja fill the procedure's
            ' tenth and eleventh parameters and do not come from the caller.
            strInsert = "Execute Conta_Corrente_Assinada_Inserir "
            strInsert = strInsert & Formata_Data_Hora_Dados(DayOp)
            strInsert = strInsert & "," & Formata_Data_Dados(DayCaixa)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Cliente)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Entrada)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Saida)
            strInsert = strInsert & "," & Formata_Numerico_Dados(saldoCliente)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Cupom)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Caixa)
            strInsert = strInsert & "," & Formata_Numerico_Dados(Loja)
            strInsert += "," & Formata_Booelano_Dados(True)
            strInsert += "," & Formata_Booelano_Dados(False)
            strInsert = strInsert & "," & Formata_Numerico_Dados(ljCliente)
            strInsert = strInsert & "," & Formata_Variant_Dados(Periodo, True)

            strInsert += "," & Formata_Booelano_Dados(prePago)

            strInsert = strInsert & "," & Formata_Numerico_Dados(cxUnificado)

            strInsert = strInsert & "," & Formata_Variant_Dados(COO, True)

            strInsert = strInsert & "," & Formata_Data_Dados(DayMov)

            strInsert += "," & Formata_Booelano_Dados(expLive)

            ' OrdemNotaFiscal is still sent in its slot, even when empty, to keep the positions of
            ' the arguments that follow.
            strInsert = strInsert & "," & Formata_Texto_Dados(OrdemNotaFiscal, False, 1)

            ' A blank or whitespace GUID is sent as SQL NULL rather than as an empty string; the
            ' same rule applies to GuidVenda below.
            If Not String.IsNullOrWhiteSpace(GuidNfe) Then
                strInsert += "," & crtTexto(GuidNfe)
            Else
                strInsert += "," & "NULL"
            End If

            If Not String.IsNullOrWhiteSpace(GuidVenda) Then
                strInsert += "," & crtTexto(GuidVenda)
            Else
                strInsert += "," & "NULL"
            End If

            strInsert = strInsert & "," & Formata_Booelano_Dados(entregaProgramada)

            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, strInsert, False, True, False) = True Then
                Return True
            Else
                Return False
            End If

        Catch Ex As Exception
            ' On an exception a message box is shown and the function returns False by default.
            MsgBox(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Always queries Config.ConexaoDados, whatever connection the caller is using elsewhere.
    ''' Returns the "Saldo Atual" column, or Nothing when no row is found or an error occurs.
    ''' </summary>
    Public Function SelecionaSaldoContaCorrente(ByVal ModuloClienteCodigo As String, ByVal ModuloClienteLoja As String) As String

        Try

            Dim strSelect As String 'recupera o saldo do cliente que será utilizado na hora de pagá-lo
            strSelect = "Execute Conta_Corrente_Seleciona_Saldo "
            strSelect = strSelect & C_numCampo(ModuloClienteCodigo, False)
            strSelect = strSelect & "," & C_numCampo(ModuloClienteLoja, False)

            If ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, strSelect, False, True) = True Then
                Return Retorno1
            End If

        Catch Ex As Exception
            cErro.GravaLogErro(Ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Each movement recorded for the coupon, cash date, store, till and sale GUID is processed one
    ''' by one. The loop stops at the first row that fails and returns False. Rows handled before
    ''' that failure are not undone by this method.
    ''' </summary>
    Function ContaCorrenteDeleta(ByVal strConn As String, ByVal DataCaixa As String, ByVal Cupom As String, ByVal Loja As String, ByVal Caixa As String, ByVal Deletado As Boolean, ByVal OperadorDelete As String, ByVal DataDelete As String, ByVal MotivoDelete As String, ByVal guidVendaGravar As String, Optional ByVal TelaAssinadas As Boolean = False) As Boolean

        'Rotina utilizada para atualizar o saldo da conta corrente do cliente
        'Recupera os dados que foram deletados e recalcula a conta corrente de quem pagou com a fatura
        Dim strSelect As String
        Dim rsTemp As DataSet
        Dim Cliente As String
        Dim NumeroControle As String
        Dim Entrada As String
        Dim Saida As String
        Dim ValorACobrar As String
        Try

            strSelect = "Execute Conta_Corrente_Seleciona_Registro "
            strSelect = strSelect & Formata_Numerico_Dados(Cupom)
            strSelect = strSelect & "," & Formata_Data_Dados_ST(DataCaixa)
            strSelect = strSelect & "," & Formata_Numerico_Dados(Loja)
            strSelect = strSelect & "," & Formata_Numerico_Dados(Caixa)
            strSelect = strSelect & "," & crtTextoNullo(guidVendaGravar)
            rsTemp = New DataSet
            rsTemp = RetornaDataSet(strConn, strSelect, False, True)

            Dim i As Integer = 0
            ' With no rows, j is -1, the loop does not run and the function returns True.
            Dim j As Integer = rsTemp.Tables(0).Rows.Count - 1

            For i = i To j

                ' These are reset on every row so that a DBNull column does not keep the previous
                ' row's value.
                Entrada = Nothing
                Saida = Nothing
                NumeroControle = Nothing
                Cliente = Nothing

                If Not (IsDBNull(rsTemp.Tables(0).Rows(i).Item("Entrada"))) Then
                    Entrada = CStr(rsTemp.Tables(0).Rows(i).Item("Entrada"))
                End If

                If Not (IsDBNull(rsTemp.Tables(0).Rows(i).Item("Saida"))) Then
                    Saida = CStr(rsTemp.Tables(0).Rows(i).Item("Saida"))
                End If

                If Not (IsDBNull(rsTemp.Tables(0).Rows(i).Item("N Controle"))) Then
                    NumeroControle = CStr(rsTemp.Tables(0).Rows(i).Item("N Controle"))
                End If

                If Not (IsDBNull(rsTemp.Tables(0).Rows(i).Item("Código Cliente"))) Then
                    Cliente = CStr(rsTemp.Tables(0).Rows(i).Item("Código Cliente"))
                End If

                ' The amount to reverse is exit minus entry. For example, Saida 50 and Entrada 20
                ' give 30, which is stored as the string "30".
                ValorACobrar = CDbl2(Saida) - CDbl2(Entrada)

                If Not ContaCorrenteAssinadaDelete(strConn, DataCaixa, Cupom, Loja, Deletado, OperadorDelete, DataDelete, MotivoDelete, guidVendaGravar, NumeroControle, Cliente, ValorACobrar, TelaAssinadas) Then
                    Return False
                End If

            Next

            'retornando true qndo deleta certo
            Return True

        Catch Ex As Exception
            ' The error is both shown and recorded, and the function returns False by default.
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rows whose control number is zero or not positive are skipped and reported as success.
    ''' Otherwise the movement is cancelled, and then the customer's balance is recalculated from
    ''' that record.
    ''' </summary>
    Function ContaCorrenteAssinadaDelete(ByVal strConn As String, ByVal DataCaixa As String, ByVal Cupom As String, ByVal Loja As String,
                                         ByVal Deletado As Boolean, ByVal OperadorDelete As String, ByVal DataDelete As String, ByVal MotivoDelete As String, ByVal guidVendaGravar As String, ByVal Controle As String,
                                         ByVal Cliente As String, ByVal ValorDiferenca As String, ByVal TelaAssinadas As Boolean) As Boolean

        Try

            If CDbl2(Controle) > 0 Then

                Dim strUpdate As String

                ' From the signed-accounts screen, the movement is linked to a cancellation
                ' through a procedure that returns a row. Elsewhere it is deleted through a
                ' procedure that returns no row.
                If TelaAssinadas Then
                    strUpdate = "Execute Conta_Corrente_Assinada_Vincula_Cancelamento "
                Else
                    strUpdate = "Execute Conta_Corrente_Assinada_Delete "
                End If

                strUpdate = strUpdate & Formata_Data_Dados_ST(DataCaixa)
                strUpdate = strUpdate & "," & Formata_Numerico_Dados(Cupom)
                strUpdate = strUpdate & "," & Formata_Numerico_Dados(Loja)
                strUpdate = strUpdate & "," & Formata_Booelano_Dados(Deletado)
                strUpdate = strUpdate & "," & Formata_Texto_Dados(OperadorDelete)
                strUpdate = strUpdate & "," & Formata_DataHora_Dados_ST(DataDelete)
                strUpdate = strUpdate & "," & Formata_Texto_Dados(MotivoDelete)
                ' A NULL is sent in the slot before the sale GUID so that the positional order
                ' holds.
                strUpdate += "," & crtTextoNullo(Nothing)
                strUpdate += "," & crtTextoNullo(guidVendaGravar)

                If TelaAssinadas Then
                    ' Only the cancellation-link procedure takes the current balance as an extra
                    ' argument, read through SelecionaSaldoContaCorrente.
                    strUpdate += "," & Formata_Numerico_Dados(SelecionaSaldoContaCorrente(Cliente, Loja))
                    Dim dt As DataTable = GetDataTable(strConn, strUpdate, True)
                    ' The recalculation below then starts from the CONTROLE returned for the
                    ' cancellation record instead of the original one. When the column is DBNull,
                    ' the incoming control number is kept.
                    If Not (IsDBNull(dt.Rows(0).Item("CONTROLE"))) Then
                        Controle = CStr(dt.Rows(0).Item("CONTROLE"))
                    End If
                Else
                    If Not DeletaRegistro(strConn, strUpdate, False) Then
                        Return False
                    End If
                End If

                ' Runs on both paths. It returns False if the recalculation fails, even though the
                ' cancellation or delete has already run.
                If Not ContaCorrenteUpdateSaldo(strConn, Controle, Cliente, Loja, ValorDiferenca) Then
                    Return False
                End If

            End If

            Return True

        Catch Ex As Exception
            ' On an exception the error is logged and the function returns False by default.
            cErro.GravaLogErro(Ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Passes the control number, customer, store and difference as positional arguments to the
    ''' recalculation procedure. Returns True only when the call succeeds, and False on a failed
    ''' call or an exception.
    ''' </summary>
    Function ContaCorrenteUpdateSaldo(ByVal strConn As String, ByVal nControle As String, ByVal Cliente As String, ByVal Loja As String, ByVal ValorDiferenca As String) As Boolean

        Try

            Dim strUpdate As String
            strUpdate = "Execute Conta_Corrente_Recalcula_Saldo "
            strUpdate = strUpdate & Formata_Numerico_Dados(nControle)
            strUpdate = strUpdate & "," & Formata_Numerico_Dados(Cliente)
            strUpdate = strUpdate & "," & Formata_Numerico_Dados(Loja)
            strUpdate = strUpdate & "," & Formata_Numerico_Dados(ValorDiferenca)

            If InserirAtualizaRegistro(strConn, strUpdate, False) = False Then
                Return False
            End If

            Return True

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

    End Function

#End Region

End Class

End Namespace
