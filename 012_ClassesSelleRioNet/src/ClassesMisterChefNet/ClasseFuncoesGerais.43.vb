' Computes a table's bill total from the Movimentação table into Retorno1, looks up a client's
' card through a stored procedure, checks the closing folders, increments a counter inside the
' encrypted license file, and creates Consulta.ini with default entries. The methods are
' independent of one another. They share the class's connection settings, Retorno1 and error
' reporting through MsgBox or MontaMsgErro and MontaInsertErro. VerificaConsultaIni calls
' GeraConsultaIni only when the file is missing, and GeraConsultaIni repeats that check itself.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Funcoes
Imports System.Web
Imports System.net
Imports System.IO
Imports System.Security.Cryptography
Imports System.Math
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes
Imports Util.FileIO
Imports Util.Log
Imports Util.Criptografia.TripleDes
Imports System.Management
Imports System.Web.Script.Serialization
Imports ElroTor
Imports System.Xml.Serialization


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


#Region "Declaração de Tipos"



#End Region

    ''' <summary>
    ''' The total is left in Retorno1, not in the return value. Errors in the query are caught and
    ''' shown inside, and False then comes back without a total being stored.
    ''' </summary>
    Public Function SubtotalNumeroRetorno(ByVal arzMesa As String, ByVal CobrarPrecoMaior As Boolean) As Boolean
        Try

            Dim Subtotal As String
            ZeraRetorno1()
            Dim Cmd As SqlCommand
            Dim Conn As SqlConnection
            Dim Cont1 As String
            ' Cont1 and Subtotal are Strings, but + with a Double operand makes VB convert them
            ' and add numerically, so Subtotal holds the running total as text.
            Cont1 = 0
            Subtotal = 0

            Dim VerificaDrawer As Integer = 0
            Try
                Conn = New SqlConnection(Config.ConexaoDados)
                Dim str As String
                ' Rows are ordered by Contador Inteiros so that rows of one split item arrive
                ' together for the group check below, and a null ID_FRACAO reads as 0.
                str = "SELECT [Quantidade], [Preço], [Contador Inteiros], [1/3], ISNULL([ID_FRACAO],0) AS [ID_FRACAO] FROM [Movimentação] WHERE [Mesa] = " & crtNumero(arzMesa) & " ORDER BY [Contador Inteiros]"
                Cmd = New SqlCommand(str, Conn)
                Conn.Open()
                Dim Dr1 As SqlDataReader = Cmd.ExecuteReader
                While Dr1.Read

                    ' A row missing Quantidade or Preço adds nothing and leaves the split-group
                    ' tracking unchanged.
                    If Not IsDBNull(Dr1("Quantidade")) And Not IsDBNull(Dr1("Preço")) Then

                        If CobrarPrecoMaior = False Then
                            ' Each line amount passes through FormataPreco before it is summed, so
                            ' the total is a sum of formatted line amounts.
                            Subtotal += CDbl(FormataPreco(CDbl(Dr1("Quantidade")) * CDbl(Dr1("Preço"))))
                        Else
                            ' When CobrarPrecoMaior is set, rows with no counter or no 1/3 flag
                            ' are still charged as ordinary lines.
                            If IsDBNull(Dr1("Contador Inteiros")) Or IsDBNull(Dr1("1/3")) Then
                                Subtotal += CDbl(FormataPreco(CDbl(Dr1("Quantidade")) * CDbl(Dr1("Preço"))))
                            Else
                                If Dr1("1/3") = False Then
                                    Subtotal += CDbl(FormataPreco(CDbl(Dr1("Quantidade")) * CDbl(Dr1("Preço"))))
                                Else
                                    ' Split rows add their Preço once per group, with Quantidade
                                    ' ignored. Example: three rows with counter 7, ID_FRACAO 2 and
                                    ' price 15 add 15, not 45. A row is added when its counter or
                                    ' its ID_FRACAO differs from the previous split row. Cont1 and
                                    ' VerificaDrawer start at 0, so a first split row is added
                                    ' unless both its counter and ID_FRACAO are 0.
                                    If (Not CDbl(Dr1("Contador Inteiros")) = CDbl(Cont1)) Or (VerificaDrawer <> Dr1("ID_FRACAO")) Then
                                        Subtotal += CDbl(Dr1("Preço"))
                                    End If
                                    Cont1 = Dr1("Contador Inteiros")
                                    VerificaDrawer = Dr1("ID_FRACAO")
                                End If
                            End If
                        End If
                    Else
                        Continue While
                    End If
                End While
                ' A failure while closing the reader is ignored, so the total is still stored.
                Try
                    Dr1.Close()
                Catch ex As Exception

                End Try
            Catch ex As Exception
                Call KeyBloqueado(False)
                MsgBox(ex.Message)
                Exit Function
            Finally
                Conn.Close()
            End Try
            Try
                ' A conversion failure here is swallowed, and the function still returns True.
                Retorno1 = CDbl2(FormataPreco(Subtotal))
            Catch
            End Try
            SubtotalNumeroRetorno = True
        Catch ex As Exception
            Call KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function ClienteProcuraCartao(ByVal Conexao As String, ByVal Cliente As String, ByVal Loja As String, ByVal Web As Boolean) As Boolean
        Try
            Dim Sql As String
            Dim Resp As Boolean
            Sql = ""
            ' The command text is "Execute Procura_Cartao_Cliente <client>,<store>". Both values
            ' go through crtNumero and are placed directly in the SQL text.
            Sql = Sql & "Execute Procura_Cartao_Cliente "
            Sql = Sql & crtNumero(Cliente)
            Sql = Sql & "," & crtNumero(Loja)
            Resp = ProcuraCampos1("Cartão", Conexao, Sql, Web)
            ' Both branches return Resp. An exception leaves the default False.
            If Resp = True Then
                ClienteProcuraCartao = True
            Else
                ClienteProcuraCartao = Resp
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Public Function VerificaDiretorioFechamento() As Boolean

        Try
            ' The parent folder is handled before its Enviados and Pendentes subfolders, all at
            ' fixed paths under C:\ms\misterchefnet\PDV\Dados.
            VerificaDiretorio("c:\ms\misterchefnet\PDV\Dados\Fechamentos")
            VerificaDiretorio("c:\ms\misterchefnet\PDV\Dados\Fechamentos\Enviados")
            VerificaDiretorio("c:\ms\misterchefnet\PDV\Dados\Fechamentos\Pendentes")
            VerificaDiretorioFechamento = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Public Sub SegurancaExecucaoAdiciona(ByVal Retorno As String)
        Try
            Dim RetornoCripto As String
            Dim NovoRetorno As String
            Dim RetornoNumero As Integer
            Dim RetornoCriptoNumero As String
            ' The license text has three parts: characters 1 to 1350 are kept, characters 1351 to
            ' 1360 hold a counter, and characters from 1361 on are kept as well. The counter is
            ' trimmed and incremented, so 41 becomes 42, then padded back to 10 characters by
            ' crtTextoFixo.
            RetornoCripto = Mid(Retorno, 1, 1350)
            RetornoNumero = CDbl2(Mid(Retorno, 1351, 10).Trim) + 1
            RetornoCriptoNumero = crtTextoFixo(RetornoNumero, 10, 0)
            RetornoCripto = RetornoCripto & RetornoCriptoNumero
            ' If Retorno is shorter than 1360 characters, the length given to Mid is negative and
            ' raises an exception, which is shown by MsgBox.
            RetornoCripto = RetornoCripto & Mid(Retorno, 1361, Len(Retorno) - 1360)
            NovoRetorno = UsarCPTO.CriptografaMisterChef(RetornoCripto, True)
            ' An empty encryption result leaves Licenca.seg untouched and shows no message.
            If NovoRetorno = "" Then
                Exit Sub
            End If
            If WriteFileIO("C:\ms\misterchefnet\Licenca.seg", NovoRetorno, True) = False Then
                MsgBox("Erro ao gravar arquivo de licença !", vbCritical + vbOKOnly, "Licença")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function VerificaConsultaIni() As Boolean
        Try
            If Not File.Exists("C:\Ms\MisterChefNet\Consulta.ini") Then
                Call GeraConsultaIni()
            End If
            ' Any error inside GeraConsultaIni is caught there, so this still returns True.
            VerificaConsultaIni = True
        Catch ex As Exception
        End Try
    End Function

    Public Function GeraConsultaIni() As Boolean
        Try
            Dim arquivo As String

            arquivo = "C:\Ms\Misterchefnet\Consulta.ini"
            If Not File.Exists(arquivo) Then
                ' The file is created empty first. Each key written after it is followed by a
                ' separator line: Logotipo is left blank and Intervalo gets 30000.
                Call GravaArquivoTexto(arquivo, "")

                EscreveDadoArquivoIni("Dados Cliente", "Logotipo", "", arquivo)
                Call GravaSeparadorTxt(arquivo)

                EscreveDadoArquivoIni("Tempo", "Intervalo", "30000", arquivo)
                Call GravaSeparadorTxt(arquivo)
            End If
            GeraConsultaIni = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
End Namespace
