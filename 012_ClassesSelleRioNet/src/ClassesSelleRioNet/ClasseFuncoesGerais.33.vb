' Exports a store's flagged products and its per-day sales as semicolon-separated text files for
' the Digitot integration, formats values to fixed widths for integration text layouts, and
' updates customer visit counts. The export runs two queries in order, first the menu and then the
' sales procedure, and writes every file into one folder read from the ini file. The fixed-width
' and date helpers report a size or validity problem in a message box and return an empty string
' instead of throwing, so callers must check for an empty result. Most methods catch their own
' exceptions.
Imports ElroTor
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Math
Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.DirectoryServices
Imports ECF.Bematech
Imports EmissorEletronico
Imports Util.FTP
Imports Bematech.TerminalService
Imports RenroNex.Importacao
Imports System.Reflection.MethodBase
Imports SelleRioNet.Modelo
Imports SelleRioNet.EmissorNFCe

Imports Util.Conversoes
Imports Util.FileIO
Imports Util.Registros
Imports ClassesSelleRioNet.BancoDados.Util
Imports RenroNex.Diversos
Imports ClassesSelleRioNet.Configuracoes

Imports SelleRioNetIntegracaoSocioTorcedorModels


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Integracao Digitot"

    Public Function fileDigitot(ByVal strConn As String, ByVal inicio As String, _
                        ByVal fim As String, ByVal loja As String, ByVal TemWEB As Boolean) As Boolean
        Dim ds As DataSet
        Dim VARIMPORTACAO As String
        Dim vmenu As String
        Try
            ' Starts as False so that any early exit or caught exception returns False.
            fileDigitot = False
            '*************  Monta Cardapio *************
            If Not RetornaConsulta(ds, strConn, "SELECT [Código Produto], [Nome Produto], [Preço Venda] FROM [Estoque] " & _
                            "WHERE [Integracao Digitot] = 1 AND [Loja] = " & C_numCampo(loja, False) & " ORDER BY [Código Produto]", TemWEB, True) Then
                fileDigitot = False
                Exit Function
            End If
            ' Each product becomes one line "code;name;price" ending in CRLF. A null field still
            ' leaves its empty slot, so columns keep their positions; a price of 12.5 is written
            ' as "12.50".
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i)("Código Produto")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & ds.Tables(0).Rows(i)("Código Produto") & ";"
                End If
                If IsDBNull(ds.Tables(0).Rows(i)("Nome Produto")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & ds.Tables(0).Rows(i)("Nome Produto") & ";"
                End If
                If IsDBNull(ds.Tables(0).Rows(i)("Preço Venda")) Then
                    VARIMPORTACAO = VARIMPORTACAO & vbCrLf
                Else
                    VARIMPORTACAO = VARIMPORTACAO & SubstituiVirgulaPonto(CDbl(ds.Tables(0).Rows(i)("Preço Venda")).ToString("0.00")) & vbCrLf
                End If
            Next

            ' The folder comes from the Caminho key of the Digitot section in the ini file, with a
            ' fixed default, and is created if missing. The menu file and every daily sales file
            ' go into it.
            vmenu = ReadConfig("Digitot", "Caminho", "C:\Ms\SelleRioNet\Dados\Integracao\Digitot", "C:\ms\sellerionet\sellerionet.ini")

            If Not Directory.Exists(vmenu) Then
                Directory.CreateDirectory(vmenu)
            End If

            If Not WriteFileIO(vmenu & "\Menuitem.txt", VARIMPORTACAO, True) Then
                fileDigitot = False
                Exit Function
            End If
            VARIMPORTACAO = ""
            ' The stored procedure receives the store and the start and end of the period,
            ' formatted by the shared field helpers.
            Dim vcomando As String = "Execute Digitot_Exporta_Arquivo "
            vcomando &= C_numCampo(loja, False)
            vcomando &= "," & C_dateCampo(inicio)
            vcomando &= "," & C_dateCampo(fim)
            ' The dataset from the menu query is reset before it is reused for the sales result;
            ' if the reset fails, the export stops with False.
            If Not ZeraConsulta(ds) Then
                fileDigitot = False
                Exit Function
            End If
            If Not RetornaConsulta(ds, strConn, vcomando, TemWEB, True) Then
                fileDigitot = False
                Exit Function
            End If
            ' Each sales row gives seven fields. Quantities use "0.##", so 2.5 gives "2.5" and 3
            ' gives "3"; money values always get two decimals.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If IsDBNull(ds.Tables(0).Rows(i)("Medidor Fluxo Digitot")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & ds.Tables(0).Rows(i)("Medidor Fluxo Digitot") & ";"
                End If

                If IsDBNull(ds.Tables(0).Rows(i)("Código Produto")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & ds.Tables(0).Rows(i)("Código Produto") & ";"
                End If
                If IsDBNull(ds.Tables(0).Rows(i)("Nome Produto")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & ds.Tables(0).Rows(i)("Nome Produto") & ";"
                End If

                If IsDBNull(ds.Tables(0).Rows(i)("Quantidade")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & SubstituiVirgulaPonto(CDbl(ds.Tables(0).Rows(i)("Quantidade")).ToString("0.##")) & ";"
                End If
                If IsDBNull(ds.Tables(0).Rows(i)("Valor")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & SubstituiVirgulaPonto(CDbl(ds.Tables(0).Rows(i)("Valor")).ToString("0.00")) & ";"
                End If


                If IsDBNull(ds.Tables(0).Rows(i)("Quantidade Por Preco")) Then
                    VARIMPORTACAO = VARIMPORTACAO & ";"
                Else
                    VARIMPORTACAO = VARIMPORTACAO & SubstituiVirgulaPonto(CDbl(ds.Tables(0).Rows(i)("Quantidade Por Preco")).ToString("0.##")) & ";"
                End If
                If IsDBNull(ds.Tables(0).Rows(i)("Valor Por Preco")) Then
                    VARIMPORTACAO = VARIMPORTACAO & vbCrLf
                Else
                    VARIMPORTACAO = VARIMPORTACAO & SubstituiVirgulaPonto(CDbl(ds.Tables(0).Rows(i)("Valor Por Preco")).ToString("0.00")) & vbCrLf
                End If
                ' OrElse stops the i + 1 lookup on the last row. Text is flushed whenever the next
                ' row has another Data Caixa, so rows must come grouped by date. A date that
                ' appears in two separate runs is written twice to the same file name.
                If i = ds.Tables(0).Rows.Count - 1 OrElse CDate(ds.Tables(0).Rows(i)("Data Caixa")) <> CDate(ds.Tables(0).Rows(i + 1)("Data Caixa")) Then
                    Dim v_ano As String = CDate(ds.Tables(0).Rows(i)("Data Caixa")).Year
                    Dim v_mes As String = CDate(ds.Tables(0).Rows(i)("Data Caixa")).Month.ToString("00")
                    Dim v_dia As String = CDate(ds.Tables(0).Rows(i)("Data Caixa")).Day.ToString("00")
                    Dim nomeArquivo As String
                    ' The file name is year, two-digit month and two-digit day plus ".txt", giving
                    ' one file per cash date.
                    nomeArquivo = v_ano & v_mes & v_dia & ".txt"
                    GravaArquivoTexto(vmenu & "\" & nomeArquivo, VARIMPORTACAO)
                    VARIMPORTACAO = ""
                End If
            Next
            fileDigitot = True
        Catch ex As Exception
            ' The error is shown to the user and the function returns False.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region " FUNÇÕES DE AUXILIARES DE string "

    ''' <summary>
    ''' Replaces every comma with a dot, so numbers formatted with a comma decimal separator are
    ''' written with a dot: "12,50" becomes "12.50". If an exception occurs, the result is Nothing.
    ''' </summary>
    Public Function SubstituiVirgulaPonto(ByVal Texto As String) As String
        Try
            SubstituiVirgulaPonto = Replace(Texto, ",", ".")
        Catch ex As Exception
        End Try
    End Function

#End Region


#Region " FUNÇÕES AUXILIARES DE FORMATAÇÃO "

    ''' <summary>
    ''' Nothing, an empty value, or anything CDbl2 reads as zero gives zero with the requested
    ''' decimals. Other values use FormatNumber, so the separators follow the current culture. An
    ''' exception leaves the result as Nothing.
    ''' </summary>
    Function FormataDecimal(ByVal Texto As Object, ByVal DigitsAfterDecimal As Integer) As String
        Try

            If Texto = Nothing Then
                FormataDecimal = FormatNumber(0, DigitsAfterDecimal)
                Exit Function
            ElseIf CDbl2(Texto) = Nothing Then
                FormataDecimal = FormatNumber(0, DigitsAfterDecimal)
                Exit Function
            End If
            FormataDecimal = FormatNumber(Texto, DigitsAfterDecimal)

        Catch ex As Exception
        End Try
    End Function

    Public Function FormataTxtIntegracao(ByVal Rotina As String, ByVal Campo As String, _
                                       ByVal Texto As String, ByVal Tamanho As String) As String
        Dim VARZERO As String
        Dim VARESTRUTURA As String
        FormataTxtIntegracao = ""
        Try
            Texto = Replace(Texto, vbNullChar, "")
            ' Builds a mask of Tamanho zeros; with Tamanho 5 the mask is "00000".
            For i = 1 To CInt(Tamanho)
                VARZERO = VARZERO & "0"
            Next
            If Texto = "" Then
                ' Empty input becomes all zeros of the full width.
                VARESTRUTURA = CDbl2(0).ToString(VARZERO)
            Else
                ' A value with decimals, or any text containing a comma, is reduced to its cents
                ' by dropping the comma from the two-decimal form.
                If FormataPreco(Texto) <> Int(FormataPreco(Texto)) Then
                    VARESTRUTURA = Replace(CDbl2(Texto).ToString("0.00"), ",", "")
                End If
                If InStr(Texto, ",") > 0 Then
                    VARESTRUTURA = Replace(CDbl2(Texto).ToString("0.00"), ",", "")
                End If
                ' A whole value is formatted with the all-zero mask, so it comes out as a whole
                ' number padded to Tamanho digits; the cents of a value with decimals are padded
                ' the same way, so 12,50 with Tamanho 10 gives "0000001250".
                If VARESTRUTURA = "" Then
                    VARESTRUTURA = CDbl2(Texto).ToString(VARZERO)
                Else
                    VARESTRUTURA = CDbl2(VARESTRUTURA).ToString(VARZERO)
                End If
            End If
            ' A result longer than Tamanho, such as "123456" with Tamanho 5, is rejected with a
            ' message and the function returns an empty string. The message reports the length of
            ' the input text.
            If Len(VARESTRUTURA) = Tamanho Then
                FormataTxtIntegracao = VARESTRUTURA
            Else
                MontaMsgBox("Integracao: " & Rotina & vbCr & "Campo: " & Campo & vbCr & "Tamanho aceito: " & Tamanho & vbCr & "Tamanho do Texto:" & Len(Texto), 2, Config.paf_nome)
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts only a non-empty text that IsDate recognises and returns it in the day/month/year
    ''' layout. Any rejection shows a message and returns an empty string.
    ''' </summary>
    Public Function FormataDataIntegracao(ByVal Rotina As String, ByVal Campo As String, ByVal Texto As String) As String
        Dim VARDATA As String
        FormataDataIntegracao = ""
        Try
            If Texto = "" Then
                MontaMsgBox("Integracao: " & Rotina & vbCr & "Campo: " & Campo & vbCr & "Data em branco, nao aceito !", 2, Config.paf_nome)
                Exit Function
            End If
            If Not IsDate(Texto) Then
                MontaMsgBox("Integracao: " & Rotina & vbCr & "Campo: " & Campo & vbCr & "Data invalida, nao aceito !", 2, Config.paf_nome)
                Exit Function
            End If
            ' The date is rebuilt from characters 1–2, 4–5 and the last four, so the input is
            ' expected in dd/mm/yyyy positions.
            VARDATA = Left(Texto, 2) & "/" & Mid(Texto, 4, 2) & "/" & Right(Texto, 4)
            If Len(VARDATA) = 10 Then
                FormataDataIntegracao = VARDATA
            Else
                MontaMsgBox("Integracao: " & Rotina & vbCr & "Campo: " & Campo & vbCr & "Data invalida, nao aceito !", 2, Config.paf_nome)
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Funcao Integracao Microsiga"

    ''' <summary>
    ''' Right-pads text with spaces to exactly Tamanho characters, so "ABC" with Tamanho 5 gives
    ''' "ABC  ". Text of exactly that length is returned unchanged. Longer text shows a message and
    ''' returns an empty string, as does an exception.
    ''' </summary>
    Public Function formataMicrosiga(ByVal Rotina As String, ByVal Campo As String, _
                                  ByVal Texto As String, ByVal Tamanho As String) As String
        Dim VARNUM As String
        Dim VARESTRUTURA As String = ""
        Try
            Texto = Replace(Texto, vbNullChar, "")
            If Len(Texto) > Tamanho Then
                MsgBox("Integracao: " & Rotina & vbCr & "Campo: " & Campo & vbCr & "Tamanho aceito: " & Tamanho & vbCr & "Tamanho do texto:" & Len(Texto), vbExclamation, Config.paf_nome)
                Return VARESTRUTURA
            ElseIf Len(Texto) = Tamanho Then
                VARESTRUTURA = Texto
                Return VARESTRUTURA
            End If
            VARNUM = Tamanho - Len(Texto)
            If Len(Texto) < Tamanho Then
                VARESTRUTURA = Texto & Space(VARNUM)
                Return VARESTRUTURA
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        formataMicrosiga = VARESTRUTURA
    End Function

#End Region

#Region "funcoes diversas"

    ''' <summary>
    ''' Always returns an empty string.
    ''' </summary>
    Private Function ApagaObjetoTxt() As String
        Try
            ApagaObjetoTxt = ""
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Resets RespostaInputBox to an empty string.
    ''' </summary>
    Private Sub LimpaInputPadrao()
        Try
            RespostaInputBox = ""
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "WEB"

    ''' <summary>
    ''' Reads the customers found in [Produto Local] on the local connection and, on the remote
    ''' connection, stamps their last visit with CaixaData and adds one to their visit count.
    ''' Returns True when the update succeeds or when there is no customer to update.
    ''' </summary>
    Function atualizaVisita(ByVal StringConnL As String, ByVal StringConnR As String, _
                                 ByVal CaixaData As String, ByVal WEB As Boolean, Optional tratarErro As Boolean = True) As Boolean

        atualizaVisita = False

        Try

            ' DISTINCT counts each customer once per call, however many lines it has; codes of
            ' zero or less are left out. Calling the method twice still adds two visits.
            Dim selectString As String = "SELECT DISTINCT [Código Cliente] FROM [Produto Local] WHERE [Código Cliente] > 0"
            Dim dsSelectVisita As DataSet = RetornaDataSet(StringConnL, selectString, False, True)

            If dsSelectVisita.Tables(0).Rows.Count > 0 Then

                ' The codes are joined into the IN list, so codes 7 and 12 give "IN (7,12)".
                Dim ListaCodigoClientesString As String = String.Join(",", From dataRow As DataRow In dsSelectVisita.Tables(0).Rows Select CStr(dataRow("Código Cliente")))

                selectString = "UPDATE "
                selectString &= vbTab & "[Clientes] "
                selectString &= "SET "
                selectString &= vbTab & "[Última Visita] = " & crtData(CaixaData) & ", "
                ' A null visit count is treated as 0, so the first visit stores 1.
                selectString &= vbTab & "[Visitas] = ISNULL([Visitas], 0) + 1 "
                selectString &= "WHERE "
                selectString &= " [Código Cliente] IN (" & ListaCodigoClientesString & ")"

                If DBUtil.QueryExecuteBD(StringConnR, selectString, False, True, False) Then
                    atualizaVisita = True
                Else
                    atualizaVisita = False
                End If
            Else
                atualizaVisita = True
            End If

        Catch ex As Exception
            ' When tratarErro is True the error is shown and False is returned; otherwise the
            ' exception goes to the caller.
            If tratarErro Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        End Try

    End Function
#End Region

End Class
End Namespace
