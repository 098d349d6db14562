' Turns user-entered text into SQL literals and display strings, runs fixed statements on the
' [Movimentação] and [Status Impressão] tables through Inserir_Registro and ConexaoFuncoesDados,
' and adjusts Windows Forms controls. The statement builders rely on the Formata_* helpers, which
' take comma-decimal text, drop thousands periods and validate the result in Numero_Sql before it
' is joined into SQL. Query results move through module-level state: rows go into
' Produtos_Impressao with their count in Total_Produtos_Impressao, the key column name goes into
' Chave_DataGrid, and the last error text goes into MENSAGEM_ERRO. Most errors are reported
' through MontaMsgErro and MontaInsertErro or the ComCLS error log rather than rethrown.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Module FuncoesDados

    ''' <summary>
    ''' Holds the last exception message from Preenche_Produtos_Impressao, Recalcula_Saldo or
    ''' CarregaGridGlobal, so callers read it after a False or Nothing result.
    ''' </summary>
    Public MENSAGEM_ERRO As String
    ''' <summary>
    ''' Set to "N Controle" by CarregaGridGlobal, naming the key column of the view it returns.
    ''' </summary>
    Public Chave_DataGrid As String
    ''' <summary>
    ''' Count of rows loaded by Preenche_Produtos_Impressao, which is also the highest index of
    ''' Produtos_Impressao that it filled.
    ''' </summary>
    Public Total_Produtos_Impressao As Long

    ''' <summary>
    ''' Win32 SetFocus, called with a control's window handle so focus moves even when the control's
    ''' own Focus method is not used.
    ''' </summary>
    Public Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' Gives a quantity with three decimals, cut off rather than rounded. Blank input gives the
    ''' fixed text "0,000".
    ''' </summary>
    Public Function FormataQTDE3(ByVal QTDE As String) As String
        Try

            If QTDE = "" Then
                FormataQTDE3 = "0,000"
            Else
                ' FormatNumber writes 11 decimals in the current culture and the last 8 characters
                ' are then cut. Under a comma-decimal culture "2,5" becomes "2,50000000000" and
                ' then "2,500".
                FormataQTDE3 = FormatNumber(QTDE, 11)
                FormataQTDE3 = Mid(FormataQTDE3, 1, FormataQTDE3.Length - 8)

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fades a form from full opacity in steps of 0.15 until the value drops below about 0.1. It
    ''' does not hide or close the form.
    ''' </summary>
    Public Sub Efeito_Fecha_Tela(ByVal Frm As Form)
        Dim Temp As Double

        Temp = 1

        Do
            ' Lets the form repaint at each opacity step, otherwise only the final value would be
            ' shown.
            Application.DoEvents()
            Frm.Opacity = Temp
            Temp = Temp - 0.15
        Loop While Temp >= 0.1
    End Sub

    ''' <summary>
    ''' Changes an input pair late-bound: Objeto1 shows the caption and Objeto2 is cleared and
    ''' reconfigured. Objeto2 must expose Text, MaxLength, PasswordChar, Formatacao, Enabled and
    ''' Handle.
    ''' </summary>
    Public Function MudaStatusDigitacao(ByVal Objeto1 As Object, ByVal Objeto2 As Object, ByVal Texto1 As String, Optional ByVal Tamanho2 As Integer = 0, Optional ByVal TextoSenha As String = "", Optional ByVal Foco As Boolean = False)
        Try

            Objeto1.Text = Texto1
            Objeto2.Text = ""
            Objeto2.MaxLength = Tamanho2

            ' A non-empty TextoSenha turns on masking in Objeto2. NullChar turns masking off so it
            ' does not carry over from an earlier password prompt.
            If Not String.IsNullOrEmpty(TextoSenha) Then
                Objeto2.PasswordChar = TextoSenha
            Else
                Objeto2.PasswordChar = ControlChars.NullChar
            End If

            ' The caption text decides the input format. The five listed captions get numeric
            ' input, and "Telefone" and every other caption get Telefone_4_4.
            Select Case Texto1

                Case "Quantidade", "Valor Repique", "Troco Extra", "Sangria", "Quantidade Produtos"
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                Case "Telefone"
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_4_4
                Case Else
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Telefone_4_4
            End Select
            ' Focus moves through the Win32 call only when asked for and when the control can
            ' accept it.
            If Foco And Objeto2.Enabled Then
                SetFocus(Objeto2.Handle.ToInt32)
            End If

        Catch MSG_ERRO As Exception
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(MSG_ERRO, Nothing, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Selects the first grid row whose pCol text starts with pTexto, ignoring case, and moves the
    ''' CurrencyManager to that row. Any exception is swallowed.
    ''' </summary>
    Public Sub Localiza_NaLista(ByRef grd As DataGrid, ByRef CurrencyManage As System.Windows.Forms.CurrencyManager, ByVal pTexto As String, ByVal pCol As Integer)
        Try
            Dim I As Integer, L As Integer
            Dim TextoGrade As String, TextoLoc As String

            TextoLoc = pTexto.ToUpper()
            L = TextoLoc.Length

            ' Every row is unselected and the position reset to 0 first, so an empty search or no
            ' match leaves nothing selected at the top.
            For I = 0 To CurrencyManage.Count - 1
                grd.UnSelect(I)
            Next
            CurrencyManage.Position = 0

            If L = 0 Then Exit Sub

            For I = 0 To CurrencyManage.Count - 1
                TextoGrade = Convert.ToString(grd(I, pCol))
                ' Both sides are uppercased before comparing. "ca" matches "Café", but a cell
                ' shorter than the search text never matches.
                If Left(TextoLoc, L) = Left(TextoGrade, L).ToUpper Then
                    grd.Select(I)
                    CurrencyManage.Position = I
                    Exit Sub
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes Mesa and Terminal to ComCLS.StatusNumeroDelete with the module's shared connection,
    ''' ComCLS.FrmVenda and two False flags. Errors are reported but not rethrown.
    ''' </summary>
    Public Function SaiStatusLocal(ByVal Mesa As String, ByVal Terminal As String)
        Try
            ComCLS.StatusNumeroDelete(ConexaoFuncoesDados, Mesa, Terminal, ComCLS.FrmVenda, False, False)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Optionally clears the control, then enables it and gives it focus. It is late-bound, so any
    ''' object with Text, Enabled and Focus works.
    ''' </summary>
    Public Function LimpaeFoco(ByVal Objeto As Object, Optional ByVal Limpa As Boolean = False)
        Try
            If Limpa Then
                Objeto.text = ""
            End If

            ' Enabling has to come first, because a disabled control cannot take focus.
            Objeto.Enabled = True
            Objeto.Focus()

        Catch MSG_ERRO As Exception
            KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(MSG_ERRO, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Gives two decimals, either through Format or, when Trunca is True, by cutting extra digits
    ''' without rounding. The truncating path assumes the current culture uses a comma as the
    ''' decimal separator.
    ''' </summary>
    Public Function FormatarNumero2Casas(ByVal Texto As String, ByVal Trunca As Boolean) As String
        Try
            Dim Posicao As Integer
            Dim NOVO_TEXTO As String

            If Trunca = False Then
                FormatarNumero2Casas = Format(Texto, "0.00")
            ElseIf Trunca = True Then

                ' Five decimals are written and then everything past two digits after the comma is
                ' cut. "3,14159" has its comma at position 2, so Mid keeps 4 characters: "3,14".
                NOVO_TEXTO = Format(CDbl(Texto), "0.00000")

                Posicao = InStr(NOVO_TEXTO, ",")

                NOVO_TEXTO = Mid(NOVO_TEXTO, 1, Posicao + 2)   'Posicao 2 casas apos virgula
                FormatarNumero2Casas = NOVO_TEXTO

            End If
        Catch ex As Exception
            ' If conversion fails, the caller gets its own text back unchanged.
            FormatarNumero2Casas = Texto
        End Try
    End Function

    ''' <summary>
    ''' Replaces the file with strTexto followed by a line terminator. Returns False and shows a
    ''' message box on failure.
    ''' </summary>
    Public Function Grava_Arquivo_Texto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        Dim objStreamWriter As System.IO.StreamWriter
        Try
            Dim objFileInfo As New System.IO.FileInfo(Arquivo)
            ' The existing file is deleted first, so the writer always starts an empty file.
            If objFileInfo.Exists Then
                objFileInfo.Delete()
            End If

            objStreamWriter = New System.IO.StreamWriter(Arquivo)
            objStreamWriter.WriteLine(strTexto)

            Grava_Arquivo_Texto = True
        Catch ex As Exception
            Grava_Arquivo_Texto = False
            MsgBox("Erro: " & ex.Message)
        Finally
            ' Closing the writer flushes the text to disk, and this also runs when an error
            ' happened after it was created.
            If Not (objStreamWriter Is Nothing) Then
                objStreamWriter.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Deletes every [Movimentação] row for the table number. Returns True only when
    ''' Inserir_Registro reports success. A blank Mesa becomes 0.
    ''' </summary>
    Public Function Deleta_Balcao(ByVal Mesa As String) As Boolean
        Dim StrSql As String
        Dim Resultado As Boolean

        Resultado = False
        StrSql = "Delete From [Movimentação] where Mesa =" & Formata_Numerico_Dados(Mesa)

        If Not Inserir_Registro(ConexaoFuncoesDados, StrSql) Then

        Else
            Resultado = True
        End If
        Deleta_Balcao = Resultado
    End Function

    ''' <summary>
    ''' Deletes one item of a table, chosen by its [Contador Inteiros] value.
    ''' </summary>
    Public Function Deleta_Item_Balcao(ByVal Mesa As String, ByVal ContadorProduto As String) As Boolean
        Dim StrSql As String
        Dim Resultado As Boolean

        Resultado = False
        StrSql = "Delete From [Movimentação] where Mesa =" & Formata_Numerico_Dados(Mesa) & " and [Contador Inteiros]=" & Formata_Numerico_Dados(ContadorProduto)

        If Not Inserir_Registro(ConexaoFuncoesDados, StrSql) Then

        Else
            Resultado = True
        End If
        Deleta_Item_Balcao = Resultado
    End Function

    ''' <summary>
    ''' Adds one product line to [Movimentação]. Numbers go through Formata_Numerico_Dados, so a
    ''' price of "1.234,50" is stored as 1234.50. Name and note go through Formata_Texto_Dados, so
    ''' they are uppercased with quotes removed.
    ''' </summary>
    Public Function Inserir_Balcao(ByVal Mesa As String, ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal QuantidadeProduto As String, ByVal PrecoProduto As String, ByVal ContadorProduto As String, ByVal ObservacaoProduto As String) As Boolean
        Dim StrSql As String
        Dim Resultado As Boolean

        Resultado = False
        StrSql = "Insert into [Movimentação] (Mesa,[Código Produto],[Nome Produto],Quantidade,Preço,[Contador Inteiros],Observação) Values (" & Formata_Numerico_Dados(Mesa) & "," & Formata_Numerico_Dados(CodigoProduto) & "," & Formata_Texto_Dados(NomeProduto) & "," & Formata_Numerico_Dados(QuantidadeProduto) & "," & Formata_Numerico_Dados(PrecoProduto) & "," & Formata_Numerico_Dados(ContadorProduto) & "," & Formata_Texto_Dados(ObservacaoProduto) & ")"

        If Not Inserir_Registro(ConexaoFuncoesDados, StrSql) Then

        Else
            Resultado = True
        End If
        Inserir_Balcao = Resultado
    End Function

    ''' <summary>
    ''' Records a print-control row and returns its new GUID text, or "" if the insert fails.
    ''' </summary>
    Public Function Gerar_Numero_Controle_Impresso(ByVal Destino As String) As String
        Dim Guia As System.Guid
        Dim TextoGuia As String
        Dim StrSql As String
        Gerar_Numero_Controle_Impresso = ""

        Guia = System.Guid.NewGuid
        TextoGuia = Guia.ToString

        ' Destino keeps its apostrophes by doubling them. The GUID goes through
        ' Formata_Texto_Dados, so it is stored uppercase while the returned text is the lowercase
        ' form from Guid.ToString.
        StrSql = "Insert into [Status Impressão] (Destino,Impresso,Data,Guid) Values ('" & Replace(Destino, "'", "''") & "',0,GETDATE()," & Formata_Texto_Dados(TextoGuia) & " )"
        If Not Inserir_Registro(ConexaoFuncoesDados, StrSql) Then
            Gerar_Numero_Controle_Impresso = ""
        Else
            Gerar_Numero_Controle_Impresso = TextoGuia
        End If
    End Function

    ''' <summary>
    ''' Runs Consulta and copies each row into Produtos_Impressao. The query must return the columns
    ''' Código Produto, Nome Produto, Quantidade, Preço and Observação.
    ''' </summary>
    Public Function Preenche_Produtos_Impressao(ByVal StrConn As String, ByVal Consulta As String) As Boolean
        Dim StrSql As String
        Dim Resultado As Boolean = False
        Dim Conn As SqlConnection
        Dim Comando As SqlCommand
        Dim dr As SqlDataReader

        ' Clearing the shared array means a null column leaves its field at the default value
        ' instead of data from an earlier call.
        Array.Clear(Produtos_Impressao, 0, Produtos_Impressao.Length)

        Total_Produtos_Impressao = 0

        Conn = New SqlConnection(StrConn)

        Try

            Conn.Open()

            StrSql = Consulta
            Comando = New SqlCommand(StrSql, Conn)
            dr = Comando.ExecuteReader()

            Do While dr.Read() = True
                ' The counter goes up before it is used as an index, so rows fill from index 1 and
                ' index 0 stays empty. Three rows fill indexes 1 to 3 and leave the total at 3.
                Total_Produtos_Impressao = Total_Produtos_Impressao + 1

                If Not IsDBNull(dr("Código Produto")) Then
                    Produtos_Impressao(Total_Produtos_Impressao).Codigo = dr("Código Produto")
                End If

                If Not IsDBNull(dr("Nome Produto")) Then
                    Produtos_Impressao(Total_Produtos_Impressao).Nome = dr("Nome Produto")
                End If

                If Not IsDBNull(dr("Quantidade")) Then
                    Produtos_Impressao(Total_Produtos_Impressao).Qtde = dr("Quantidade")
                End If

                If Not IsDBNull(dr("Preço")) Then
                    Produtos_Impressao(Total_Produtos_Impressao).Preco = dr("Preço")
                End If

                If Not IsDBNull(dr("Observação")) Then
                    Produtos_Impressao(Total_Produtos_Impressao).Observacao = dr("Observação")
                End If

                ' Result becomes True only after at least one row is read, so an empty result set
                ' returns False.
                Resultado = True

            Loop

        Catch ex As Exception
            ' The exception ends the read. Rows already copied stay in place, and the function
            ' returns whatever Result had reached.
            MENSAGEM_ERRO = ex.Message
        Finally
            Conn.Close()
        End Try

        Return Resultado

    End Function

    ''' <summary>
    ''' Runs Consulta on Banco_Dados and returns True once the reader opens. On error it returns
    ''' False with the message in MENSAGEM_ERRO, and both connections are closed in Finally.
    ''' </summary>
    Public Function Recalcula_Saldo(ByVal Banco_Dados As String, ByVal Consulta As String, ByVal N_Controle As String, ByVal Codigo_Conta As String) As Boolean
        Dim StrSql As String
        Dim Conn_Recebimento As SqlConnection
        Dim Conn_Movimento As SqlConnection
        Dim Comando_Recebimento As SqlCommand
        Dim Comando_Movimento As SqlCommand
        Dim dr As SqlDataReader

        Try

            Conn_Recebimento = New SqlConnection(Banco_Dados)
            Conn_Movimento = New SqlConnection(Banco_Dados)

            StrSql = Consulta

            Comando_Recebimento = New SqlCommand(StrSql, Conn_Recebimento)
            Comando_Movimento = New SqlCommand()

            Conn_Recebimento.Open()
            Conn_Movimento.Open()

            dr = Comando_Recebimento.ExecuteReader()
            Recalcula_Saldo = True
            dr.Close()

        Catch ex As Exception
            Recalcula_Saldo = False
            Recalcula_Saldo = False
            MENSAGEM_ERRO = ex.Message

        Finally
            Conn_Recebimento.Close()
            Conn_Movimento.Close()
        End Try

    End Function

    Public Function Restaura_Data(ByVal texto As String) As String
        If texto = "" Then Restaura_Data = ""
    End Function

    Function AdicionaListaProdutosMesa(ByVal Controle As ListView, _
                                             ByVal Mesa As String, _
                                             ByVal ContadorItens As Object, _
                                             ByVal ExibeDataHora As Boolean, _
                                             ByVal CarregarNaoEncerrados As Boolean _
                                             ) As Boolean

    End Function

    Function CalculaTotalMesa(ByVal Subtotal As Object, _
                                          ByVal Servico As Object, _
                                          ByVal Desconto As Object, _
                                          ByVal Total As Object _
                                          ) As Boolean

    End Function

    ''' <summary>
    ''' Loads the query result into a DataSet table always named "Contas a Pagar" and returns that
    ''' table's DefaultView. consulta_rpt is not read here. On error the function returns Nothing.
    ''' </summary>
    Public Function CarregaGridGlobal(ByVal strconn As String, ByVal consulta As String, ByVal consulta_rpt As String) As System.Data.DataView
        Try
            Dim conn As SqlConnection
            Dim strSql As String
            Dim comando As SqlClient.SqlDataAdapter
            Dim DT As DataSet
            Dim DS As DataView

            MENSAGEM_ERRO = ""
            conn = New SqlConnection(strconn)

            DT = New DataSet()

            strSql = consulta

            comando = New SqlClient.SqlDataAdapter(strSql, conn)

            ' The adapter opens the closed connection for Fill and closes it afterwards.
            comando.Fill(DT, "Contas a Pagar")

            DS = DT.Tables("Contas a Pagar").DefaultView

            CarregaGridGlobal = DS
            ' Callers look up rows in the returned view by this column name.
            Chave_DataGrid = "N Controle"

            conn.Close()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Turns a Boolean into the 0 or 1 used for SQL bit columns.
    ''' </summary>
    Function Formata_Booelano_Dados(ByVal Valor As Boolean) As Integer
        Try
            If Valor = False Then
                Formata_Booelano_Dados = 0
            ElseIf Valor = True Then
                Formata_Booelano_Dados = 1
            Else
                Formata_Booelano_Dados = 0
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same 0 or 1 mapping as Formata_Booelano_Dados, but errors are shown in a message box.
    ''' </summary>
    Public Function crtBooleano(ByVal Valor As Boolean) As Integer
        Try
            If Valor = False Then
                crtBooleano = 0
            ElseIf Valor = True Then
                crtBooleano = 1
            Else
                crtBooleano = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Turns comma-decimal text into an SQL numeric literal. Blank or whitespace input gives "0".
    ''' </summary>
    Public Function Formata_Numerico_Dados(ByVal Texto As String) As String
        Try
            ' In VB, comparing a String to Nothing is also True for "", so the Trim check after it
            ' only adds whitespace-only input.
            If Texto = Nothing Then
                Formata_Numerico_Dados = "0"
                Exit Function
            End If

            If Texto.Trim = "" Then
                Formata_Numerico_Dados = "0"
                Exit Function
            End If

            ' Periods are treated as thousands separators and the comma as the decimal mark:
            ' "3.000,50" becomes "3000,50" and then "3000.50". Text already written with a period
            ' decimal, such as "1.5", becomes "15".
            Texto = Replace(Texto, ".", "") '"3000,00"
            Texto = Replace(Texto, ",", ".")
            Formata_Numerico_Dados = Numero_Sql(Texto)
        Catch ex As Exception
            KeyBloqueado(False)

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same conversion as Formata_Numerico_Dados, without the KeyBloqueado call on error.
    ''' </summary>
    Public Function crtNumero(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtNumero = "0"
                Exit Function
            End If
            If Trim(Texto) = "" Then
                crtNumero = "0"
                Exit Function
            End If
            Texto = Replace(Texto, ".", "") '"3000,00"
            Texto = Replace(Texto, ",", ".")
            crtNumero = Numero_Sql(Texto)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Like Formata_Numerico_Dados, but blank input gives the SQL keyword null instead of 0.
    ''' </summary>
    Public Function Formata_Numerico_Nulo_Dados(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Numerico_Nulo_Dados = "null"
                Exit Function
            End If

            If Texto.Trim = "" Then
                Formata_Numerico_Nulo_Dados = "null"
                Exit Function
            End If

            Texto = Replace(Texto, ".", "") '"3000,00"
            Texto = Replace(Texto, ",", ".")
            Formata_Numerico_Nulo_Dados = Numero_Sql(Texto)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Blank text gives 0. Otherwise CDbl parses the text using the current culture's separators.
    ''' </summary>
    Public Function CDblMister(ByVal Texto As String) As Double
        Try

            If Texto = Nothing Then
                CDblMister = 0
                Exit Function
            End If

            If Texto.Trim = "" Then
                CDblMister = 0
                Exit Function
            End If

            CDblMister = CDbl(Texto)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Blank text gives False. CBool accepts "True" or "False" and numeric strings, with any
    ''' nonzero value giving True.
    ''' </summary>
    Public Function CBoolMister(ByVal Texto As String) As Boolean
        Try

            If Texto = Nothing Then
                CBoolMister = False
                Exit Function
            End If

            If Texto.Trim = "" Then
                CBoolMister = False
                Exit Function
            End If

            CBoolMister = CBool(Texto)

        Catch ex As Exception
            KeyBloqueado(False)

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same conversion and error handling as CBoolMister.
    ''' </summary>
    Public Function CBool2(ByVal Texto As String) As Boolean
        Try

            If Texto = Nothing Then
                CBool2 = False
                Exit Function
            End If

            If Texto.Trim = "" Then
                CBool2 = False
                Exit Function
            End If

            CBool2 = CBool(Texto)

        Catch ex As Exception
            KeyBloqueado(False)

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds a quoted, uppercase SQL text literal. Single quotes, null characters and double
    ''' quotes are removed rather than escaped, and blank input gives ''.
    ''' </summary>
    Public Function Formata_Texto_Dados(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Formata_Texto_Dados = "''"
                Exit Function
            End If

            If Texto = "" Then
                Formata_Texto_Dados = "''"
                Exit Function
            End If

            ' For example, "pão d'água" becomes 'PÃO DÁGUA' after the quote is dropped and the
            ' text is uppercased in the current culture.
            Texto = Replace(Texto, "'", "")
            Texto = Replace(Texto, vbNullChar, "")
            Texto = Replace(Texto, Chr(34), "")   '34 tipo (")
            Formata_Texto_Dados = "'" & Convert.ToString(Texto).ToUpper & "'"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as Formata_Numerico_Nulo_Dados, but errors are shown in a message box.
    ''' </summary>
    Public Function crtNumeroNullo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtNumeroNullo = "null"
                Exit Function
            End If
            If Texto.Trim = "" Then
                crtNumeroNullo = "null"
                Exit Function
            End If
            Texto = Replace(Texto, ".", "") '"3000,00"
            Texto = Replace(Texto, ",", ".")
            crtNumeroNullo = Numero_Sql(Texto)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks text already normalised to a period decimal against the invariant culture. It allows
    ''' surrounding spaces, a sign and one decimal point, but no grouping or exponent, so "-12.5"
    ''' passes and "1e3" throws FormatException.
    ''' </summary>
    Private Function Numero_Sql(ByVal Texto As String) As String
        Dim Valor As Decimal
        Dim Estilo As System.Globalization.NumberStyles = System.Globalization.NumberStyles.AllowLeadingWhite Or System.Globalization.NumberStyles.AllowTrailingWhite Or System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint
        If Not Decimal.TryParse(Texto, Estilo, System.Globalization.CultureInfo.InvariantCulture, Valor) Then
            Throw New FormatException("Valor numérico inválido.")
        End If
        ' The checked text is returned as written, not reformatted from the parsed Decimal.
        Return Texto
    End Function

End Module
