' Gathers general routines for a point-of-sale back office. They format elapsed seconds, check a
' date-derived password, and register or release the fiscal printer (ECF) row for this PC. Others
' record table transfers and item cancellations, look up postal codes, seed a Corporation ini file
' with defaults, block cards, settle associate accounts and publish a Corporation status row. Most
' routines build a stored-procedure or SQL string, run it through a DBUtil or
' InserirAtualizaRegistro call and return True only when that succeeds. Exceptions are caught and
' shown by MsgBox or by MontaMsgErro plus MontaInsertErro, leaving the result False.
Imports System.IO
Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Turns a count of seconds into "HH:MM:SS" by whole division: 3725 gives Horas 1, 125 left,
    ''' Minutos 2, Segundos 5, so "01:02:05". Hours are not wrapped at 24, and the "00" format only
    ''' pads, so 360000 seconds gives "100:00:00".
    ''' </summary>
    Public Function ConverteEmHora(ByVal Texto As Integer) As String
        Dim Horas As Integer
        Dim Minutos As Integer
        Dim Segundos As Integer
        Dim Hora As String

        Hora = "00:00:00"

        Try

            ' Zero short-circuits straight to the default text without doing the arithmetic.
            If Converters.CDbl2(Texto) = 0 Then
                Hora = "00:00:00"
                Return Hora
            End If

            Horas = Int(Texto / 3600)

            ' Minutos first holds the seconds left after whole hours and is then reduced to whole
            ' minutes by the next line.
            Minutos = Texto - Horas * 3600
            Minutos = Int(Minutos / 60)

            Segundos = Texto - Horas * 3600 - Minutos * 60

            Hora = Converters.CDbl2(Horas).ToString("00") & ":" & _
                   Converters.CDbl2(Minutos).ToString("00") & ":" & _
                   Converters.CDbl2(Segundos).ToString("00")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Hora

    End Function

    ''' <summary>
    ''' Accepts either a code rebuilt from today's date or one fixed string. Any exception is shown
    ''' and the result stays False.
    ''' </summary>
    Public Function RetornaMasterPassword(ByVal Password As String) As Boolean
        Dim Master1 As String
        Dim Dia As String
        Dim Mes As String
        Dim Primeiro As String
        Dim ANO As String

        RetornaMasterPassword = False

        Try

            ' The two-digit year text from Mid is converted to a number by the addition, so this
            ' is (day + month + two-digit year) * 7, stored as text; a sum of 20 gives "140".
            Primeiro = (Now.Day + Now.Month + Mid(Now.Year, 3, 2)) * 7
            ' Takes the last two characters of Primeiro ("140" gives "40"). The smallest possible
            ' sum, 2, still gives a two-character "14", so the start position is never below 1.
            Dia = Mid(Primeiro, Primeiro.Length - 1, 2)
            Mes = Mid(Now.Year, 3, 2)
            ANO = Now.Month.ToString("00")

            ' The code is those two digits, then the two-digit year held in Mes, then the
            ' two-digit month held in ANO, then the two-digit day: eight characters in all.
            Master1 = Dia & Mes & ANO & Now.Day.ToString("00")

            If Password = Master1 Or Password = "<SENHA_MESTRE>" Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetornaMasterPassword

    End Function

    ''' <summary>
    ''' Registers this PC's fiscal printer for the configured movement date, with both the delete
    ''' and the insert step enabled. The result is True only when ColocaECFemUso succeeds.
    ''' </summary>
    Public Function ColocaECFemUso_PADRAO() As Boolean
        Dim StringConexao As String
        ColocaECFemUso_PADRAO = False
        ' Offline terminals use the local database connection; online ones use the main one.
        If Not TerminalOffLine Then
            StringConexao = Config.ConexaoDados
        Else
            StringConexao = Config.ConexaoDadosLocal
        End If
        Try

            If Not ColocaECFemUso(StringConexao, Config.Config_Data_Movimento_ECF, True, True) Then Exit Function

            ColocaECFemUso_PADRAO = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Makes sure the ECF-in-use row for this PC carries a date on or after DayECF. It reads the
    ''' current row and, when needed, replaces it. TemDel and TemIRT let callers skip the delete or
    ''' the insert.
    ''' </summary>
    Public Function ColocaECFemUso(ByVal StringConexao As String, ByVal DayECF As String, ByVal TemDel As Boolean, ByVal TemIRT As Boolean) As Boolean

        ColocaECFemUso = False
        Try

            ' CampoOptional runs the select for this PC's name and leaves the value in Retorno1,
            ' which the next test reads; the order matters because Retorno1 is shared state.
            If Not CampoOptional(StringConexao, "Execute ECFs_em_Uso_Select " & C_strCampo(Config.ConsultaNomePC()), False, True, "Data Movimento ECF") Then Exit Function

            '***Novo - Dia em Aberto***'
            If Not (Trim(Retorno1) <> "" AndAlso IsDate(Retorno1) AndAlso CType(Retorno1, Date) >= CType(DayECF, Date)) Then

                If TemDel Then
                    ' The old row is deleted before the insert so the PC ends with a single row
                    ' carrying DayECF.
                    If Not ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, "Execute ECFs_em_Uso_Delete " & C_strCampo(Config.ConsultaNomePC()), False, True, False) Then Exit Function
                End If

                If TemIRT Then
                    If Not ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, "Execute ECFs_em_Uso_Insert " & C_strCampo(Config.ConsultaNomePC()) & "," & C_dateCampo(DayECF), False, True, False) Then Exit Function
                End If

            End If

            ColocaECFemUso = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Releases the ECF row of the named cash register. An ini key chooses between deleting the row
    ''' and updating it. Returns True only when the chosen statement succeeds.
    ''' </summary>
    Public Function SomaECFemUso(ByVal StringConexao As String, ByVal NomeCaixa As String) As Boolean

        SomaECFemUso = False
        Try
            Dim sqlExecuta As String
            'Solicitado dia 13/02/2009
            Dim CONTROLA_MODO_MESA As Boolean
            ' Missing key defaults to "1", so without configuration the row is deleted.
            CONTROLA_MODO_MESA = CBool2(ConfigFile.Ler("ECF", "Deleta ECF em Uso", "1", ConfigFile.file))

            If CONTROLA_MODO_MESA Then
                sqlExecuta = "Execute ECFs_em_Uso_Delete " & C_strCampo(NomeCaixa)
            Else
                sqlExecuta = "Execute ECFs_em_Uso_Update " & C_strCampo(NomeCaixa)
            End If

            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, sqlExecuta, False, True, False) Then
                SomaECFemUso = True
            Else
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Records a product moved from table Origem to table Destino. The record always goes to the
    ''' local database; for states SC and AL, or when comTempECF is set, it also goes to the ECF
    ''' database.
    ''' </summary>
    Public Function TransferenciaInsertProduto(ByVal ConnR As String, ByVal Origem As String, ByVal Destino As String, ByVal Codigo As String, ByVal Quantidade As String, _
    ByVal Preco As String, ByVal dtHora As String, ByVal Periodo As String, ByVal Operador As String, ByVal Loja As String, ByVal Gravar_em_Moviment _
    As Boolean, ByVal dtCaixa As String, ByVal Caixa As String, ByVal Sequencia As String, ByVal TemWEB As Boolean, ByVal UF As String, _
    ByVal ConnL As String, ByVal Produto As String, Optional ByVal arzImpresso As Boolean = False, Optional ByVal guidVendaGravar As String = Nothing) As Boolean

        TransferenciaInsertProduto = False
        Try

            Dim strSQL1 As String
            ' The local procedure receives the full argument set, including the movement flag,
            ' product name, printed flag and sale GUID. crtTextoNullo is used for the GUID because
            ' it is optional.
            strSQL1 = "Execute Transferencia_Mesa_Local_Insert "
            strSQL1 += crtNumero(Origem)
            strSQL1 += "," & crtNumero(Destino)
            strSQL1 += "," & crtNumero(Codigo)
            strSQL1 += "," & crtNumero(Quantidade)
            strSQL1 += "," & crtNumero(Preco)
            strSQL1 += "," & crtdtHora(dtHora)
            strSQL1 += "," & crtNumero(Periodo)

            strSQL1 += "," & crtTexto(Operador)

            strSQL1 += "," & crtNumero(Loja)
            strSQL1 += "," & crtBooleano(Gravar_em_Moviment)
            strSQL1 += "," & crtData(dtCaixa)
            strSQL1 += "," & crtNumero(Caixa)
            strSQL1 += "," & crtNumero(Sequencia)

            strSQL1 += "," & crtTexto(Produto)
            strSQL1 += "," & crtBooleano(arzImpresso)
            strSQL1 += "," & crtTextoNullo(guidVendaGravar)

            ' A local failure returns False before any ECF write is tried.
            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, strSQL1, TemWEB, True, False) Then
                TransferenciaInsertProduto = True
            Else
                TransferenciaInsertProduto = False
                Exit Function
            End If

            ' The ECF copy omits Gravar_em_Moviment, Produto, arzImpresso and the GUID. If it
            ' fails, the local row already written is not undone here, yet the function returns
            ' False.
            If UF = "SC" Or UF = "AL" Or comTempECF Then
                Dim strSQL2 As String
                strSQL2 = "Execute Transferencia_Mesa_ECF_Insert "
                strSQL2 += crtNumero(Origem)
                strSQL2 += "," & crtNumero(Destino)
                strSQL2 += "," & crtNumero(Codigo)
                strSQL2 += "," & crtNumero(Quantidade)
                strSQL2 += "," & crtNumero(Preco)
                strSQL2 += "," & crtdtHora(dtHora)
                strSQL2 += "," & crtNumero(Periodo)

                strSQL2 += "," & crtTexto(Operador)

                strSQL2 += "," & crtNumero(Loja)
                strSQL2 += "," & crtData(dtCaixa)
                strSQL2 += "," & crtNumero(Caixa)
                strSQL2 += "," & crtNumero(Sequencia)

                If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnR, strSQL2, TemWEB, True, False) Then
                    TransferenciaInsertProduto = True
                    Exit Function
                Else
                    TransferenciaInsertProduto = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Records a cancelled item for the fiscal printer as one stored-procedure call on the local or
    ''' main database. The choice follows FTPFlexivel.ComCLS.TerminalOffLine.
    ''' </summary>
    Public Function ProdutoCancelamentoECF(ByVal StringConnR As String, ByVal arzMesa As String, _
                                     ByVal Codigo As String, ByVal Produto As String, _
                                     ByVal Quantidade As String, ByVal Preco As String, _
                                     ByVal HoraExclusao As String, ByVal Delivery As Boolean, _
                                     ByVal CupomEntrega As String, _
                                     ByVal guidVendaGravar As String) As Boolean

        Dim strStringConexao As String
        ProdutoCancelamentoECF = False
        If FTPFlexivel.ComCLS.TerminalOffLine Then
            strStringConexao = Config.ConexaoDadosLocal
        Else
            strStringConexao = Config.ConexaoDados
        End If

        Try
            Dim strSQL2 As String
            strSQL2 = "Execute Produtos_Insert_Cancelamento_ECF "
            strSQL2 += crtNumero(arzMesa)
            strSQL2 += "," & crtNumero(Codigo)
            strSQL2 += "," & crtTexto(Produto)
            strSQL2 += "," & crtNumero(Quantidade)
            strSQL2 += "," & crtNumero(Preco)
            strSQL2 += "," & crtdtHora(HoraExclusao)
            strSQL2 += "," & crtBooleano(Delivery)
            strSQL2 += "," & crtNumero(CupomEntrega)
            ' guidVendaGravar may be Nothing; crtTextoNullo is used so it is passed as a null
            ' value.
            strSQL2 += "," & crtTextoNullo(guidVendaGravar)

            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(strStringConexao, strSQL2, False, True, False) Then
                ProdutoCancelamentoECF = True
            Else
                ProdutoCancelamentoECF = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets the shared BNF number, series and subseries so the next document starts with none
    ''' set. Errors are ignored.
    ''' </summary>
    Public Sub CleanAtualTxtBNF()

        Try
            NumeroBNF = Nothing
            SerieBNF = Nothing
            SubserieBNF = Nothing
        Catch ex As Exception
            'uso interno
        End Try

    End Sub

#Region "Importar IP"

    ''' <summary>
    ''' Runs the postal code search by index and reads seven named fields; the last three field
    ''' slots are left blank. Returns True when ProcuraCampos finds data.
    ''' </summary>
    Public Function ProcuraCEPIndex(ByVal Conn As String, ByVal Contador As String) As Boolean
        Dim SQL_Busca As String
        ProcuraCEPIndex = False
        Try

            ' SQL_Busca starts as Nothing; concatenation treats it as empty, so the text begins
            ' with the Execute.
            SQL_Busca += "Execute CEP_Busca_Index "
            SQL_Busca += Formata_Texto_Dados(Contador)

            If ProcuraCampos("BAIRRO", "TIPO", "NOME_RUA", "CIDADE", "UF", "Taxa de Entrega", "CEP", "", "", "", Conn, SQL_Busca, False) Then
                ProcuraCEPIndex = True
            Else
                ProcuraCEPIndex = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a 19-character string with "-" at positions 10 and 15, counted from 1
    ''' as Mid does; a value such as "AAAA-BBBB-CCCC-DDDD" passes. A Nothing argument throws, the
    ''' error is swallowed and the result is False.
    ''' </summary>
    Public Function FormatoNovoHD(ByVal HD As String) As Boolean

        FormatoNovoHD = False

        Try

            If HD.Length <> 19 Then
                FormatoNovoHD = False
                Exit Function
            End If

            ' A dash here sets True, but the later checks overwrite the value, so the result
            ' depends on positions 10 and 15.
            If Mid(HD, 5, 1) = "-" Then FormatoNovoHD = True
            If Mid(HD, 10, 1) = "-" Then
                FormatoNovoHD = True
            Else
                FormatoNovoHD = False
                Exit Function
            End If
            If Mid(HD, 15, 1) = "-" Then
                FormatoNovoHD = True
            Else
                FormatoNovoHD = False
                Exit Function
            End If

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Creates the Corporation ini with defaults when it is missing. Returns True even if creating
    ''' it failed, since ConfigCorporartion's result is not checked.
    ''' </summary>
    Public Function ValidaCorporation() As Boolean
        ValidaCorporation = False
        Try
            If Not IO.File.Exists("C:\Ms\SelleRioNet\Corporation.ini") Then
                ConfigCorporartion()
            End If
            ValidaCorporation = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Writes the default Corporation ini only when the file does not exist yet, so existing
    ''' settings are never overwritten. Returns True in both cases unless an exception occurs.
    ''' </summary>
    Public Function ConfigCorporartion() As Boolean
        ConfigCorporartion = False
        Try
            Dim Path As String

            Path = "C:\Ms\Sellerionet\Corporation.ini"

            If Not IO.File.Exists(Path) Then

                ' The empty file is created first so the ini writes that follow have a target.
                Global.Util.FileIO.GravaArquivoTexto(Path, "")

                EscreveDadoArquivoIni("Dados Cliente", "Logotipo", "", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Tempo", "Intervalo", "300000", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("FTP", "Site", "", Path)
                EscreveDadoArquivoIni("FTP", "Usuario", "", Path)
                EscreveDadoArquivoIni("FTP", "Senha", "", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Relogio", "Funcao", "00", Path)
                EscreveDadoArquivoIni("Relogio", "Codigo", "01", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Ceia", "Hora Inicio", "00:00", Path)
                EscreveDadoArquivoIni("Ceia", "Hora Fim", "03:30", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Desjejum", "Hora Inicio", "05:30", Path)
                EscreveDadoArquivoIni("Desjejum", "Hora Fim", "09:30", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Almoco", "Hora Inicio", "10:30", Path)
                EscreveDadoArquivoIni("Almoco", "Hora Fim", "15:00", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Jantar", "Hora Inicio", "18:00", Path)
                EscreveDadoArquivoIni("Jantar", "Hora Fim", "21:30", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Tipo Funcionario", "Estagiario", "05", Path)
                GravaSeparadorTxt(Path)

                ' Quantidade is 4, matching the four numbered slots "1" to "4" written below.
                EscreveDadoArquivoIni("Fechamento Diario", "Quantidade", "4", Path)
                EscreveDadoArquivoIni("Fechamento Diario", "Proximo", "", Path)
                EscreveDadoArquivoIni("Fechamento Diario", "1", "", Path)
                EscreveDadoArquivoIni("Fechamento Diario", "2", "", Path)
                EscreveDadoArquivoIni("Fechamento Diario", "3", "", Path)
                EscreveDadoArquivoIni("Fechamento Diario", "4", "", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Relatorio ALVETRO SD", "CNPJ", "11.111.111/0001-11", Path)
                EscreveDadoArquivoIni("Relatorio ALVETRO SD", "Empresa", "3", Path)
                EscreveDadoArquivoIni("Relatorio ALVETRO SD", "Refeicao", "675", Path)
                GravaSeparadorTxt(Path)

                'CNPJ alterado a pedido do cliente.
                EscreveDadoArquivoIni("Relatorio ALVETRO BR", "CNPJ", "22.222.222/0001-22", Path)
                EscreveDadoArquivoIni("Relatorio ALVETRO BR", "Empresa", "3", Path)
                EscreveDadoArquivoIni("Relatorio ALVETRO BR", "Refeicao", "481", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Zeramento Debito", "Dia", "", Path)
                EscreveDadoArquivoIni("Zeramento Debito", "Relatorio", "0", Path)
                GravaSeparadorTxt(Path)

                EscreveDadoArquivoIni("Catraca", "Produto1", "", Path)
                EscreveDadoArquivoIni("Catraca", "Produto2", "", Path)
                EscreveDadoArquivoIni("Catraca", "Produto3", "", Path)
                EscreveDadoArquivoIni("Catraca", "Produto4", "", Path)
                GravaSeparadorTxt(Path)

            End If
            ConfigCorporartion = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "CartaoBloqueio"

    ''' <summary>
    ''' Blocks a card by inserting it into the blocked-cards table, or unblocks it by deleting it.
    ''' The result comes from InserirAtualizaRegistro using Config.TemWEB.
    ''' </summary>
    Public Function CartaoInsertBloqueio(ByVal Conn As String, ByVal Cartao As String, ByVal Bloqueia As Boolean) As Boolean
        Dim SQL_Insert As String
        Dim Verifica As Boolean
        CartaoInsertBloqueio = False

        Try

            ' Only numeric card values pass, since Cartao is placed directly into the SQL text
            ' without quotes.
            If Not IsNumeric(Cartao) Then Exit Function

            If Bloqueia = True Then
                SQL_Insert = "INSERT INTO [Cartões Bloqueados] ([Cartão]) VALUES (" & Cartao & ")"
            Else
                SQL_Insert = "DELETE [Cartões Bloqueados] WHERE [Cartão] = " & Cartao
            End If

            Verifica = InserirAtualizaRegistro(Conn, SQL_Insert, Config.TemWEB)

            If Verifica = True Then
                CartaoInsertBloqueio = True
            Else
                CartaoInsertBloqueio = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Conta corrente associado"

    ''' <summary>
    ''' Records the settlement of an associate's signed account over a date range. The period is
    ''' widened to whole days: DtInicio starts at 00:00:00 and DtFinall ends at 23:59:59.
    ''' </summary>
    Public Function ContaAssinadaInsertBaixa(ByVal Conn As String, ByVal Codigo As String, ByVal Loja As String, _
    ByVal Deletado As Boolean, ByVal LjCliente As String, ByVal PrePago As Boolean, ByVal DataHoraBaixa As String, _
    ByVal DtInicio As String, ByVal DtFinall As String) As Boolean
        Dim SQL_Insert As String
        Dim Verifica As Boolean
        ContaAssinadaInsertBaixa = False

        Try

            SQL_Insert = "Execute Conta_Corrente_Assinada_Insert_Baixa "
            SQL_Insert += Formata_Numerico_Dados(Codigo)
            SQL_Insert += "," & Formata_Numerico_Dados(Loja)
            SQL_Insert += "," & Formata_Booelano_Dados(Deletado)
            SQL_Insert += "," & Formata_Numerico_Dados(LjCliente)
            SQL_Insert += "," & Formata_Booelano_Dados(PrePago)
            SQL_Insert += "," & Formata_Data_Dados_ST(DataHoraBaixa)
            SQL_Insert += "," & Formata_DataRelatorios_Dados_ST(DtInicio, "00:00:00")
            SQL_Insert += "," & Formata_DataRelatorios_Dados_ST(DtFinall, "23:59:59")

            ' Runs with the web flag fixed to False, unlike the card routine which uses
            ' Config.TemWEB.
            Verifica = InserirAtualizaRegistro(Conn, SQL_Insert, False)

            If Verifica = True Then
                ContaAssinadaInsertBaixa = True
            Else
                ContaAssinadaInsertBaixa = False
                Exit Function
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Corporation"

    ''' <summary>
    ''' Keeps at most one Corporation status row: the table is always cleared first, and a new row
    ''' with the product, debit and period values is added only when Adiciona is True.
    ''' </summary>
    Public Function StatusCorporarion(ByVal StringConexao As String, ByVal Produto As String, ByVal Debito As String, _
    ByVal Periodo As String, ByVal Adiciona As Boolean) As Boolean
        StatusCorporarion = False
        Try

            ' A failed delete stops the routine before any insert, so a stale row is never
            ' followed by a second one.
            If Not ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, "DELETE FROM [Corporation Status]", False, True, False) Then Exit Function

            ' With Adiciona False the table is only cleared and the function returns False, even
            ' though the delete succeeded.
            If Adiciona Then
                Dim Sql As String

                Sql = "INSERT INTO "
                Sql += vbTab & " [Corporation Status] "
                Sql += vbTab & "([Abatendo Produto],"
                Sql += vbTab & " [Abatendo Debito],"
                Sql += vbTab & " [Finalizando Periodo]) "
                Sql += "VALUES "
                Sql += vbTab & "(" & crtNumero(Produto) & ","
                Sql += vbTab & " " & crtNumero(Debito) & ","
                Sql += vbTab & " " & crtNumero(Periodo) & ")"

                If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(StringConexao, Sql, False, True, False) Then
                    StatusCorporarion = True
                Else
                    StatusCorporarion = False
                    Exit Function
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class

End Namespace
