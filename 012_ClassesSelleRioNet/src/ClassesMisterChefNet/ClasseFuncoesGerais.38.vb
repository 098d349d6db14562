' Builds a transfer receipt for items moved from an origin number to a destination number, and
' either hands it to the cashier's fiscal printer as text or writes it as a spool file for a local
' or network print folder. The receipt is a header from the print ini, a body in arzE and a
' trailer in arzF, and it is written only after all three are assembled. Other methods cancel a
' split bill and format SINTEGRA fields and records: text is padded with spaces, numbers and
' quantities are zero-padded with implied decimals, and dates are reordered. The WriteFileIO
' overloads replace a file's contents and are the spool writer used by the receipt method.
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais
#Region "Transferencia de Item"
    ''' <summary>
    ''' Returns True when the receipt was spooled or its ECF text was prepared, and also when the
    ''' ECF path is chosen with ECF_OK False, in which case nothing is prepared. It returns False if
    ''' the ini header is empty, the cut character can't be loaded, ValidaImpressao rejects printing
    ''' or the spool write fails. After an exception it shows the message and returns whatever
    ''' imprimiu held at that point.
    ''' </summary>
    Public Function ImprimeTransfereProduto(ByVal StringConnL As String, ByVal OrigemNumero As String, ByVal TelaTP As String, ByVal NomePonto As String, ByVal arqINI As String, ByVal Operador As String, ByVal Terminal As String, ByVal arzCompleto As Boolean, ByVal NumeroDestino As String, ByVal arzCount As String, ByVal ECF_OK As Boolean) As Boolean
        Dim SQL As String
        Dim DSTP As DataSet
        Dim PalavraCabecalho As String
        Dim arzF As String
        Dim arzE As String
        Dim arzT As String
        Dim arzQTDE As String
        Dim arzPRECO As String
        Dim NomePC As String
        Dim PastaDestino As String
        Dim numero_spool As String
        Dim caminho_spool As String
        Dim imprimiu As Boolean = False

        Try
            ' An empty header means the ini for this point and terminal couldn't be read, so the
            ' font is not loaded and the function ends with False.
            PalavraCabecalho = MontaCabecalhoArquivoImpressao(arqINI, NomePonto, Terminal)

            If PalavraCabecalho <> "" Then
                CarregaFonteImpressao(StringConnL, NomePonto, arqINI, Terminal)
            Else
                MsgBox("Erro ao ler arquivo " & arqINI & " de impressão do ponto: " & NomePonto, MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' When the receipt goes to the ECF, a blank line is placed before the first separator.
            If VerificaImprimirECF(False) = False Then
                arzE = arzE & Normal & "========================================" & vbNewLine
            Else
                arzE = arzE & Normal & Space(1) & vbNewLine
                arzE = arzE & Normal & "========================================" & vbNewLine
            End If

            ' arzCompleto False gives a single-item title; when True, TelaTP chooses the table or
            ' card title, matched without regard to case.
            If arzCompleto = False Then
                arzE = arzE & Normal & "         TRANSFERENCIA DE ITEM         " & vbNewLine
            Else
                If UCase(TelaTP) = "MESA" Then
                    arzE = arzE & Normal & "          TRANSFERENCIA DE MESA         " & vbNewLine
                Else
                    arzE = arzE & Normal & "         TRANSFERENCIA DE CARTAO        " & vbNewLine
                End If
            End If
            arzE = arzE & Normal & "========================================" & vbNewLine
            arzE = arzE & Expandido & "Origem : " & Meio(OrigemNumero, 1, 13) & vbNewLine
            arzE = arzE & Expandido & "Destino: " & Meio(NumeroDestino, 1, 8) & vbNewLine
            arzE = arzE & Normal & "Operador: " & Meio(Operador, 1, 28) & vbNewLine
            arzE = arzE & Normal & Format(Now(), "dd/MM/yyyy HH:mm") & vbNewLine
            arzE = arzE & Normal & "========================================" & vbNewLine
            arzE = arzE & Normal & "PRODUTO        QTDE VALOR UN.      VALOR" & vbNewLine
            arzE = arzE & Normal & "========================================" & vbNewLine

            SQL = "Execute Item_Transferido_Selecionar_Impresso "
            SQL = SQL & crtNumero(OrigemNumero) ' TRAZ AS TRANSFERENCIAS SEPARADAS
            SQL = SQL & "," & crtNumero(NumeroDestino) ' PARA PODER IMPRIMIR AS BAIXAS
            SQL = SQL & "," & crtBooleano(False)

            DSTP = New DataSet
            DSTP = RetornaDataSet(StringConnL, SQL, False, True)

            ' Name, quantity and price are not reset between rows, so a null column reuses the
            ' previous row's value. The line total is price times quantity, e.g. quantity 2 at
            ' 3.50 prints 7.00. The column widths 12+7+10+11 add up to 40, the same width as the
            ' separator lines.
            For Contador As Integer = 0 To DSTP.Tables(0).Rows.Count - 1
                If IsDBNull(DSTP.Tables(0).Rows(Contador).Item("Nome Produto")) = False Then
                    arzT = crtTextoFixo(DSTP.Tables(0).Rows(Contador).Item("Nome Produto"), 12, 1)
                End If

                If IsDBNull(DSTP.Tables(0).Rows(Contador).Item("Quantidade")) = False Then
                    arzQTDE = DSTP.Tables(0).Rows(Contador).Item("Quantidade")
                End If

                If IsDBNull(DSTP.Tables(0).Rows(Contador).Item("Preço")) = False Then
                    arzPRECO = DSTP.Tables(0).Rows(Contador).Item("Preço")
                End If

                arzE = arzE & Normal & arzT & _
                crtTextoFixo(FormataQTDE(arzQTDE), 7, 3) & _
                crtTextoFixo(FormataPreco(arzPRECO), 10, 3) & _
                crtTextoFixo(FormataPreco(CDbl2(arzPRECO) * CDbl2(arzQTDE)), 11, 3) & vbNewLine
            Next
            arzE = arzE & Normal & "========================================" & vbNewLine
            arzE = arzE & Normal & Space(1) & vbNewLine
            arzE = arzE & Normal & Space(1) & vbNewLine
            arzE = arzE & Normal & Space(1) & vbNewLine
            arzE = arzE & Normal & "Assinatura:__________________________" & vbNewLine
            arzE = arzE & Normal & Space(1) & vbNewLine
            arzE = arzE & Normal & "=============BEMATECH MISTERCHEF==" & vbNewLine

            ' arzF is a trailer of lines prefixed 997, 998 and 999 that is written after the body
            ' in the spool file. The 997 advance line is added only when the receipt is not going
            ' to the ECF.
            If VerificaImprimirECF(False) = False Then
                arzF = arzF & "997" & MontaAvancoArquivoImpressao(arqINI, NomePonto, Terminal) & vbNewLine
            End If

            ' A cut setting of "1" looks up the "Corte Parcial" character for the configured
            ' printer model in ImpressoraCaracteres; Retorno1 is read only after that lookup
            ' succeeds. A failed lookup ends the function with False.
            If MontaCorteArquivoImpressao(arqINI, NomePonto, Terminal) = "1" Then
                If ProcuraCampos1("Corte Parcial", StringConnL, "ImpressoraCaracteres " & crtTexto(MontaModeloArquivoImpressao(arqINI, NomePonto, Terminal)), False) Then
                    arzF = arzF & "998" & Retorno1 & vbNewLine
                Else
                    MsgBox("Erro ao carregar o caracter de corte !", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Function
                End If
            End If
            arzF = arzF & "999"

            ' Cleared so text from an earlier receipt is not left behind when the spool path runs
            ' or the ECF path returns early.
            TextoCaixaECF = Nullo

            'IMPRIME NA IMPRESSORA DO CAIXA
            If VerificaImprimirECF(False) = True And InStr(UCase(arqINI), "MISTERCHEFNET.INI") <> 0 Then
                ' The ECF path needs ECF printing enabled and an ini path containing
                ' MISTERCHEFNET.INI, compared in upper case. With ECF_OK False it reports success
                ' without setting TextoCaixaECF.
                If ECF_OK = False Then
                    imprimiu = True
                    Return imprimiu
                End If
                ' Only the body arzE is converted for the ECF and kept in TextoCaixaECF; the ini
                ' header and the arzF trailer are not used on this path.
                TextoCaixaECF = ExpandidoECF(Config.Config_Perifericos_Modelo_ECF, arzE, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
                imprimiu = True
            Else
                ' The spool name is the PC name followed by the next control number, e.g. PC
                ' CAIXA1 with number 15 gives CAIXA115.txt. It goes to C:\Ms\Spool when the
                ' trimmed, upper-cased destination equals this PC's name; otherwise it goes to
                ' that machine's Spool share.
                NomePC = Config.ConsultaNomePC
                PastaDestino = MontaDestinoArquivoImpressao(arqINI, NomePonto, Terminal)
                numero_spool = ControleImpressaoRetornaNumero(NomePC)
                If Trim(UCase(PastaDestino)) = Config.ConsultaNomePC Then
                    caminho_spool = "C:\Ms\Spool\" & NomePC & numero_spool & ".txt"
                Else
                    caminho_spool = "\\" & PastaDestino & "\Spool\" & NomePC & numero_spool & ".txt"
                End If

                ' If ValidaImpressao returns False, no file is written and the function returns
                ' False without a message.
                If ValidaImpressao(True) Then
                    ' The spool file holds the header, then the body, then the trailer, and any
                    ' file already at that path is replaced.
                    If WriteFileIO(caminho_spool, PalavraCabecalho & arzE & arzF, True) Then
                        imprimiu = True
                    Else
                        MsgBox("Erro ao tentar imprimir no computador: " & PastaDestino & vbCr & MENSAGEM_ERRO, MsgBoxStyle.Critical, Config.paf_nome)
                        Exit Function
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return imprimiu
    End Function
#End Region

#Region "Fecha Parcial"
    ''' <summary>
    ''' Returns the result of running Divide_Cupom_Cancela for the table number; after an exception
    ''' it shows the message and returns False.
    ''' </summary>
    Public Function CancelaDivideCupomGeral(StringConnR As String, ByVal arzMesa As String) As Boolean

        Try
            If QueryExecuteBD(StringConnR, "Execute Divide_Cupom_Cancela " & crtNumero(arzMesa), False, True, False) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try

    End Function
#End Region

#Region "SINTEGRA"
    ''' <summary>
    ''' Returns False as soon as the text contains any of / - = . or , and True otherwise, e.g.
    ''' "12.345" gives False and "12345" gives True. InStr returns a position, and any non-zero
    ''' position counts as True.
    ''' </summary>
    Public Function VerificarCaracteres(ByVal Texto As String) As Boolean
        Dim bolRetorna As Boolean = False

        Try

            If InStr(Texto, "/") Then
                bolRetorna = False
                Exit Function
            End If

            If InStr(Texto, "-") Then
                bolRetorna = False
                Exit Function
            End If

            If InStr(Texto, "=") Then
                bolRetorna = False
                Exit Function
            End If

            If InStr(Texto, ".") Then
                bolRetorna = False
                Exit Function
            End If

            If InStr(Texto, ",") Then
                bolRetorna = False
                Exit Function
            End If

            If IsNumeric(Texto) = False Then
                If InStr(Texto, "/") Then
                    bolRetorna = False
                    Exit Function
                End If

            End If

            bolRetorna = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return bolRetorna
    End Function
    ''' <summary>
    ''' Removes / - = . and , and returns the result in upper case, e.g. "12.345.678-9" becomes
    ''' "123456789". With IE True, the words ISENTA and ISENTO are removed as well, and a result
    ''' left empty becomes "ISENTO". The Finally block runs after every Exit Try, so Nothing or
    ''' blank input with IE True also returns "ISENTO".
    ''' </summary>
    Public Function StringClearAll(ByVal Texto As String, ByVal IE As Boolean) As String
        'IE = Isenta e Não incidente
        Dim strTextoPadrao As String = ""

        Try

            If Texto = Nothing Then
                strTextoPadrao = ""
                Exit Try
            End If

            If Trim(Texto) = "" Then
                strTextoPadrao = ""
                Exit Try
            End If

            Texto = Replace(Texto, "/", "", 1, -1, CompareMethod.Binary)
            Texto = Replace(Texto, "-", "", 1, -1, CompareMethod.Binary)
            Texto = Replace(Texto, "=", "", 1, -1, CompareMethod.Binary)
            Texto = Replace(Texto, ".", "", 1, -1, CompareMethod.Binary)
            Texto = Replace(Texto, ",", "", 1, -1, CompareMethod.Binary)

            If Trim(Texto) <> "" And IE = True Then
                ' The text is upper-cased before each replace, so the binary comparison still
                ' matches any letter case of the word.
                Texto = Replace(UCase(Texto), "ISENTA", "", 1, -1, CompareMethod.Binary)
                Texto = Replace(UCase(Texto), "ISENTO", "", 1, -1, CompareMethod.Binary)
            End If

            If Trim(Texto) = "" Then
                strTextoPadrao = Texto
                Exit Try
            End If

            strTextoPadrao = UCase(Texto)

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Trim(Texto) = "" And IE = True Then
                strTextoPadrao = "ISENTO"
            End If
        End Try
        Return strTextoPadrao
    End Function
    ''' <summary>
    ''' Pads the text on the right with spaces to Tamanho characters, e.g. "ABC" with 5 gives "ABC
    ''' ". Text longer than Tamanho raises a warning and returns an empty string. Tamanho arrives as
    ''' a string and is converted implicitly in each comparison and subtraction.
    ''' </summary>
    Public Function SintegraCampoString(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String) As String
        Dim strTextoPadrao As String = ""
        Dim arzTamanho As String

        Try

            ' Null characters are removed before the length checks so they are not counted toward
            ' the field width.
            Texto = Replace(Texto, vbNullChar, "", 1, -1, CompareMethod.Binary)

            If Len(Texto) > Tamanho Then
                Me.MontaMsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Tamanho aceito: " & Tamanho & vbCr & _
                       "Tamanho do texto:" & Len(Texto), 2, Config.paf_nome)
                Return strTextoPadrao
            End If

            If Len(Texto) = Tamanho Then
                strTextoPadrao = Texto
                Return strTextoPadrao
            End If

            arzTamanho = Tamanho - Len(Texto)

            If Len(Texto) < Tamanho Then
                strTextoPadrao = Texto & Space(arzTamanho)
                Return strTextoPadrao
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return strTextoPadrao
    End Function

    ''' <summary>
    ''' Returns the value zero-padded to Tamanho digits, with two implied decimals when the value
    ''' has a fraction or a comma. With a comma decimal separator, "12,5" at width 12 becomes 12,50,
    ''' then 1250, then 000000001250. A whole value such as "100" becomes 000000000100. Empty input
    ''' gives all zeros.
    ''' </summary>
    Public Function SintegraCampoNumero(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String) As String
        Dim strTextoPadrao As String = ""
        Dim basformato As String

        Try

            Texto = Replace(Texto, vbNullChar, "", 1, -1, CompareMethod.Binary)

            'Forma o formato do campo
            For i As Integer = 1 To Tamanho
                ' The format mask is Tamanho zeros, so ToString pads the number to that width with
                ' leading zeros.
                basformato = basformato & "0"
            Next

            If Texto = "" Then
                strTextoPadrao = C_dblCampo(0).ToString(basformato)
            Else

                If FormataPreco(Texto) <> Int(FormataPreco(Texto)) Then
                    strTextoPadrao = Replace(C_dblCampo(Texto).ToString("0.00"), ",", "", 1, -1, CompareMethod.Binary)
                End If

                If InStr(Texto, ",") > 0 Then
                    strTextoPadrao = Replace(C_dblCampo(Texto).ToString("0.00"), ",", "", 1, -1, CompareMethod.Binary)
                End If

                If strTextoPadrao = "" Then
                    strTextoPadrao = C_dblCampo(Texto).ToString(basformato)
                Else
                    strTextoPadrao = C_dblCampo(strTextoPadrao).ToString(basformato)
                End If

            End If

            ' A result wider than the field is reported and replaced by all zeros at the field
            ' width.
            If Len(strTextoPadrao) > Tamanho Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Tamanho aceito: " & Tamanho & vbCr & _
                       "Tamanho do texto:" & Len(strTextoPadrao), MsgBoxStyle.Exclamation, Config.paf_nome)
                strTextoPadrao = C_dblCampo(0).ToString(basformato)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return strTextoPadrao
    End Function

    ''' <summary>
    ''' Works like SintegraCampoNumero but keeps three implied decimals, e.g. "2,5" at width 6
    ''' becomes 2,500, then 2500, then 002500. An oversized result is reported and returned as all
    ''' zeros.
    ''' </summary>
    Public Function SintegraCampoQtde(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String, ByVal Tamanho As String) As String
        Dim strTextoPadrao As String = ""
        Dim basformato As String

        Try

            Texto = Replace(Texto, vbNullChar, "", 1, -1, CompareMethod.Binary)

            'Forma o formato do campo
            For i As Integer = 1 To Tamanho
                basformato = basformato & "0"
            Next

            If Texto = "" Then
                strTextoPadrao = C_dblCampo(0).ToString(basformato)
            Else

                If FormataPreco(Texto) <> Int(FormataPreco(Texto)) Then
                    strTextoPadrao = Replace(C_dblCampo(Texto).ToString("0.000"), ",", "", 1, -1, CompareMethod.Binary)
                End If

                If InStr(Texto, ",") > 0 Then
                    strTextoPadrao = Replace(C_dblCampo(Texto).ToString("0.000"), ",", "", 1, -1, CompareMethod.Binary)
                End If

                If strTextoPadrao = "" Then
                    strTextoPadrao = C_dblCampo(Texto).ToString(basformato)
                Else
                    strTextoPadrao = C_dblCampo(strTextoPadrao).ToString(basformato)
                End If

            End If

            If Len(strTextoPadrao) > Tamanho Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Tamanho aceito: " & Tamanho & vbCr & _
                       "Tamanho do texto:" & Len(strTextoPadrao), MsgBoxStyle.Exclamation, Config.paf_nome)
                Return C_dblCampo(0).ToString(basformato)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return strTextoPadrao
    End Function
    ''' <summary>
    ''' Expects day, month and year in dd/MM/yyyy positions and returns them as yyyyMMdd by reading
    ''' the last four characters, then characters 4 and 5, then the first two. Missing or
    ''' unparseable input is reported and returns an empty string.
    ''' </summary>
    Public Function SintegraCampoData(ByVal Registro As String, ByVal Campo As String, ByVal Texto As String) As String
        'Procedure padrão para Sintegra
        Dim strTextoPadrao As String = ""

        Try

            If Texto = Nothing Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Data em branco, nao aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return strTextoPadrao
            End If

            If Texto = "" Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Data em branco, nao aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return strTextoPadrao
            End If

            If IsDate(Texto) = False Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Data invalida, nao aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return strTextoPadrao
            End If

            strTextoPadrao = Microsoft.VisualBasic.Right(Texto, 4) & Mid(Texto, 4, 2) & Microsoft.VisualBasic.Left(Texto, 2)

            ' A reordered value that is not exactly 8 characters is reported and returned as
            ' "00000000".
            If Len(strTextoPadrao) <> 8 Then
                MsgBox("Registro: " & Registro & vbCr & _
                       "Campo: " & Campo & vbCr & _
                       "Data inválida, não aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                strTextoPadrao = "00000000"
                Return strTextoPadrao
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return strTextoPadrao
    End Function
    ''' <summary>
    ''' Builds one 60A record body: a 4-character tax code, a 12-digit value with two implied
    ''' decimals and 79 spaces, 95 characters in all. A zero value returns an empty string, so no
    ''' record is produced for it.
    ''' </summary>
    Public Function SintegraRegistro60A(ByVal ST As String, ByVal Valor As String) As String
        'Procedure padrão para Sintegra
        Dim strTextoPadrao As String = ""
        Dim arzST As String

        Try

            If CDbl2(Valor) = 0 Then
                strTextoPadrao = ""
                Return strTextoPadrao
            End If

            Select Case ST
                Case "Substituicao Tributaria"
                    arzST = "F   "
                Case "Descontos"
                    arzST = "DESC"
                Case "Cancelamentos"
                    arzST = "CANC"
                Case "Acrescimos"
                    arzST = "ACRE"
                Case "Isentas"
                    arzST = "I   "
                Case "Nao Incidente"
                    arzST = "N   "
                Case "ISS"
                    arzST = "ISS "
                ' Any other ST is taken as a rate, e.g. 18 is formatted as 18,00 and becomes 1800
                ' in four digits.
                Case Else
                    arzST = C_dblCampo(ST).ToString("00.00")
                    arzST = SintegraCampoNumero("Registro60A", "Formato Tributo", arzST, 4)
            End Select

            strTextoPadrao = strTextoPadrao + SintegraCampoString("Tipo 60A", "TRIBUTO", arzST, 4)
            strTextoPadrao = strTextoPadrao + SintegraCampoNumero("Tipo 60A", "VALOR TRIBUTO", C_dblCampo(Valor).ToString("0.00"), 12)
            strTextoPadrao = strTextoPadrao + SintegraCampoString("Tipo 60A", "BRANCOS", "", 79)


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
        End Try
        Return strTextoPadrao
    End Function
#End Region

#Region "ARQUIVO I/O"
    'permite apenas gravar
    Public Function WriteFileIO(ByVal file As String, ByVal texto As String, Optional ByVal comQuebra As Boolean = True) As Boolean
        ' Returns True after the text is written, with a line break added at the end when
        ' comQuebra is True. On failure it calls KeyBloqueado(False), logs the error with the file
        ' name and returns False.
        Dim arzClassesMisterChefNet As System.IO.StreamWriter

        Try
            ' The existing file is deleted before the writer opens, so the file is always
            ' rewritten, never appended to.
            With New IO.FileInfo(file)
                If .Exists Then
                    .Delete()
                End If
            End With
            arzClassesMisterChefNet = New System.IO.StreamWriter(file)
            If comQuebra Then
                arzClassesMisterChefNet.WriteLine(texto)
            Else
                arzClassesMisterChefNet.Write(texto)
            End If

            Return True
        Catch ex As Exception
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, file, True)
        Finally
            ' Closing in Finally flushes the text and releases the file; it also runs after Return
            ' True, and it is skipped when the writer was never created.
            If Not arzClassesMisterChefNet Is Nothing Then
                arzClassesMisterChefNet.Close()
            End If
        End Try

        Return False
    End Function
    ''' <summary>
    ''' StringBuilder overload with the same replace-then-write behaviour, except that on failure it
    ''' neither calls KeyBloqueado nor passes the file name to the error log.
    ''' </summary>
    Public Function WriteFileIO(ByVal file As String, ByVal texto As System.Text.StringBuilder, Optional ByVal comQuebra As Boolean = True) As Boolean
        Dim arzClassesMisterChefNet As System.IO.StreamWriter

        Try
            With New IO.FileInfo(file)
                If .Exists Then
                    .Delete()
                End If
            End With
            arzClassesMisterChefNet = New System.IO.StreamWriter(file)
            If comQuebra Then
                arzClassesMisterChefNet.WriteLine(texto)
            Else
                arzClassesMisterChefNet.Write(texto)
            End If
            Return True
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", True)
        Finally
            If arzClassesMisterChefNet IsNot Nothing Then
                arzClassesMisterChefNet.Close()
            End If
        End Try
        Return False
    End Function
#End Region

End Class
End Namespace
