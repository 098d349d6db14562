' Appends summary rows to the form's DataTable_Resumo for a movement report. The rows are
' paid-card entries ("1.ENTRADAS") counted by man and woman, and people counts per sector plus an
' average ticket ("2.TICKET MEDIO"). Every query is built by concatenating the form's DataInicial,
' DataFinal, SelecaoLojas or SelecaoLojasC and PeriodoEscolhido, so those must hold valid SQL
' fragments before any of these functions runs. AdicionarIngressos reads through SqlDataReader on
' ConexaoFuncoesDados, while AdicionarIngressosDS builds the same rows from DataSets returned by
' UsarCLS.RetornaDataSet. Each function returns True only when every step finishes; otherwise the
' error is shown and logged through UsarCLS, and any rows already added stay in the table.
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Resources
Imports Microsoft.Win32

Partial Public Class FRM_RelatorioResumoMovimento

    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declarações"

#End Region


#Region "Rotinas Diversas"

    ''' <summary>
    ''' Runs two queries over one open connection. The first adds one "CONSUMAÇÃO" row per distinct
    ''' consumption value and the second adds a single "VIPS" row. The RotinaErro value set here is
    ''' the name reported with any error this function raises.
    ''' </summary>
    Private Function AdicionarIngressos() As Boolean
        Dim RetornoFunctionB As Boolean = False

        UsarCLS.RotinaErro = "ClickFiltro"

        Dim Conexao As SqlConnection = Nothing

        Try
            'CONSUMAÇÃO

            Dim SQL_Comando As String
            ' Groups paid cards with Consumação = 1 by their value. Total counts every card in the
            ' group whatever its Homem value, while the two correlated subqueries count Homem = 1
            ' and Homem = 0 for the same value. The outer filter uses SelecaoLojasC on alias R and
            ' the subqueries use SelecaoLojas. PeriodoEscolhido is appended with no separator, so
            ' any text it holds must start with its own connector.
            SQL_Comando = "SELECT COUNT(R.Cartão) 'Total', R.[Valor Consumação], "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 1 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 0 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            SQL_Comando = SQL_Comando & "FROM [Cartões Pagos] R WHERE Consumação = 1 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido & " GROUP BY R.[Valor Consumação]"

            ' The final query text is saved to this file before execution, so the exact SQL sent
            ' can be inspected when a report looks wrong.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

            Conexao = New SqlConnection(ConexaoFuncoesDados)
            Dim Comando As New SqlCommand(SQL_Comando, Conexao)

            Dim DataReader As SqlDataReader

            Conexao.Open()
            DataReader = Comando.ExecuteReader()

            Dim RegistrosAchados As Boolean

            '''''Começando tabela de resumo '''''
            While DataReader.Read()

                ' Example: if the value 20 has two men and one woman, this row gets Homem 2,
                ' Mulher 1, Total 3, and a Descrição of "CONSUMAÇÃO" followed by 20 formatted with
                ' two decimals by FormatNumber. Column 1 is read by position, so it depends on
                ' Valor Consumação staying second in the SELECT list.
                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow("Tipo") = "1.ENTRADAS"
                LinhaDataRow("Descrição") = "CONSUMAÇÃO " & FormatNumber(DataReader(1), 2)
                LinhaDataRow("Homem") = DataReader("Homem")
                LinhaDataRow("Mulher") = DataReader("Mulher")
                LinhaDataRow("Total") = DataReader("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                RegistrosAchados = True

            End While

            ' The reader must be closed before the second command runs, because a SqlConnection
            ' without multiple active result sets allows only one open reader at a time.
            DataReader.Close()

            'IGRESSOS VIPS

            SQL_Comando = "SELECT COUNT(R.Cartão) 'Total', "
            ' This query has an aggregate and no GROUP BY, so SQL Server returns exactly one row
            ' even when nothing matches. That means one "VIPS" row is always added, with zero
            ' counts when there are no Consumação = 0 cards.
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 1 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 0 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            SQL_Comando = SQL_Comando & "FROM [Cartões Pagos] R WHERE Consumação=0 AND R.[Data Caixa]>= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido

            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

            ' Reuses the connection that is still open from the first query; it is not reopened.
            Dim ComandoConsumo As New SqlCommand(SQL_Comando, Conexao)

            DataReader = ComandoConsumo.ExecuteReader()

            While DataReader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow("Tipo") = "1.ENTRADAS"
                LinhaDataRow("Descrição") = "VIPS "
                LinhaDataRow("Homem") = DataReader("Homem")
                LinhaDataRow("Mulher") = DataReader("Mulher")
                LinhaDataRow("Total") = DataReader("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                RegistrosAchados = True

            End While

            DataReader.Close()

            ' The Finally block closes the connection again. Calling Close on an already closed
            ' SqlConnection has no effect. Conexao stays Nothing if the failure happens before it
            ' is created.
            Conexao.Close()

            RetornoFunctionB = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            If Conexao IsNot Nothing Then Conexao.Close()

        End Try

        Return RetornoFunctionB

    End Function

    ''' <summary>
    ''' Produces the same two groups of rows as AdicionarIngressos from the same SQL, but fetches
    ''' through UsarCLS.RetornaDataSet with UsarCLS.ConexaoDados and UsarCLS.TemWEB. No connection
    ''' is handled here, which is why there is no Finally. Descrição is formatted with FormataPreco
    ''' instead of FormatNumber.
    ''' </summary>
    Private Function AdicionarIngressosDS() As Boolean
        Dim RetornoFunctionB As Boolean = False

        UsarCLS.RotinaErro = "AdicionarIngressosDS"

        Try
            'CONSUMAÇÃO

            Dim SQL_Comando As String
            SQL_Comando = "SELECT COUNT(R.Cartão) 'Total', R.[Valor Consumação], "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 1 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 0 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            SQL_Comando = SQL_Comando & "FROM [Cartões Pagos] R WHERE Consumação = 1 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido & " GROUP BY R.[Valor Consumação]"

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

            Dim DS As New DataSet
            Dim I As Integer

            ' Reads only the first table of the returned DataSet. If the grouped query finds no
            ' cards, the loop below adds no consumption rows.
            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL_Comando, UsarCLS.TemWEB)

            For I = 0 To DS.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow("Tipo") = "1.ENTRADAS"
                ' Each column is copied only when it is not DBNull. A null consumption value
                ' therefore leaves Descrição unset on that row instead of failing on CStr.
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Valor Consumação")) Then LinhaDataRow("Descrição") = "CONSUMAÇÃO " & FormataPreco(CStr(DS.Tables(0).Rows(I).Item("Valor Consumação")))
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Homem")) Then LinhaDataRow("Homem") = DS.Tables(0).Rows(I).Item("Homem")
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Mulher")) Then LinhaDataRow("Mulher") = DS.Tables(0).Rows(I).Item("Mulher")
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Total")) Then LinhaDataRow("Total") = DS.Tables(0).Rows(I).Item("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next

            'IGRESSOS VIPS

            SQL_Comando = "SELECT COUNT(R.Cartão) 'Total', "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 1 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            SQL_Comando = SQL_Comando & "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 0 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial
            SQL_Comando = SQL_Comando & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            SQL_Comando = SQL_Comando & "FROM [Cartões Pagos] R WHERE Consumação=0 AND R.[Data Caixa]>= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido

            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

            ' The VIP query again yields a single aggregate row, so exactly one "VIPS" row is
            ' appended on success.
            DS = New DataSet


            DS = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL_Comando, UsarCLS.TemWEB)

            For I = 0 To DS.Tables(0).Rows.Count - 1


                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow("Tipo") = "1.ENTRADAS"
                LinhaDataRow("Descrição") = "VIPS "
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Homem")) Then LinhaDataRow("Homem") = DS.Tables(0).Rows(I).Item("Homem")
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Mulher")) Then LinhaDataRow("Mulher") = DS.Tables(0).Rows(I).Item("Mulher")
                If Not IsDBNull(DS.Tables(0).Rows(I).Item("Total")) Then LinhaDataRow("Total") = DS.Tables(0).Rows(I).Item("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next

            ' Reached only if both fetches and all row additions succeed; any exception skips this
            ' and the function returns False.
            RetornoFunctionB = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Return RetornoFunctionB

    End Function

    ''' <summary>
    ''' Adds people counts for the BALCÃO, CARTÃO, ENTREGA and MESA sectors of the Caixa table, then
    ''' the average ticket. Each sector block runs only when its UsarCLS.Config_Controle_Nao_Usar_*
    ''' flag is False. Each block opens its own connection and closes it at the end of that block.
    ''' </summary>
    Private Function AdicionaTicketMedio() As Boolean

        Dim RetornoFunctionB As Boolean = False

        UsarCLS.RotinaErro = "AdicionaTicketMedio"

        Dim Conexao As SqlClient.SqlConnection = Nothing

        Try
            Dim Comando As SqlClient.SqlCommand
            Dim DataReader As SqlClient.SqlDataReader
            Dim SQL_Comando As String

            Dim RegistrosAchados As Boolean

            If UsarCLS.Config_Controle_Nao_Usar_Balcao = False Then


                ' SUM without GROUP BY returns one row whose value is NULL when no Caixa row
                ' matches. That is why the reader loop maps DBNull to 0, so a period with no
                ' counter sales still yields "PESSOAS BALCAO" with Total 0.
                SQL_Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                SQL_Comando = SQL_Comando & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'BALCÃO' AND " & SelecaoLojas & PeriodoEscolhido

                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

                ' Conexao is reassigned in every block. Each earlier connection is closed
                ' explicitly at its block's end, and the Finally block only closes whichever one
                ' was created last.
                Conexao = New SqlConnection(ConexaoFuncoesDados)
                Comando = New SqlCommand(SQL_Comando, Conexao)

                Conexao.Open()

                DataReader = Comando.ExecuteReader()

                '''''Começando tabela de resumo '''''

                While DataReader.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow()

                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS BALCAO"

                    If IsDBNull(DataReader("Valor")) = True Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DataReader("Valor")
                    End If

                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    RegistrosAchados = True

                End While

                DataReader.Close()
                Conexao.Close()

            End If

            ' Same pattern as the counter block, restricted to Setor = 'CARTÃO'.
            If UsarCLS.Config_Controle_Nao_Usar_Cartao = False Then

                SQL_Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                SQL_Comando = SQL_Comando & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'CARTÃO' AND " & SelecaoLojas & PeriodoEscolhido


                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

                Conexao = New SqlConnection(ConexaoFuncoesDados)
                Comando = New SqlCommand(SQL_Comando, Conexao)

                Conexao.Open()

                DataReader = Comando.ExecuteReader()

                '''''Começando tabela de cartões separado'''''

                While DataReader.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow()

                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS CARTAO"

                    If IsDBNull(DataReader("Valor")) = True Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DataReader("Valor")
                    End If

                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    RegistrosAchados = True

                End While

                DataReader.Close()
                Conexao.Close()

            End If


            ' Same pattern for Setor = 'ENTREGA', run only when delivery is enabled in the
            ' configuration.
            If UsarCLS.Config_Controle_Nao_Usar_Delivery = False Then

                SQL_Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                SQL_Comando = SQL_Comando & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'ENTREGA' AND " & SelecaoLojas & PeriodoEscolhido


                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

                Conexao = New SqlConnection(ConexaoFuncoesDados)
                Comando = New SqlCommand(SQL_Comando, Conexao)

                Conexao.Open()

                DataReader = Comando.ExecuteReader()

                While DataReader.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow()

                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS ENTREGA"

                    If IsDBNull(DataReader("Valor")) = True Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DataReader("Valor")
                    End If

                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    RegistrosAchados = True

                End While

                DataReader.Close()
                Conexao.Close()

            End If

            ' Same pattern for Setor = 'MESA', run only when tables are enabled in the
            ' configuration.
            If UsarCLS.Config_Controle_Nao_Usar_Mesas = False Then

                SQL_Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                SQL_Comando = SQL_Comando & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'MESA' AND " & SelecaoLojas & PeriodoEscolhido


                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

                Conexao = New SqlConnection(ConexaoFuncoesDados)
                Comando = New SqlCommand(SQL_Comando, Conexao)

                Conexao.Open()

                DataReader = Comando.ExecuteReader()

                While DataReader.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow()

                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS MESA"

                    If IsDBNull(DataReader("Valor")) = True Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DataReader("Valor")
                    End If

                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    RegistrosAchados = True

                End While

                DataReader.Close()
                Conexao.Close()

            End If

            ' The average ticket divides the total Quantidade * Preço of Produto rows with
            ' Composição = 0 by the sum of Número Pessoas over every Caixa sector, not just the
            ' sectors enabled above. NULLIF makes a zero head count produce NULL instead of a
            ' divide-by-zero error. Example: products totalling 1500 over 60 people give 25.
            SQL_Comando = "SELECT SUM(R.Quantidade * R.[Preço]) / "
            SQL_Comando = SQL_Comando & "NULLIF((SELECT SUM([Número Pessoas]) FROM Caixa WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa]<= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & " ), 0) 'Valor' "
            SQL_Comando = SQL_Comando & "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido


            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", SQL_Comando)

            Conexao = New SqlConnection(ConexaoFuncoesDados)
            Comando = New SqlCommand(SQL_Comando, Conexao)

            Conexao.Open()

            DataReader = Comando.ExecuteReader()

            While DataReader.Read()

                LinhaDataRow = DataTable_Resumo.NewRow()

                LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                LinhaDataRow("Descrição") = "TICKET MEDIO (PRODUTOS / QTDE PESSOAS)"

                ' A NULL result, from no products or no people, is shown as FormataPreco of 0.
                ' Unlike the count rows, this row fills the "Valor" column as a formatted string
                ' and leaves Total empty.
                If IsDBNull(DataReader("Valor")) = True Then
                    LinhaDataRow("Valor") = FormataPreco(CStr(0))
                Else
                    LinhaDataRow("Valor") = FormataPreco(CStr(DataReader("Valor")))
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                RegistrosAchados = True

            End While

            DataReader.Close()
            Conexao.Close()

            ' True is set only after the average-ticket row is added. A failure in any earlier
            ' block still leaves the rows that block already appended.
            RetornoFunctionB = True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            If Conexao IsNot Nothing Then Conexao.Close()

        End Try

        Return RetornoFunctionB

    End Function

#End Region


End Class
