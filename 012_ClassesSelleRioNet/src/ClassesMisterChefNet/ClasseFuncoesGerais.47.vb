' Helpers for a table-service database: they build stored-procedure calls for split-bill records
' keyed by table, shrink a SQL Server data file, and recalculate and consolidate happy-hour items
' on a table. They also append text to a file, and check or record received closing files whose
' key fields are sliced from fixed positions in the file name. Most methods assemble an SQL
' string, hand it to InserirAtualizaRegistro, RetornaDataSet, DBUtil.QueryExecuteBD or
' ProcuraCampoBD1, and turn the outcome into a Boolean. Lookups through ProcuraCampoBD1 are
' followed by a read of Retorno1, so that call must come first. Most failures are shown or logged
' and returned as False rather than thrown.
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports ClassesMisterChefNet.Funcoes.Terceiros.GIVeX
Imports ClassesMisterChefNet.Entidades
Imports System.Net.Mail
Imports ClassesMisterChefNet.Funcoes.Controlador
Imports ClassesMisterChefNet.Funcoes.Terceiros
Imports ClassesMisterChefNet.Funcoes.Terceiros.Krypto
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports ClassesMisterChefNet.IO
Imports ClassesMisterChefNet.Funcoes.Infra
Imports ClassesMisterChefNet.Funcoes
Imports ClassesMisterChefNet.Funcoes.Controlador.Helper
Imports System.Text.RegularExpressions
Imports ClassesMisterChefNet.Funcoes.Fiscal.NFCe
Imports ClassesMisterChefNet.Funcoes.Fiscal.ECF
Imports System.Security.Cryptography.X509Certificates
Imports ClassesMisterChefNet.Funcoes.Terceiros.BDK
Imports ClassesMisterChefNet.Funcoes.Fiscal
Imports System.Data.Common
Imports ClassesMisterChefNet.Funcoes.Infra.Win32
Imports ClassesMisterChefNet.DB
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Funcoes.Terceiros.opensource
Imports System.Text.Encoding


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Builds "Execute Divide_Cupom_CPF_CNPJ_Insert &lt;mesa&gt;,&lt;cpf/cnpj&gt;", with the table
    ''' formatted as a number and the document as a text literal. Returns True only when
    ''' InserirAtualizaRegistro reports success; an exception is shown, recorded through
    ''' MontaInsertErro and yields False.
    ''' </summary>
    Public Function CPFCNPJDivideInsert(ByVal Conn As String, ByVal Mesa As String, ByVal CPFCNPJ As String, ByVal Web As Boolean) As Boolean
        Dim retorno As Boolean = False
        Dim zsql As String
        Try
            zsql = "Execute Divide_Cupom_CPF_CNPJ_Insert "
            zsql = zsql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
            zsql = zsql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(CPFCNPJ)
            If InserirAtualizaRegistro(Conn, zsql, Web) = True Then
                retorno = True
            Else
                retorno = False
                ' Exit Function returns the function's implicit value, which is never assigned, so
                ' the caller gets False just as Return retorno would give.
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Mirror of CPFCNPJDivideInsert that runs Divide_Cupom_CPF_CNPJ_Deleta with the same argument
    ''' order and the same error handling.
    ''' </summary>
    Public Function CPFCNPJDivideApaga(ByVal Conn As String, ByVal Mesa As String, ByVal CPFCNPJ As String, ByVal Web As Boolean) As Boolean
        Dim retorno As Boolean = False
        Dim zsql As String
        Try
            zsql = "Execute Divide_Cupom_CPF_CNPJ_Deleta "
            zsql = zsql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
            zsql = zsql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(CPFCNPJ)
            If InserirAtualizaRegistro(Conn, zsql, Web) = True Then
                retorno = True
            Else
                retorno = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Returns the Windows system folder path, always ending in a backslash.
    ''' </summary>
    Public Shared Function GetWindowsSysDir() As String
        Dim pp = Environment.GetFolderPath(Environment.SpecialFolder.System)

        ' The check is on the operating system, not the process, so on a 64-bit Windows even a
        ' 64-bit process gets the SystemX86 folder (typically SysWOW64).
        If Environment.Is64BitOperatingSystem Then
            pp = Environment.GetFolderPath(Environment.SpecialFolder.SystemX86)
        End If

        ' Example: "C:\Windows\SysWOW64" becomes "C:\Windows\SysWOW64\", so callers can append a
        ' file name directly.
        If Right(pp, 1) <> "\" Then
            Return pp & "\"
        Else
            Return pp
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the CPF/CNPJ insert, but it links a number passed as text to the table
    ''' through Divide_Cupom_NFD_Insert.
    ''' </summary>
    Public Function NumeroDivideInsertNFD(ByVal Conn As String, ByVal Mesa As String, ByVal NFD As String, ByVal Web As Boolean) As Boolean
        Dim retorno As Boolean = False
        Dim zsql As String
        Try
            zsql = "Execute Divide_Cupom_NFD_Insert "
            zsql = zsql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mesa)
            zsql = zsql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(NFD)
            If InserirAtualizaRegistro(Conn, zsql, Web) = True Then
                retorno = True
            Else
                retorno = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Deletes the table/number link through Divide_Cupom_NFD_Deleta; the result and error handling
    ''' match the insert.
    ''' </summary>
    Public Function NumeroDivideApagaNFD(ByVal Conn As String, ByVal Mesa As String, ByVal NFD As String, ByVal Web As Boolean) As Boolean
        Dim retorno As Boolean = False
        Dim zsql As String
        Try
            zsql = "Execute Divide_Cupom_NFD_Deleta "
            ' The arguments are formatted with crtNumero and crtTexto instead of the Formata_ pair
            ' used by the other three split-bill methods, so a change to one converter pair does
            ' not reach this call.
            zsql = zsql & Util.Conversoes.Converters.crtNumero(Mesa)
            zsql = zsql & "," & Util.Conversoes.Converters.crtTexto(NFD)
            If InserirAtualizaRegistro(Conn, zsql, Web) = True Then
                retorno = True
            Else
                retorno = False
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Shrinks one database file in two passes. It first truncates free space at the end of the
    ''' file, then reads the used page count from that result and shrinks to a target in MB derived
    ''' from it. Exceptions are not caught here and reach the caller; the Finally block only
    ''' disposes both connections.
    ''' </summary>
    Public Function CompactaBaseSQL(ByVal Conexao As String, ByVal IndiceArquivo As Integer, ByVal Tamanho As Integer) As Boolean
        Dim Retorno As Boolean
        Dim Comando As SqlCommand
        Dim ComandoAux As SqlCommand
        Dim Conn As SqlConnection
        Conn = New SqlConnection(Conexao)
        ' TRUNCATEONLY releases only unused space at the end of the file without moving pages; its
        ' result row supplies the size for the second pass.
        Dim zSql As String = "DBCC shrinkfile(" & IndiceArquivo & ",truncateonly)   "
        Comando = New SqlCommand(zSql, Conn)
        ' Zero disables the command timeout for the first pass only; the second command keeps the
        ' default.
        Comando.CommandTimeout = 0
        Dim ConnectionSql As SqlConnection = Nothing
        Try
        Conn.Open()
        Dim zReader As SqlDataReader
        zReader = Comando.ExecuteReader()
        ' If no row comes back, the Tamanho passed in by the caller is used as the target of the
        ' second shrink.
        If zReader.Read = False Then

        Else
            ' The fifth column of the SHRINKFILE result holds used pages of 8 KB each; this
            ' overwrites the caller's Tamanho argument.
            Tamanho = zReader(4)
            If Tamanho <> 0 Then
                ' Converts pages to MB with one MB of margin: 25,000 pages gives Int(200,000 /
                ' 1000) + 1 = 201. A zero count skips the margin and stays 0.
                Tamanho = (Int((Tamanho * 8) / 1000)) + 1
            End If
        End If
        zReader.Close()
        Conn.Close()

        ConnectionSql = New SqlConnection(Conexao)
        ConnectionSql.Open()
        ' A separate connection runs the target-size shrink after the first one is closed; this
        ' command keeps the default 30-second timeout.
        ComandoAux = New SqlCommand("DBCC SHRINKfile (" & IndiceArquivo & "," & Tamanho & ") ", ConnectionSql)
        ComandoAux.ExecuteNonQuery()
        ConnectionSql.Close()
        Retorno = True
        Finally
            Conn.Dispose()
            If ConnectionSql IsNot Nothing Then
                ConnectionSql.Dispose()
            End If
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Reprices happy-hour items on a table. For each happy-hour product line it subtracts the
    ''' value of items that name that product as their happy-hour code and spreads the remainder
    ''' over the line's quantity as the new unit price. It returns False on the first failed lookup
    ''' or update. On an exception it calls KeyBloqueado(False), logs, shows the message and returns
    ''' False.
    ''' </summary>
    Public Function HappyCalculaDesconto(ByVal StringConnR As String, ByVal arzMesa As String, ByVal arzLoja As String) As Boolean
        Dim Retorno As Boolean
        Dim zSql As String
        Dim Dtst As DataSet
        Dim RetornoCalcular As String
        Try
            zSql = "SELECT "
            zSql = zSql & vbTab & "M.[Código Produto], "
            ' Valor uses the original price, so repeated runs start from the same base instead of
            ' compounding earlier discounts.
            zSql = zSql & vbTab & "ISNULL(SUM(M.[Quantidade] * M.[Preço Original]), 0) as [Valor], "
            zSql = zSql & vbTab & "M.[Quantidade], "
            zSql = zSql & vbTab & "M.[Contador Inteiros] "
            zSql = zSql & "FROM "
            zSql = zSql & vbTab & "[Movimentação] M "
            zSql = zSql & vbTab & vbTab & "INNER JOIN [Estoque] E ON M.[Código Produto] = E.[Código Produto] "
            zSql = zSql & "WHERE "
            zSql = zSql & vbTab & "E.[Produto Happy Hour] = 1 AND E.[Loja] = " & Util.Conversoes.Converters.crtNumero(arzLoja) & " AND M.[Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa) & Space(1)
            zSql = zSql & "GROUP BY "
            zSql = zSql & vbTab & "M.[Código Produto], "
            zSql = zSql & vbTab & "M.[Quantidade], "
            zSql = zSql & vbTab & "M.[Contador Inteiros] "
            Dtst = New DataSet
            ' The dataset created on the line above is replaced by the one RetornaDataSet returns.
            Dtst = RetornaDataSet(StringConnR, zSql, False, True)
            For campo As Integer = 0 To Dtst.Tables(0).Rows.Count - 1
                If IsDBNull(Dtst.Tables(0).Rows(campo)("Código Produto")) = False Then
                    zSql = "SELECT "
                    zSql = zSql & vbTab & "SUM(M.[Quantidade] * M.[Preço]) as [Abatimento] "
                    zSql = zSql & "FROM "
                    zSql = zSql & vbTab & "[Movimentação] M "
                    zSql = zSql & vbTab & vbTab & "INNER JOIN [Estoque] E ON M.[Código Produto] = E.[Código Produto] "
                    zSql = zSql & "WHERE "
                    ' This deduction query is limited by store, table and happy-hour code only,
                    ' not by Contador Inteiros, so it totals every deducting item on the table for
                    ' that code.
                    zSql = zSql & "    E.[Abate Produto Happy Hour] = 1 AND E.[Codigo Happy Hour] = " & Util.Conversoes.Converters.crtNumero(Dtst.Tables(0).Rows(campo)("Código Produto")) & " AND E.[Loja] = " & Util.Conversoes.Converters.crtNumero(arzLoja) & " AND M.[Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa)
                    If ProcuraCampoBD1("Abatimento", StringConnR, zSql, False, True) = False Then
                        Retorno = False
                        Exit Function
                    Else
                        ' Result reaches RetornoCalcular through the value ProcuraCampoBD1 leaves
                        ' in Retorno1. Example: Valor 30 (3 × 10.00) and Abatimento 12 gives (30 −
                        ' 12) / 3 = 6 per unit. RetornoCalcular is a String, so the number is
                        ' converted to text here and back through CDbl2 below.
                        RetornoCalcular = Util.Conversoes.Converters.CDbl2(Util.Conversoes.Converters.CDbl2(Dtst.Tables(0).Rows(campo)("Valor")) - Util.Conversoes.Converters.CDbl2(Retorno1)) / Util.Conversoes.Converters.CDbl2(Dtst.Tables(0).Rows(campo)("Quantidade"))
                        ' A deduction larger than the line value would give a negative price; it
                        ' is clamped to 0, so (10 − 15) / 1 becomes 0.
                        If (Util.Conversoes.Converters.CDbl2(RetornoCalcular) < 0) Then
                            RetornoCalcular = 0
                        End If
                        ' Updates only the movement row matching product, table and Contador
                        ' Inteiros, so other lines of the same product keep their own prices.
                        If DBUtil.QueryExecuteBD(StringConnR, "UPDATE [Movimentação] SET [Preço] = " & Util.Conversoes.Converters.crtNumero(RetornoCalcular) & " WHERE [Código Produto] = " & Util.Conversoes.Converters.crtNumero(Dtst.Tables(0).Rows(campo)("Código Produto")) & " AND [Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa) & " AND [Contador Inteiros] = " & Util.Conversoes.Converters.crtNumero(Dtst.Tables(0).Rows(campo)("Contador Inteiros")), False, True, False) = False Then
                            Retorno = False
                            Exit Function
                        End If
                    End If
                End If
            Next
            If (Dtst IsNot Nothing) Then
                Dtst.Dispose()
            End If
            Retorno = True
        Catch ex As Exception
            KeyBloqueado(False)
            cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Merges duplicate lines of each happy-hour product on a table into one. The quantity total
    ''' goes onto the row with the lowest Contador Inteiros, points and credits are rescaled, and
    ''' the other rows are deleted. Example: counter 5 with qty 2 and counter 7 with qty 1 become
    ''' counter 5 with qty 3 and 3 × Pontos points, and counter 7 is removed. Errors are shown in a
    ''' message box and give False.
    ''' </summary>
    Public Function HappyGroupProduto(ByVal StringConnR As String, ByVal arzMesa As String, ByVal arzLoja As String) As Boolean
        Dim Retorno As Boolean = False
        Dim zSql As String
        Dim Dtst1 As DataSet
        Dim Dtst2 As DataSet
        Dim Quantidade As String
        Try
            zSql = "SELECT "
            ' DISTINCT applies to the product, Pontos and Créditos together, so one row per
            ' product is expected when those values are fixed per product.
            zSql = zSql & vbTab & "DISTINCT(M.[Código Produto]), "
            zSql = zSql & vbTab & "E.[Pontos], "
            zSql = zSql & vbTab & "E.[Créditos] "
            zSql = zSql & "FROM "
            zSql = zSql & vbTab & "[Movimentação] M "
            zSql = zSql & vbTab & vbTab & "INNER JOIN [Estoque] E ON M.[Código Produto] = E.[Código Produto] "
            zSql = zSql & "WHERE "
            zSql = zSql & vbTab & "E.[Produto Happy Hour] = 1 AND E.[Loja] = " & Util.Conversoes.Converters.crtNumero(arzLoja) & " AND M.[Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa) & Space(1)
            zSql = zSql & "ORDER BY "
            zSql = zSql & vbTab & "M.[Código Produto]"
            Dtst1 = New DataSet
            Dtst1 = RetornaDataSet(StringConnR, zSql, False, True)
            For campo As Integer = 0 To Dtst1.Tables(0).Rows.Count - 1
                If IsDBNull(Dtst1.Tables(0).Rows(campo)("Código Produto")) = False Then
                    zSql = "SELECT "
                    zSql = zSql & vbTab & "[Código Produto], "
                    zSql = zSql & vbTab & "[Quantidade], "
                    zSql = zSql & vbTab & "[Contador Inteiros] "
                    zSql = zSql & "FROM "
                    zSql = zSql & vbTab & "[Movimentação] "
                    zSql = zSql & "WHERE "
                    ' The detail query filters only on table and product, so every line of that
                    ' product on the table is merged, whatever its store.
                    zSql = zSql & vbTab & "[Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa) & " AND [Código Produto] = " & Util.Conversoes.Converters.crtNumero(Dtst1.Tables(0).Rows(campo)("Código Produto")) & Space(1)
                    zSql = zSql & "ORDER BY "
                    zSql = zSql & vbTab & "[Código Produto], "
                    zSql = zSql & vbTab & "[Contador Inteiros]"
                    Dtst2 = New DataSet
                    Dtst2 = RetornaDataSet(StringConnR, zSql, False, True)
                    ' A product with a single line is left untouched; merging starts at two or
                    ' more rows.
                    If Dtst2.Tables(0).Rows.Count > 1 Then
                        Quantidade = Nothing
                        ' Quantidade is a String rebuilt on each pass from the running total plus
                        ' the row's quantity; rows with a null quantity or counter are skipped.
                        For loop2 As Integer = 0 To Dtst2.Tables(0).Rows.Count - 1
                            If IsDBNull(Dtst2.Tables(0).Rows(loop2)("Quantidade")) = False And IsDBNull(Dtst2.Tables(0).Rows(loop2)("Contador Inteiros")) = False Then
                                Quantidade = Util.Conversoes.Converters.CDbl2(Quantidade) + Util.Conversoes.Converters.CDbl2(Dtst2.Tables(0).Rows(loop2)("Quantidade"))
                            End If
                        Next
                        ' The edit runs before the delete, so if it fails the extra rows are kept
                        ' and no quantity is lost.
                        If VendaEditaQuantidade(StringConnR, arzMesa, Dtst1.Tables(0).Rows(campo)("Código Produto"), Quantidade, Dtst2.Tables(0).Rows(0)("Contador Inteiros"), Util.Conversoes.Converters.CDbl2(Quantidade) * Util.Conversoes.Converters.CDbl2(Dtst1.Tables(0).Rows(campo)("Pontos")), Util.Conversoes.Converters.CDbl2(Quantidade) * Util.Conversoes.Converters.CDbl2(Dtst1.Tables(0).Rows(campo)("Créditos")), Quantidade) = False Then
                            Retorno = False
                            Exit Function
                        End If
                        ' Deletes every line of the product on the table except the row that now
                        ' carries the merged quantity.
                        If DBUtil.QueryExecuteBD(StringConnR, "DELETE FROM [Movimentação] WHERE [Mesa] = " & Util.Conversoes.Converters.crtNumero(arzMesa) & " AND [Código Produto] = " & Util.Conversoes.Converters.crtNumero(Dtst1.Tables(0).Rows(campo)("Código Produto")) & " AND [Contador Inteiros] <> " & Util.Conversoes.Converters.crtNumero(Dtst2.Tables(0).Rows(0)("Contador Inteiros")), False, True, False) = False Then
                            Retorno = False
                            Exit Function
                        End If
                    End If
                    If (Dtst2 IsNot Nothing) Then
                        Dtst2.Dispose()
                    End If
                End If
            Next
            If (Dtst1 IsNot Nothing) Then
                Dtst1.Dispose()
            End If
            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Appends by reading the whole file, concatenating and rewriting it, so the cost grows with
    ''' file size. EncondingDft affects only the read; the write uses GravaArquivoTexto's own
    ''' settings. The function declares no return type and assigns none, so callers get Nothing.
    ''' </summary>
    Public Function AdicionaTextoTxt(ByVal Arquivo As String, ByVal TextoAdd As String, ByVal EncondingDft As Boolean)
        Try
            Dim Texto As String = Util.FileIO.LeArquivoTexto(Arquivo, EncondingDft)
            ' No newline is inserted; TextoAdd must carry its own line break if one is wanted.
            Texto = Texto & TextoAdd
            Util.FileIO.GravaArquivoTexto(Arquivo, Texto)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks whether a closing file was already recorded. It strips the last four characters (the
    ''' extension) from the name, slices four numeric fields, the table name and a date from fixed
    ''' positions, runs Fechamentos_Recebidos_Select and returns True only for a non-zero Nº
    ''' Fechamento.
    ''' </summary>
    Public Function recebidoCaixa(ByVal Conn As String, ByVal Arquivo As String, ByVal Tabela As String, Optional ByVal Web As Boolean = False, Optional ByVal tratarErro As Boolean = True) As Boolean
        Dim retorno As Boolean = False
        Dim zwhere As String
        Try
            ' Two name layouts are supported. A 36-character name has a 4-digit field at position
            ' 3; any other length assumes a 5-digit field there, which shifts every later slice
            ' one position right.
            If Len(Arquivo) = 36 Then
                zwhere = "Execute Fechamentos_Recebidos_Select "
                ' Argument order is chars 24–27, 3–6, 31–32, then 9–11, all taken from the name
                ' without its extension.
                zwhere = zwhere & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 24, 4))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 3, 4))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 31, 2))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 9, 3))
                ' The date is rebuilt as chars 14–15, 16–17 and 18–21 joined with slashes, in the
                ' order they appear in the name.
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Tabela) & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 14, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 16, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 18, 4))
            Else
                ' Same fields one position later (25–28, 3–7, 32–33, 10–12, date from 15, 17, 19).
                ' A name shorter than four characters makes Mid throw, which is handled by the
                ' Catch.
                zwhere = "Execute Fechamentos_Recebidos_Select "
                zwhere = zwhere & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 25, 4))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 3, 5))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 32, 2))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 10, 3))
                zwhere = zwhere & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Tabela) & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 15, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 17, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 19, 4))
            End If
            ' A failed lookup or missing field gives False; otherwise the value left in Retorno1
            ' decides.
            If ProcuraCampoBD1("Nº Fechamento", Conn, zwhere, Web, True) = False Then
                retorno = False
                Exit Function
            Else
                ' Zero, including a value CDbl2 reads as zero, counts as not received.
                If Util.Conversoes.Converters.CDbl2(Retorno1) <> 0 Then
                    retorno = True
                Else
                    retorno = False
                    Exit Function
                End If
            End If
        Catch ex As Exception
            ' With tratarErro False the exception is rethrown to the caller instead of being
            ' shown.
            If tratarErro = True Then
                MsgBox(ex.Message)
            Else
                Throw ex
            End If
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Records a closing file by running Fechamentos_Recebidos_Insert with arguments sliced exactly
    ''' as in recebidoCaixa. Both layouts must stay identical in the two methods so a recorded file
    ''' is found again by the check.
    ''' </summary>
    Public Function CaixaRecebidoInsert(ByVal Conn As String, ByVal Arquivo As String, ByVal Tabela As String, Optional ByVal Web As Boolean = False, Optional ByVal tratarErro As Boolean = True) As Boolean
        Dim retorno As Boolean = False
        Dim zsql As String
        Try
            ' A 36-character name uses the 4-digit layout; any other length uses the shifted
            ' 5-digit layout.
            If Len(Arquivo) = 36 Then
                zsql = "Execute Fechamentos_Recebidos_Insert "
                zsql = zsql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 24, 4))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 3, 4))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 31, 2))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 9, 3))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Tabela) & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 14, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 16, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 18, 4))
            Else
                zsql = "Execute Fechamentos_Recebidos_Insert "
                zsql = zsql & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 25, 4))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 3, 5))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 32, 2))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 10, 3))
                zsql = zsql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(Tabela) & "," & Util.Conversoes.Converters.Formata_Data_Dados_ST(Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 15, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 17, 2) & "/" & Mid(Mid(Arquivo, 1, Len(Arquivo) - 4), 19, 4))
            End If
            ' True only when InserirAtualizaRegistro reports success; a reported failure is
            ' returned as False without raising.
            If InserirAtualizaRegistro(Conn, zsql, Web) = True Then
                retorno = True
            Else
                retorno = False
                Exit Function
            End If
        Catch ex As Exception
            ' With tratarErro True the error is shown and recorded through MontaInsertErro;
            ' otherwise it is rethrown.
            If tratarErro = True Then
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            Else
                Throw ex
            End If
        End Try
        Return retorno
    End Function

End Class
End Namespace
