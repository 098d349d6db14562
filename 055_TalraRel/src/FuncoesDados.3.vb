' Shared helpers for WinForms screens and SQL Server access. They turn user-typed numbers (comma
' decimals, dot thousands) and text into SQL literals, build INSERT and DELETE statements for
' [Movimentação] and [Status Impressão] by string concatenation, and load query results into a
' DataView or the module-level Produtos_Impressao array. The statement builders depend on
' Formata_Numerico_Dados and Formata_Texto_Dados, then hand the finished text to Inserir_Registro
' over the shared ConexaoFuncoesDados. Most errors are caught where they happen and are reported
' through UsarCLS, shown in a MsgBox, or stored in MENSAGEM_ERRO, so callers see default return
' values instead of exceptions.
Imports System.Data.SqlClient

Imports System.Data

Imports System.text
Imports System.xml

Imports ClassesSelleRioNet
Imports CalendarioSelleRioNet

Partial Module FuncoesDados

    ''' <summary>
    ''' Formats a quantity with three decimals by truncating, not rounding, at the third place.
    ''' Under a comma-decimal culture, "1234,5" formats as "1.234,50000000000", and dropping the
    ''' last 8 characters leaves "1.234,500". Rounding happens only at the 11th decimal. If
    ''' formatting fails, the error is reported and the function returns Nothing.
    ''' </summary>
    Public Function FormataQTDE3(ByVal QTDE As String) As String
        ' The tag is appended rather than assigned, so UsarCLS.RotinaErro grows with each call.
        ' CarregaGridGlobal resets it by assignment instead.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_FormataPreco"

        Try
            If QTDE = "" Then
                FormataQTDE3 = "0,000"
            Else
                FormataQTDE3 = FormatNumber(QTDE, 11, -2, -2, -2)
                FormataQTDE3 = Mid(FormataQTDE3, 1, Len(FormataQTDE3) - 8)
            End If
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try
    End Function

    ''' <summary>
    ''' Fades the form by lowering Opacity from 1 in steps of 0.15 until it falls below 0.1. It
    ''' never closes or hides the form, so the caller must do that afterwards. DoEvents lets pending
    ''' messages, including repaints, run between steps.
    ''' </summary>
    Public Sub Efeito_Fecha_Tela(ByVal Frm As System.Windows.Forms.Form)
        Dim Contador As Double

        Contador = 1
        While Contador >= 0.1
            Application.DoEvents()
            Frm.Opacity = Contador
            Contador = Contador - 0.15
        End While
    End Sub

    ''' <summary>
    ''' Labels a prompt with Texto1 and prepares the input control Objeto2 for a new entry. Both
    ''' arguments are late-bound, so any member that is missing only fails at run time and is caught
    ''' below. The formatting mode is chosen from the label text.
    ''' </summary>
    Public Function MudaStatusDigitacao(ByVal Objeto1 As Object, ByVal Objeto2 As Object, ByVal Texto1 As String, ByVal Tamanho2 As Integer, ByVal TextoSenha As String)

        Try
            Objeto1.Text = Texto1
            Objeto2.Text = ""
            Objeto2.MaxLength = Tamanho2
            Objeto2.PasswordChar = TextoSenha
            Select Case Texto1
                ' These labels switch the input to integer formatting. "Telefone" and every other
                ' label fall through to the phone-number format.
                Case "Quantidade", "Valor Repique", "Troco Extra", "Sangria", "Quantidade Produtos"
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro

                Case "Telefone"
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.TelefoneBrasileiro

                Case Else
                    Objeto2.Formatacao = Controles.TextoNumerico.TipoFormatacao.TelefoneBrasileiro

            End Select
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the first row whose cell in column pCol starts with pTexto, ignoring case, then
    ''' selects it and makes it current. Any exception is swallowed, leaving the grid as far as the
    ''' loop got.
    ''' </summary>
    Public Sub Localiza_NaLista(ByRef grd As System.Windows.Forms.DataGrid, ByRef CurrencyManage As System.Windows.Forms.CurrencyManager, ByVal pTexto As String, ByVal pCol As Integer)

        Dim Linha_1 As Integer
        Dim tamanho As Integer
        Dim Texto As String
        Dim PesquisaInternaTexto As String

        Try

            Texto = pTexto.ToUpper()
            tamanho = Texto.Length

            ' Every row is unselected and the position reset to the top before searching, so an
            ' empty search still clears the previous highlight.
            For Linha_1 = 0 To CurrencyManage.Count - 1
                grd.UnSelect(Linha_1)
            Next Linha_1
            CurrencyManage.Position = 0

            If tamanho = 0 Then Exit Sub
            For Linha_1 = 0 To CurrencyManage.Count - 1

                PesquisaInternaTexto = Convert.ToString(grd.Item(Linha_1, pCol))
                ' Left returns the whole cell when the cell is shorter than the search text. So
                ' search "AB" finds "Abacaxi" ("AB" = "AB"), but cell "A" gives "A" and doesn't
                ' match.
                If Left(Texto, tamanho) = Left(PesquisaInternaTexto, tamanho).ToUpper() Then
                    grd.Select(Linha_1)
                    CurrencyManage.Position = Linha_1
                    Exit Sub
                End If
            Next Linha_1

        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes table and terminal to UsarCLS.StatusNumeroDelete on the shared connection, with
    ''' UsarCLS.FrmVenda as the form argument.
    ''' </summary>
    Public Function SaiStatusLocal(ByVal Mesa As String, ByVal Terminal As String)
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_SaiStatusLocal"

        Try
            UsarCLS.StatusNumeroDelete(ConexaoFuncoesDados, Mesa, Terminal, UsarCLS.FrmVenda, False)
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try
    End Function
    ''' <summary>
    ''' Optionally clears a late-bound control, then enables it and gives it focus. Enabling must
    ''' come first, because a disabled control can't take focus.
    ''' </summary>
    Public Function LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_LimpaeFoco"

        Try
            If Limpa = True Then Objeto.text = ""

            Objeto.Enabled = True
            Objeto.Focus()
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' With Trunca set, the value is formatted to five decimals, then cut two characters after the
    ''' comma. For example, "3,14159" becomes "3,14", and "2,999996" rounds first to "3,00000" and
    ''' becomes "3,00". The cut relies on a comma separator: with none, Ind is 0 and only the first
    ''' two characters remain.
    ''' </summary>
    Public Function FormatarNumero2Casas(ByVal Texto As String, ByVal Trunca As Boolean) As String

        Const TruncarSim As Boolean = True
        Const TruncarNao As Boolean = False

        Try
            If Trunca = TruncarNao Then FormatarNumero2Casas = Format(Texto, "0.00")
            If Trunca = TruncarSim Then
                FormatarNumero2Casas = Format(CDbl(Texto), "0.00000")
                Dim Ind As Integer = InStr(FormatarNumero2Casas, ",")
                FormatarNumero2Casas = Mid(FormatarNumero2Casas, 1, (Ind + 2))
            End If


        Catch EX As Exception
            ' On any conversion error, the original text is returned unchanged.
            FormatarNumero2Casas = Texto

        End Try

    End Function

    ''' <summary>
    ''' Replaces the file with a single line, strStexto followed by a newline. The result is True
    ''' only if creating and writing succeeded.
    ''' </summary>
    Public Function Grava_Arquivo_Texto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        Dim arquivoTexto As System.IO.StreamWriter

        Try
            Dim Arquivo_apagar As New System.IO.FileInfo(Arquivo)
            If Arquivo_apagar.Exists = True Then
                Arquivo_apagar.Delete()
            End If

            ' Cria um objeto stream para escrever a informação
            ' que vai ser armazenada no arquivo de texto
            arquivoTexto = New System.IO.StreamWriter(Arquivo)

            ' Escreve a linha de texto acima no arquivo
            arquivoTexto.WriteLine(strTexto)

            ' Retorna que a gravação foi executada
            Grava_Arquivo_Texto = True

        Catch ex As Exception
            Grava_Arquivo_Texto = False
            MsgBox("Erro: " & ex.Message)
        Finally
            ' arquivoTexto stays Nothing when the StreamWriter could not be created. The guard
            ' prevents a second error, and Close flushes the buffered text to disk.
            If Not arquivoTexto Is Nothing Then arquivoTexto.Close()
        End Try
    End Function

    Public Function Deleta_Balcao(ByVal Mesa As String) As Boolean
        Dim Consulta As String

        Deleta_Balcao = False
        ' Mesa passes through Formata_Numerico_Dados, so an empty value becomes 0 and the
        ' statement deletes the rows whose Mesa is 0.
        Consulta = "Delete From [Movimentação] where Mesa =" & Formata_Numerico_Dados(Mesa)

        If Inserir_Registro(ConexaoFuncoesDados, Consulta) = True Then
            Deleta_Balcao = True
        End If
    End Function

    Public Function Deleta_Item_Balcao(ByVal Mesa As String, ByVal ContadorProduto As String) As Boolean
        Dim Consulta As String

        Deleta_Item_Balcao = False
        ' A single item is identified by the pair Mesa and [Contador Inteiros]. Deleta_Balcao uses
        ' Mesa alone, which removes every item for that table.
        Consulta = "Delete From [Movimentação] where Mesa =" & Formata_Numerico_Dados(Mesa) & " and [Contador Inteiros]=" & Formata_Numerico_Dados(ContadorProduto)

        If Inserir_Registro(ConexaoFuncoesDados, Consulta) = True Then
            Deleta_Item_Balcao = True
        End If
    End Function

    Public Function Inserir_Balcao(ByVal Mesa As String, ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal QuantidadeProduto As String, ByVal PrecoProduto As String, ByVal ContadorProduto As String, ByVal ObservacaoProduto As String) As Boolean
        Dim Consulta As String

        Inserir_Balcao = False
        ' Numeric fields go through Formata_Numerico_Dados (comma decimal to dot), and names or
        ' notes go through Formata_Texto_Dados, which uppercases them and strips quotes. The
        ' values must stay in the same order as the column list.
        Consulta = "Insert into [Movimentação] (Mesa,[Código Produto],[Nome Produto],Quantidade,Preço,[Contador Inteiros],Observação) Values (" & Formata_Numerico_Dados(Mesa) & "," & Formata_Numerico_Dados(CodigoProduto) & "," & Formata_Texto_Dados(NomeProduto) & "," & Formata_Numerico_Dados(QuantidadeProduto) & "," & Formata_Numerico_Dados(PrecoProduto) & "," & Formata_Numerico_Dados(ContadorProduto) & "," & Formata_Texto_Dados(ObservacaoProduto) & ")"

        If Inserir_Registro(ConexaoFuncoesDados, Consulta) = True Then
            Inserir_Balcao = True
        End If

    End Function

    ''' <summary>
    ''' Records a pending print job (Impresso 0, stamped with the server's GETDATE()) and returns
    ''' its GUID as the control number, or "" if the insert failed.
    ''' </summary>
    Public Function Gerar_Numero_Controle_Impresso(ByVal Destino As String) As String
        Dim Consulta As String
        Dim N_Controle As String
        Dim GerarGuid As String

        Gerar_Numero_Controle_Impresso = ""

        GerarGuid = System.Guid.NewGuid.ToString

        ' Destino is escaped by doubling apostrophes, so its text is kept as typed. The GUID goes
        ' through Formata_Texto_Dados, which stores it in uppercase, matching the uppercased value
        ' returned below.
        Consulta = "Insert into [Status Impressão] (Destino,Impresso,Data,Guid) Values ('" & Replace(Destino, "'", "''") & "',0,GETDATE()," & Formata_Texto_Dados(GerarGuid) & " )"

        If Inserir_Registro(ConexaoFuncoesDados, Consulta) = False Then
            Gerar_Numero_Controle_Impresso = ""
        Else
            Gerar_Numero_Controle_Impresso = GerarGuid.ToUpper
        End If

    End Function

    ''' <summary>
    ''' Refills the module-level Produtos_Impressao array from Consulta, which must return the
    ''' columns Código Produto, Nome Produto, Quantidade, Preço and Observação. Returns True once at
    ''' least one row has been read.
    ''' </summary>
    Public Function Preenche_Produtos_Impressao(ByVal StrConn As String, ByVal Consulta As String) As Boolean
        Dim conn As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        Preenche_Produtos_Impressao = False
        ' Clearing first means a NULL column leaves that field at its default, not at a value from
        ' a previous fill.
        Array.Clear(Produtos_Impressao, 0, Produtos_Impressao.Length)
        Total_Produtos_Impressao = 0

        conn = New SqlConnection(StrConn)
        Try

            conn.Open()
            cmd = New SqlCommand(Consulta, conn)
            dr = cmd.ExecuteReader()


            While dr.Read()
                ' The counter is incremented before it is used, so rows fill indexes
                ' 1..Total_Produtos_Impressao and index 0 stays empty. More rows than the array
                ' holds raise an error. That error lands in MENSAGEM_ERRO, and the rows already
                ' copied are kept.
                Total_Produtos_Impressao = Total_Produtos_Impressao + 1
                If Not IsDBNull(dr("Código Produto")) Then Produtos_Impressao(Total_Produtos_Impressao).Codigo = dr("Código Produto")
                If Not IsDBNull(dr("Nome Produto")) Then Produtos_Impressao(Total_Produtos_Impressao).Nome = dr("Nome Produto")
                If Not IsDBNull(dr("Quantidade")) Then Produtos_Impressao(Total_Produtos_Impressao).Qtde = dr("Quantidade")
                If Not IsDBNull(dr("Preço")) Then Produtos_Impressao(Total_Produtos_Impressao).Preco = dr("Preço")
                If Not IsDBNull(dr("Observação")) Then Produtos_Impressao(Total_Produtos_Impressao).Observacao = dr("Observação")

                Preenche_Produtos_Impressao = True
            End While

        Catch ex As Exception
            MENSAGEM_ERRO = ex.Message
        Finally
            conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Runs Consulta as a reader on its own connection and closes it without reading any rows. True
    ''' means only that opening both connections and executing raised no exception.
    ''' </summary>
    Public Function Recalcula_Saldo(ByVal Banco_Dados As String, ByVal Consulta As String, ByVal N_Controle As String, ByVal Codigo_Conta As String) As Boolean
        Dim conn As SqlConnection
        Dim Con As SqlConnection
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim cm As SqlCommand


        Try
            conn = New SqlConnection(Banco_Dados)
            Con = New SqlConnection(Banco_Dados)
            cmd = New SqlCommand(Consulta, conn)
            cm = New SqlCommand

            conn.Open()
            Con.Open()

            dr = cmd.ExecuteReader()

            Recalcula_Saldo = True

            dr.Close()
        Catch ex As Exception
            Recalcula_Saldo = False

            Recalcula_Saldo = False
            MENSAGEM_ERRO = ex.Message
        Finally
            conn.Close()
            Con.Close()
        End Try

        Exit Function
    End Function

    Public Function Restaura_Data(ByVal texto As String) As String
        If texto = "" Then Restaura_Data = ""
    End Function

    Public Function AdicionaListaProdutosMesa(ByVal Controle As System.Windows.Forms.ListView, ByVal Mesa As String, ByVal ContadorItens As Object, ByVal ExibeDataHora As Boolean, ByVal CarregarNaoEncerrados As Boolean) As Boolean


    End Function

    Public Function CalculaTotalMesa(ByVal Subtotal As Object, ByVal Servico As Object, ByVal Desconto As Object, ByVal Total As Object) As Boolean

    End Function

    ''' <summary>
    ''' Fills a DataSet from consulta, always naming the table "Contas a Pagar", and returns that
    ''' table's DefaultView. On error it returns Nothing. As a side effect, it sets the module-level
    ''' Chave_DataGrid to "N Controle".
    ''' </summary>
    Public Function CarregaGridGlobal(ByVal strconn As String, ByVal consulta As String, ByVal consulta_rpt As String) As DataView
        Dim dadapterContas As SqlClient.SqlDataAdapter
        Dim dsContas As DataSet
        Dim dvContas As DataView

        Dim conn As SqlClient.SqlConnection
        Dim Consulta_C As String


        UsarCLS.RotinaErro = "_CarregaGridGlobal"

        Try
            MENSAGEM_ERRO = ""
            conn = New SqlClient.SqlConnection(strconn)
            Consulta_C = consulta

            dsContas = New DataSet
            dadapterContas = New SqlClient.SqlDataAdapter(Consulta_C, conn)
            ' Fill opens and closes the connection itself when it finds it closed, so no explicit
            ' Open is needed.
            dadapterContas.Fill(dsContas, "Contas a Pagar")
            dvContas = dsContas.Tables("Contas a Pagar").DefaultView

            CarregaGridGlobal = dvContas

            Chave_DataGrid = "N Controle"
            conn.Close()

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function


    'Funções de Formatação para o SQl

    Public Function Formata_Booelano_Dados(ByVal Valor As Boolean) As Integer

        Try
            If Valor = False Then
                Formata_Booelano_Dados = 0
                Exit Function
            End If

            If Valor = True Then Formata_Booelano_Dados = 1 Else Formata_Booelano_Dados = 0

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function
    Public Function crtBooleano(ByVal Valor As Boolean) As Integer

        Try
            If Valor = False Then
                crtBooleano = 0
                Exit Function
            End If

            If Valor = True Then crtBooleano = 1 Else crtBooleano = 0

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function
    ''' <summary>
    ''' Converts a pt-BR number to a SQL literal. Dots are taken as thousands separators and
    ''' removed, then the comma becomes the decimal point: "1.234,56" → "1234,56" → "1234.56". A
    ''' dot-decimal "1.5" therefore becomes "15". Blank input gives "0". If validation fails, the
    ''' error is reported and the result is Nothing.
    ''' </summary>
    Public Function Formata_Numerico_Dados(ByVal Texto As String) As String

        Try
            ' Comparing a String to Nothing with = also matches "", so this branch covers empty
            ' input as well as null.
            If Texto = Nothing Then
                Formata_Numerico_Dados = "0"

                Exit Function
            End If
            If Texto.Trim = "" Then
                Formata_Numerico_Dados = "0"
                Exit Function
            End If

            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", ".")
            Formata_Numerico_Dados = ValidaNumeroSql(Texto)

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Same conversion as Formata_Numerico_Dados, using the Trim function instead of the Trim
    ''' method.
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

            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", ".")
            crtNumero = ValidaNumeroSql(Texto)

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Same conversion, but blank input becomes the literal null, so the column receives SQL NULL
    ''' instead of 0.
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

            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", ".")
            Formata_Numerico_Nulo_Dados = ValidaNumeroSql(Texto)

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Converts with CDbl under the current culture. Blank input and any conversion error both
    ''' yield 0, the Double default; errors are also reported through UsarCLS.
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

        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' CBool accepts "True"/"False" and numeric strings, where any nonzero number is True. Blank or
    ''' unconvertible text yields False.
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
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try
    End Function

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
        Catch EX As Exception
            UsarCLS.MontaMsgErro(EX.Message, True)
            UsarCLS.MontaInsertErro(EX.Message)

        End Try
    End Function

    ''' <summary>
    ''' Builds an uppercase, quoted SQL string by deleting apostrophes, null characters and double
    ''' quotes rather than escaping them. For example, "O'Brien" becomes 'OBRIEN'. Empty input gives
    ''' the empty literal ''.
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

            Texto = Replace(Texto, "'", "")
            Texto = Replace(Texto, vbNullChar, "")
            Texto = Replace(Texto, Chr(34), "")
            Formata_Texto_Dados = "'" & Convert.ToString(Texto).ToUpper & "'"

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same as Formata_Numerico_Nulo_Dados, except that errors are shown with MsgBox and the result
    ''' is Nothing.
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
            Texto = Replace(Texto, ".", "")
            Texto = Replace(Texto, ",", ".")
            crtNumeroNullo = ValidaNumeroSql(Texto)

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    Public Function crtTexto(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtTexto = "''"
                Exit Function
            End If
            If Texto = "" Then
                crtTexto = "''"
                Exit Function
            End If

            Texto = Replace(Texto, "'", "")
            Texto = Replace(Texto, vbNullChar, "")
            Texto = Replace(Texto, Chr(34), "")
            crtTexto = "'" & Convert.ToString(Texto).ToUpper & "'"

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Like crtTexto, but empty input produces the literal null instead of ''.
    ''' </summary>
    Public Function crtTextoNullo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                crtTextoNullo = "null"
                Exit Function
            End If
            If Texto = "" Then
                crtTextoNullo = "null"
                Exit Function
            End If

            Texto = Replace(Texto, "'", "")
            Texto = Replace(Texto, vbNullChar, "")
            Texto = Replace(Texto, Chr(34), "")
            crtTextoNullo = "'" & Convert.ToString(Texto).ToUpper & "'"

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks the converted text with invariant-culture Float parsing: optional sign, dot decimal,
    ''' exponent and surrounding spaces are allowed, thousands separators are not. Input with two
    ''' commas, for example, fails here. It returns the text as given, not reformatted, so "1e3"
    ''' passes through unchanged. The FormatException it throws is caught by each caller.
    ''' </summary>
    Private Function ValidaNumeroSql(ByVal Texto As String) As String
        Dim Valor As Decimal
        If Not Decimal.TryParse(Texto, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, Valor) Then
            Throw New FormatException("Valor numérico inválido.")
        End If
        Return Texto
    End Function

End Module
