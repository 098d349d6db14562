''' <summary>
''' Sends print files to a printer port and keeps process-wide settings, license fields, helper
''' objects and database credentials as module-level state. Imprime_Arquivo reads a print file's
''' header lines through Le_Linha and opens the port on a caller-supplied port object. It checks the
''' port with Verifica_Status_Porta, then sends each body line through ConvertToBin until it reaches
''' a "999" line. The database helpers build SQL text with the Formata_* functions and run it
''' through Inserir_Registro and Procura_Campo; AdicionaImpressoraCodigo and
''' Gerar_Numero_Controle_Impresso overwrite the shared Servidor fields before each use. The file
''' helpers read and rewrite print files, and the WMI and directory helpers report this machine's
''' name, MAC, IP, domain and domain computers; the shared Mensagem field carries the last error
''' text.
''' </summary>
Module Gerenciador_Impressao
    Public VersaoMC As String
    Public ReleaseMC As String
    Public ConfigLicenca As String
    Public ConfigCaixa As String
    Public ConfigTerminal As String
    Public ConfigProprietarioLicenca As String
    Public ConfigNomeFantasia As String
    Public ConfigEndereco As String
    Public ConfigCidade As String
    Public ConfigEstado As String
    Public ConfigCEP As String
    Public ConfigTelefone As String
    Public ConfigFax As String
    Public ConfigCGC As String
    Public ConfigIE As String

    Public Licenca_Terminal_Lancamento As Boolean
    Public Licenca_Terminal_Lancamento_Quantidade As String
    Public Licenca_Office As Boolean
    Public Licenca_Office_Quantidade As String
    Public Licenca_Vendas As String
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_TEF As Boolean
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_Loja As String
    Public Licenca_FTP As String
    Public Licenca_UsuarioFTP As String
    Public Licenca_SenhaFTP As String
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    Public Licenca_Trava As Boolean
    Public Licenca_Vencimento As String
    Public Licenca_Portaria As String
    Public Licenca_WebService As String
    Public Licenca_TerminalServer As String
    Public Licenca_Licenca As String
    Public Licenca_Hardlock As String
    Public Licenca_Versao_Inicial As String
    Public Licenca_Release_Inicial As String
    Public Licenca_Data_Inicial As String
    Public Licenca_Versao As String
    Public Licenca_Release As String
    Public Licenca_Data_Atual As String
    Public Licenca_Full As String
    Public Licenca_Light As String
    Public Licenca_Fiscal As String
    Public Licenca_Manutencao As String
    Public Licenca_TEF_Discado As String
    Public Licenca_Diretorio_Site As String
    Public Trava_Ativado As Boolean
    Public Licenca_Modelo_ECF As String
    Public Licenca_Serie_ECF As String
    Public Licenca_BalcaoBNF As Boolean
    Public Licenca_MesaBNF As Boolean
    Public Licenca_CartaoBNF As Boolean
    Public Licenca_EntregaBNF As Boolean
    Public Licenca_TouchBNF As Boolean
    Public Licenca_DataAutenticacao As String
    Public Licenca_Atualizar As Boolean
    Public Licenca_DataAtualizacao As String
    Public Licenca_LinkAtualizacao As String
    Public Licenca_Fidelidade As Boolean
    Public Licenca_Fidelidade_QTDE As String
    Public Licenca_PAF As Boolean
    Public Licenca_IMP As Boolean
    Public Licenca_NFe As String
    Public Licenca_GECF As Boolean
    Public Licenca_Promo As Boolean
    Public Licenca_Live As Boolean
    Public Licenca_Gerador_Relatorio As Boolean
    Public Licenca_Entrega_Programada As Boolean

    ''' <summary>
    ''' Meio returns this when Mid throws.
    ''' </summary>
    Public Nullo As String = ""
    Public UsarCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    Public UsarNET As New ClassesSelleRioNet.ClassesInternet
    Public UsarSite As New ServicoSiteTELSAREX.Service1
    Public UsarSite_Alternativo As New ServicoSiteTELSAREX_Alternativo.Service1
    Public Chave As String = "[CHAVE]"
    Public Config_Chave As String = "[CONFIG_CHAVE]"
    Public Config_Acesso = "[CODIGO_ACESSO]"
    ''' <summary>
    ''' Holds the last error text: Inserir_Registro stores the exception message here, and
    ''' Imprime_Arquivo stores the text returned by Verifica_Status_Porta, so callers read it after
    ''' a False result.
    ''' </summary>
    Public Mensagem As String

    ''' <summary>
    ''' AdicionaImpressoraCodigo and Gerar_Numero_Controle_Impresso reassign these three fields
    ''' before building each connection string, so any value set elsewhere is replaced on those
    ''' calls.
    ''' </summary>
    Public Servidor As String
    Public Usuario_Servidor As String
    Public Senha_Servidor As String

    ''' <summary>
    ''' Holds 33 slots (0 to 32). ConvertToBin matches entries by their first three characters, uses
    ''' the slot index as the character code, and uses each entry's length to decide how far to
    ''' skip.
    ''' </summary>
    Private Symbols(32) As String

    ''' <summary>
    ''' Declares an entry point of the native library; with no Charset clause, VB marshals the ByVal
    ''' String argument as ANSI.
    ''' </summary>
    Public Declare Function C500 Lib "C50032.DLL" (ByVal Entra As String) As Integer

    ''' <summary>
    ''' Maps True to 1 and False to 0.
    ''' </summary>
    Public Function Formata_Booelano_Dados(ByVal valor As Boolean) As Integer
        Dim Valor_Formatado As Integer

        If valor = True Then
            Valor_Formatado = 1
        Else
            Valor_Formatado = 0
        End If
        Return Valor_Formatado
    End Function
    ''' <summary>
    ''' Builds a quoted, upper-cased SQL literal: commas become spaces and single quotes are
    ''' doubled, so "d'ab, c" becomes 'D''AB  C'. An empty text yields ''.
    ''' </summary>
    Public Function Formata_Texto_Dados(ByVal texto As String) As String
        Dim Valor_Formatado As String
        If texto <> "" Then
            texto = Replace(texto, ",", " ")
            texto = Replace(texto, "'", "''")
        End If
        Valor_Formatado = "'" & Convert.ToString(texto).ToUpper & "'"

        Return Valor_Formatado
    End Function
    ''' <summary>
    ''' Builds a SQL Server CONVERT(..., 102) expression. Year and month come from Year/Month, which
    ''' parse the text under the current culture, while the day is always the first two characters.
    ''' The text must therefore start with a two-digit day, as in dd/mm/yyyy. An empty text yields
    ''' ''.
    ''' </summary>
    Public Function Formata_Data_Dados(ByVal texto As String) As String
        Dim Valor_Formatado As String
        If texto = "" Then
            Valor_Formatado = "''"
        Else
            Valor_Formatado = "CONVERT(DATETIME, '" & CType(Year(texto), String) & "-" & CType(Month(texto), String) & "-" & Microsoft.VisualBasic.Left(texto, 2) & "', 102)"
        End If
        Return Valor_Formatado
    End Function
    ''' <summary>
    ''' Opens its own connection, runs the query and returns column Campo of the first row as a
    ''' String, or "" when there is no row. There is no Catch, so connection and query errors reach
    ''' the caller.
    ''' </summary>
    Public Function Procura_Campo(ByVal Conexao As String, ByVal SelectCMD As String, ByVal Campo As String) As String
        Dim objConnDb As System.Data.SqlClient.SqlConnection
        Dim objCmdSelect As System.Data.SqlClient.SqlCommand
        Dim objDR_Registro As System.Data.SqlClient.SqlDataReader
        Dim ConexaoStr As String

        Procura_Campo = ""

        ConexaoStr = Conexao
        objConnDb = New System.Data.SqlClient.SqlConnection(ConexaoStr)
        objCmdSelect = New System.Data.SqlClient.SqlCommand(SelectCMD, objConnDb)
        Try
            objConnDb.Open()
            objDR_Registro = objCmdSelect.ExecuteReader()
            ' On an empty result the reader is closed before exiting; the Finally block still
            ' closes the connection.
            If objDR_Registro.Read() = False Then
                objDR_Registro.Close()
                Procura_Campo = ""
                Exit Function
            Else
                Procura_Campo = objDR_Registro(Campo)
            End If
        Finally
            objConnDb.Close()
        End Try
    End Function

    ''' <summary>
    ''' Keeps the list short: once it holds 10 or more rows, it is cleared entirely before the new
    ''' row is added. With 10 rows present, the new row becomes the only one. The new row is
    ''' scrolled into view and selected.
    ''' </summary>
    Public Function Adiciona_Lista_Impressos(ByVal Lista As ListView, ByVal Coluna1 As String, ByVal Coluna2 As String, _
    ByVal Coluna3 As String, ByVal Indice_Imagem As Short) As Boolean
        Adiciona_Lista_Impressos = False
        Dim x As ListViewItem
        If Lista.Items.Count >= 10 Then
            Lista.Items.Clear()
        End If
        x = New ListViewItem(Coluna1, Indice_Imagem)
        x.SubItems.Add(Coluna2)
        x.SubItems.Add(Coluna3)
        Lista.Items.Add(x)
        Lista.EnsureVisible(Lista.Items.Count - 1)
        Lista.Items.Item(Lista.Items.Count - 1).Selected = True
        Adiciona_Lista_Impressos = True
    End Function
    ''' <summary>
    ''' Replaces the stored codes for a printer model by deleting, then inserting. Each statement
    ''' runs through its own Inserir_Registro call and so in its own transaction. A failed delete
    ''' returns False without inserting, and a failed insert leaves no row for the model; Mensagem
    ''' holds the error in both cases.
    ''' </summary>
    Public Function AdicionaImpressoraCodigo(ByVal Modelo As String, ByVal Expandido As String, _
    ByVal Normal As String, ByVal CorteTotal As String, ByVal CorteParcial As String) As Boolean
        Servidor = "servidor.example\sqlinstancia"
        Usuario_Servidor = "sa"
        Senha_Servidor = "[SENHA]"
        'deleta o que existir com este nome
        Dim Sql As String = "Delete from ImpressorasCodigos where [Modelo Impressora]='" & Replace(Modelo, "'", "''") & "'"
        If Not Inserir_Registro("data source=" & Servidor & ";DataBase=B96700001;UID=" & Usuario_Servidor & "; pwd=" & Senha_Servidor & ";", Sql) Then
            AdicionaImpressoraCodigo = False
            Exit Function
        End If

        Sql = "Insert into [ImpressorasCodigos] ([Modelo Impressora],Expandido,Normal,[Corte Total],[Corte Parcial]) Values ('" & Replace(Modelo, "'", "''") & "','" & _
        Replace(Expandido, "'", "''") & "','" & Replace(Normal, "'", "''") & "','" & Replace(CorteTotal, "'", "''") & "','" & Replace(CorteParcial, "'", "''") & "')"

        ' Every value is quote-escaped the same way as in the delete, so the model key matches the
        ' one just removed.
        If Not Inserir_Registro("data source=" & Servidor & ";DataBase=B96700001;UID=" & Usuario_Servidor & "; pwd=" & Senha_Servidor & ";", Sql) Then
            AdicionaImpressoraCodigo = False
        Else
            AdicionaImpressoraCodigo = True
        End If
    End Function
    ''' <summary>
    ''' Inserts a status row with Impresso = 0, the current time and a fresh GUID, then reads back
    ''' that row's Contador column by GUID. Contador is not supplied by the insert, so its value
    ''' comes from the database, and the unique GUID is the only way to locate the new row. Returns
    ''' "" when the insert fails.
    ''' </summary>
    Public Function Gerar_Numero_Controle_Impresso(ByVal Destino As String) As String
        Gerar_Numero_Controle_Impresso = ""
        'Gera guid
        Dim Guid As String = System.Guid.NewGuid.ToString

        Dim Sql As String

        Servidor = "servidor.example\sqlinstancia"
        Usuario_Servidor = "sa"
        Senha_Servidor = "[SENHA]"

        'grava controle status
        Sql = "Insert into [Status Impressão] (Destino,Impresso,Data,Guid) Values ('" & Replace(Destino, "'", "''") & "',0," & Formata_Data_Dados(Now) & "," & Formata_Texto_Dados(Guid) & " )"
        If Not Inserir_Registro("data source=" & Servidor & ";DataBase=B96700001;UID=" & Usuario_Servidor & "; pwd=" & Senha_Servidor & ";", Sql) Then
            Gerar_Numero_Controle_Impresso = ""
        Else
            ' Both the insert and this lookup pass the GUID through Formata_Texto_Dados, so both
            ' are upper-cased and the values match.
            Gerar_Numero_Controle_Impresso = Procura_Campo("data source=" & Servidor & ";DataBase=B96700001;UID=" & Usuario_Servidor & "; pwd=" & Senha_Servidor & ";", "Select * from [Status Impressão] where GUID=" & Formata_Texto_Dados(Guid), "Contador")
        End If

    End Function
    ''' <summary>
    ''' Runs one non-query statement inside a transaction on a new connection and returns True after
    ''' Commit. On any exception it stores the message in Mensagem, rolls back if a transaction
    ''' exists and returns False; the connection is closed in every case.
    ''' </summary>
    Public Function Inserir_Registro(ByVal strconn As String, ByVal consulta As String) As Boolean
        Dim objtr As System.Data.SqlClient.SqlTransaction
        Dim objcmd As System.Data.SqlClient.SqlCommand
        Dim Conn As New System.Data.SqlClient.SqlConnection(strconn)
        Try
            objcmd = New System.Data.SqlClient.SqlCommand(consulta, Conn)

            objcmd.Connection.Open()
            objtr = Conn.BeginTransaction()
            objcmd.Transaction = objtr
            objcmd.ExecuteNonQuery()
            objtr.Commit()
            Inserir_Registro = True
        Catch ex As Exception
            Mensagem = ex.Message

            ' The transaction is still Nothing when Open or BeginTransaction failed, so there is
            ' nothing to roll back.
            If Not objtr Is Nothing Then objtr.Rollback()
            Inserir_Registro = False
        Finally
            objcmd.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Copies text through unchanged except for "&lt;" codes. "&lt;" followed by digits emits Chr
    ''' of up to three digits read by Val. "&lt;" followed by a name emits the character whose code
    ''' is the index of the Symbols entry with the same first three characters.
    ''' </summary>
    Public Function ConvertToBin(ByVal Strng As String) As String

        'Declare variables:
        Dim f As Integer = 1
        Dim i As Short
        Dim CurrentChar As Integer
        Dim NewChar As String
        'Loop through entire string:
        For i = f To Len(Strng)
            ' i is changed inside the loop; after each skip, Next adds one more, which lands past
            ' the closing ">".
            If Mid(Strng, i, 1) = "<" Then
                'For special command characters:
                CurrentChar = CInt(Val(Mid(Strng, i + 1, 3)))

                ' Val returns 0 for a name such as "<ABC", so a leading "0" is what tells the
                ' numeric code "<0>" apart from a named one.
                If CurrentChar = 0 And Mid(Strng, i + 1, 1) <> "0" Then

                    'Loop through array Symbols until a match is found:
                    For CurrentChar = 0 To 30

                        'Find the matching command character
                        If Left(Symbols(CurrentChar), 3) = Mid(Strng, i + 1, 3) Then
                            ' If no entry in 0..30 matches, the loop leaves CurrentChar at 31, so
                            ' Chr(31) is emitted and Symbols(31) sets the skip.
                            Exit For
                        End If
                    Next
                    'Add chr value of the command character:
                    NewChar = NewChar & Chr(CurrentChar)
                    'Increment the position by the length of the special command:
                    If Right(Symbols(CurrentChar), 1) = ">" Then
                        ' For an entry of length n ending in ">", i moves n places, onto the
                        ' closing ">"; an entry without ">" moves n + 1, assuming the text has a
                        ' ">" the entry lacks.
                        i = i + Len(Symbols(CurrentChar))
                    Else
                        i = i + Len(Symbols(CurrentChar)) + 1
                    End If
                Else
                    'If the command is already in Chr format

                    ''''Following test apply to numeric and specia commands''''
                    ''''that directly use Chr values to output to printer    ''''
                    ''''special characters like chr(254) 0/45 degree''''''''''

                    NewChar = NewChar & Chr(CurrentChar)

                    'Increment the position by the length of the special command:
                    i = i + 2
                    ' The skip length matches the digit count. For "A<27>B" with "<" at 2:
                    ' Val("27>") = 27, i = 2 + 2 + 1 = 5 (the ">"), and Next moves to "B", giving
                    ' "A" & Chr(27) & "B". "<254>" skips 4, and "<7>" skips 2.
                    If CurrentChar >= 10 Then i = i + 1
                    If CurrentChar >= 100 Then i = i + 1
                End If
            Else
                'Add each letter to the NewChar string...
                NewChar = NewChar & Mid(Strng, i, 1)
            End If
        Next
        'Return the completed bin string (without special codes):
        ConvertToBin = NewChar
    End Function

    ''' <summary>
    ''' Returns "" when the port is usable, or a message otherwise. A port name containing "COM" is
    ''' polled in a loop on SerialStatus; any other port gets a single ParallelStatus read tested
    ''' against the bit masks below.
    ''' </summary>
    Private Function Verifica_Status_Porta(ByVal Ferramenta As Object, ByVal Porta As String, ByVal ModeloImpressora As String) As String

        'Constante de Status da porta
        Dim ComOpen, ComSent, ComReceive, ComError, ComRTS, ComCTS, ComDTR, _
        ComDSR, ComCD, ComRING, ComEOF, ComBusy As Object

        ' Upper-word masks for the serial port state; the low byte below holds the line and status
        ' bits, and the parallel branch reuses several of them as masks.
        ComOpen = &H10000
        ComSent = &H20000
        ComReceive = &H40000
        ComError = &H80000

        ComRTS = &H1
        ComCTS = &H2
        ComDTR = &H4
        ComDSR = &H8
        ComCD = &H10
        ComRING = &H20
        ComEOF = &H40
        ComBusy = &H80

        Dim Tentativas As Short
        Dim Status As Long

        '''''''''''''''''''''''''''''''
        'Checa Status Porta, Serial
        'Aqui podemos ver se o cabo esta desconectado...
        If InStr(UCase(Porta), "COM") > 0 Then
            ' One counter is shared by every wait below, so the whole poll gives up after more
            ' than 50 retries in total, whichever bit caused them.
            Tentativas = 0
            Do
                ' The port object is late bound (Object), so SerialStatus, Sleep and the other
                ' members are resolved at run time.
                Status = Ferramenta.SerialStatus

                ' A status of -1 ends the poll at once with the open-failure message.
                If Status = -1 Then
                    'Problemas ao abrir a porta
                    Verifica_Status_Porta = "Problemas ao abrir a porta."
                    Exit Do
                End If

                'Com Aberta
                If Status And ComOpen Then
                    Verifica_Status_Porta = ""
                Else
                    ' While the port is not yet open, retry with a short Sleep(50); Continue Do
                    ' re-reads the status.
                    If Tentativas > 50 Then
                        Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                        Exit Do
                    Else
                        Tentativas = Tentativas + 1
                        Ferramenta.Sleep(50)
                        Continue Do
                    End If
                End If

                'Checa Transmissao.
                If Status And ComSent Then
                    Verifica_Status_Porta = ""
                Else
                    If Tentativas > 50 Then
                        Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                        Exit Do
                    Else
                        Tentativas = Tentativas + 1
                        Ferramenta.Sleep(100)
                        Continue Do
                    End If
                End If

                'A porta esta pronta para leitura
                If Status And ComReceive Then
                    ' While the receive bit is set, wait and loop again without touching the
                    ' result, until the counter passes 50.
                    If Tentativas > 50 Then
                        Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                        Exit Do
                    Else
                        Tentativas = Tentativas + 1
                        Ferramenta.Sleep(100)
                    End If
                Else
                    'Situação Normal
                    Verifica_Status_Porta = ""

                    'Verificacao do modelo em relacao ao fechamento
                    Select Case ModeloImpressora
                        ' For this model, a clear receive bit ends the poll with success straight
                        ' away.
                        Case "EPSON TM200"
                            Exit Do
                    End Select

                    'Situacao Normal
                    If Status And ComError Then
                        ' For every other model, the poll ends with success only once the ComError
                        ' bit is set. Otherwise it retries; for example, status &H30000 (open and
                        ' sent only) keeps retrying until the counter passes 50 and then returns
                        ' the communication message.
                        Verifica_Status_Porta = ""
                        Exit Do
                    Else
                        If Tentativas > 50 Then
                            Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                            Exit Do
                        Else
                            Tentativas = Tentativas + 1
                            Ferramenta.Sleep(100)
                        End If
                    End If

                End If

            Loop
        Else

            'Obter as informações de status da porta: a porta está aberta? Estado CTS? E assim por diante: /* Obter o status da porta */
            Status = Ferramenta.ParallelStatus

            ' The parallel checks run in a fixed order, and the last assignment wins. &H80 (busy
            ' only) gives "", &H88 gives the off-line message, &H84 gives the paper message and 0
            ' gives the communication message.
            If Status = -1 Then
                'Problemas ao abrir a porta
                Verifica_Status_Porta = "Problemas ao abrir a porta."
            Else
                Verifica_Status_Porta = ""

                ' Verificação de urgência do status da impressora. Se a impressora estiver desligada ou 
                'off-line, não adianta tentar imprimir! Sai dessa função e loga erro. Se a impressora estiver OK, 
                'vamos comparar o status interno da impressora com o que a aplicação espera; e decidir se devemos 
                '/*Verificar o estado da impresora (OFF LINE, SEM PAPEL...?) */
                If Status And ComDSR Then
                    Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                Else
                    Verifica_Status_Porta = ""

                    'a porta está pronta para entrada e saída de dados?
                    If Status And ComBusy Then
                        Verifica_Status_Porta = ""
                    Else
                        ' A clear ComBusy mask is treated as not ready, and the function returns
                        ' before the paper and off-line tests.
                        Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                        Exit Function
                    End If
                    'Falta papel?
                    If Status And ComDTR Then
                        Verifica_Status_Porta = "Falta de papel."
                    Else
                        Verifica_Status_Porta = ""

                        'Tampa da impressora está aberta? Impressora em off-line? etc (showing online-offline status to user...)
                        If Status And ComCD Then
                            Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                        Else
                            Verifica_Status_Porta = ""
                        End If
                    End If
                End If
            End If

        End If
    End Function

    Public Function Imprime_Arquivo(ByVal FRM As Object, ByVal Ferramenta As Object, ByVal BarraProgresso As Object, _
    ByVal lblPorta As Label, ByVal lblOrigem As Label, ByVal lblModelo As Label, _
    ByVal lblRetorno As Label, ByVal lblTipoRetorno As Label, ByVal lbldestinoAuxiliar As Label, _
    ByVal lblPortaAuxiliar As Label, ByVal lblModeloAuxiliar As Label, ByVal Texto_Arquivo As TextBox) As Boolean

        Dim sizes As Short
        Dim x As Short
        Dim S As Short
        Dim Porta As String
        Dim Linha As String
        Dim Linha_Binario As String

        '''''''''''''''''''''''''''''''''''''''''''''''''
        'Passo 00: Prepara barra de progresso
        BarraProgresso.BarMin = 1
        BarraProgresso.BarMax = 100
        ' With step 25 over 1..100, the four BarPerformStep calls (before opening, before the
        ' status check, after sending and at the end) walk the bar to its end.
        BarraProgresso.BarStep = 25
        BarraProgresso.BarValue = 0
        BarraProgresso.Visible = True

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Passo 04: Pegando dados do arquivo de impressão
        Porta = Le_Linha(Texto_Arquivo.Text, 3)
        lblPorta.Text = Porta
        lblOrigem.Text = Le_Linha(Texto_Arquivo.Text, 1)
        lblModelo.Text = Le_Linha(Texto_Arquivo.Text, 4)
        lblRetorno.Text = Le_Linha(Texto_Arquivo.Text, 5)
        lblTipoRetorno.Text = Le_Linha(Texto_Arquivo.Text, 6)
        lbldestinoAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 7)
        lblPortaAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 8)
        lblModeloAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 9)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Fecha configurações
        Try
            ' Any port left open by an earlier run is closed first; an error here is ignored
            ' because the port may not be open.
            Ferramenta.Close()
        Catch ex As Exception
        End Try

        '''''''''''''''''''''''''''''''''''''''''''
        'Passo 06: Abre porta para envio
        BarraProgresso.BarPerformStep()

        Try
            S = Ferramenta.Open(Porta, "")
            ' Open returns 0 on failure, and so does WriteString below; either aborts the print.
            If S = 0 Then
                Ferramenta.Close()
                Imprime_Arquivo = False
                BarraProgresso.Visible = False
                Exit Function
            End If
        Catch ex As Exception
            Imprime_Arquivo = False
            BarraProgresso.Visible = False
            Exit Function
        End Try

        'Passo 07: Verifica situação da porta
        BarraProgresso.BarPerformStep()
        ' The port is checked once before sending. Inside the loop, only serial ports are
        ' rechecked after each write.
        Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)

        If Mensagem <> "" Then
            Imprime_Arquivo = False
            Ferramenta.Close()
            BarraProgresso.Visible = False
            Exit Function
        End If

        'Passo 08: Envia arquivo ECF para impressoa código a código
        'Efetua loop e envio dos códigos:
        'Percorre todo o array impressao ecf:
        'iniciando sizes com valor = 12, o arquivo de impressao inicia com expandido, normal
        sizes = 12
        Try
            ' This relies on the file containing a "999" line: past the end, Le_Linha returns "",
            ' which would be sent as a bare line feed. Verifica_Arquivo_Valido and
            ' Le_Arquivo_Texto check the file ends that way.
            Do While Linha <> "999"

                ' Lê a linha do comando
                Linha = Le_Linha(Texto_Arquivo.Text, sizes)
                ' A "997" prefix is dropped and the rest prints normally. "998NN" writes NN line
                ' feeds and then ends the whole print, skipping any later lines; for example,
                ' "99803" feeds three lines. A non-numeric count raises an exception that the
                ' Catch turns into False.
                If Linha = "999" Then Exit Do

                'Caso o codigo da linha seja #997# entra nesta codição
                If Mid(Linha, 1, 3) = "997" Then
                    'passa a linha a partir do 4 caractere para continuar a impressao normal
                    Linha = Mid(Linha, 4, Len(Linha) - 3)
                    'Caso o codigo da linha seja #998# entra nesta codição
                ElseIf Mid(Linha, 1, 3) = "998" Then
                    'Caso tenha o reconhecimento do codigo #998# entra nesta codição
                    'onde faz um loop a quantidade de vezes informada no texto do arquivo
                    'após o codigo #998#
                    For x = 1 To Mid(Linha, 4, 2)
                        'pula uma linha
                        S = Ferramenta.WriteString(vbNewLine)

                        If InStr(UCase(Porta), "COM") > 0 Then
                            Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)
                            If Mensagem <> "" Then
                                Imprime_Arquivo = False
                                Ferramenta.Close()
                                BarraProgresso.Visible = False
                                Exit Function
                            End If
                        End If

                        If S = 0 Then
                            Ferramenta.Close()
                            Imprime_Arquivo = False
                            BarraProgresso.Visible = False
                            Exit Function
                        End If

                    Next
                    'após pular as linhas encerra o envio
                    Exit Do
                End If

                'Transformação de string para binário para envio à impressora:
                Linha_Binario = ConvertToBin(Linha & vbLf)

                ' ConvertToBin receives the line with vbLf appended, so each text line ends with a
                ' line feed at the printer.
                S = Ferramenta.WriteString(Linha_Binario)

                '''''''''''''''''''''''''''''''''''''''''''''''''''
                'Verifica situação da porta, se não estiver pronta
                'para receber novos dados encerra o processo
                If InStr(UCase(Porta), "COM") > 0 Then
                    Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)
                    If Mensagem <> "" Then
                        Imprime_Arquivo = False
                        Ferramenta.Close()
                        BarraProgresso.Visible = False
                        Exit Function
                    End If
                End If

                If S = 0 Then
                    Ferramenta.Close()
                    Imprime_Arquivo = False
                    BarraProgresso.Visible = False
                    Exit Function
                End If

                'Passa para proximo comando até chegar no comando 999
                'que interrompe o lop
                sizes = sizes + 1
            Loop
        Catch ex As Exception
            Ferramenta.Close()
            Imprime_Arquivo = False
            BarraProgresso.Visible = False
            Exit Function
        End Try

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Passo 09: Fecha Porta
        BarraProgresso.BarPerformStep()
        Try
            Ferramenta.Close()
        Catch ex As Exception
        End Try

        ''''''''''''''''''''''''''''''''''''''''''''''
        'Passo 10: Finalizado, fecha barra de progresso
        BarraProgresso.BarPerformStep()
        ' The value is reset so the next print starts the bar from zero.
        BarraProgresso.Visible = False
        BarraProgresso.barvalue = 0

        Imprime_Arquivo = True
    End Function
    ''' <summary>
    ''' Returns line number Linha (1-based) by reading sequentially from the start. An empty line, a
    ''' line past the end (ReadLine gives Nothing) or Linha = 0 all yield "".
    ''' </summary>
    Public Function Le_Linha(ByVal Texto As String, ByVal Linha As Short) As String
        Dim histlines As Short
        Try
            Dim sr As New System.IO.StringReader(Texto)
            For histlines = 1 To Linha
                Le_Linha = sr.ReadLine()
            Next
            If Len(Le_Linha) = 0 Then
                Le_Linha = ""
                Exit Function
            End If
            sr.Close()
        Catch ex As Exception
            Le_Linha = ""
        End Try
    End Function
    ''' <summary>
    ''' Rewrites the file at Caminho with line Linha replaced by Texto. Lines before it are copied
    ''' with CRLF, and the original line Linha is read and discarded. Lines after it are copied with
    ''' CRLF, except a line starting with "999", which gets no separator because
    ''' Grava_Arquivo_Texto's WriteLine adds the final line break.
    ''' </summary>
    Public Function Altera_Linha(ByVal Texto_Completo As String, ByVal Texto As String, ByVal Linha As Short, ByVal Caminho As String) As String
        Dim histlines As Short
        Dim Textoantes As String
        Dim TextoApos As String
        Try
            Dim sr As New System.IO.StringReader(Texto_Completo)
            Textoantes = ""
            For histlines = 1 To Linha - 1
                Textoantes = Textoantes & sr.ReadLine() & Chr(13) & Chr(10)
            Next
            Textoantes = Textoantes & Texto & Chr(13) & Chr(10)
            Dim lin As String
            lin = sr.ReadLine()
            Try
                TextoApos = ""
                ' After the first loop histlines equals Linha, so at most 1001 - Linha further
                ' lines are copied; for Linha = 5, that is up to 996 lines after the replaced one.
                For histlines = histlines To 1000
                    TextoApos = sr.ReadLine()
                    If TextoApos Is Nothing Then
                        Exit For
                    Else
                        If Left(TextoApos, 3) = "999" Then
                            Textoantes = Textoantes & TextoApos
                        Else
                            Textoantes = Textoantes & TextoApos & Chr(13) & Chr(10)
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
            sr.Close()
            ' Any exception, including a write failure, makes the function return "".
            Grava_Arquivo_Texto(Caminho, Textoantes)
        Catch ex As Exception
            Altera_Linha = ""
        End Try
    End Function
    ''' <summary>
    ''' Reads the whole file without checking its content; on error it shows the exception in a
    ''' message box and returns "".
    ''' </summary>
    Public Function Carrega_Arquivo_Valido(ByVal Arquivo As String) As String
        'Função Le todo o conteudo de um arquivo
        Try
            'verifica se o arquivo existe e é valido
            Dim objReader As New System.IO.StreamReader(Arquivo)

            Carrega_Arquivo_Valido = objReader.ReadToEnd()
            objReader.Close()

        Catch ex As Exception
            Carrega_Arquivo_Valido = ""
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts a file only if "999" is followed by exactly two trailing characters, such as the
    ''' CRLF that Grava_Arquivo_Texto's WriteLine adds. A file ending "\r\n999\r\n" gives Right 5 =
    ''' "999\r\n", which is valid; one ending "\r\n999" gives "\r\n9", which is invalid. Errors show
    ''' a message box and return False.
    ''' </summary>
    Public Function Verifica_Arquivo_Valido(ByVal Arquivo As String) As Boolean
        'Função Le todo o conteudo de um arquivo

        Dim Endstr As String
        Try
            'verifica se o arquivo existe e é valido
            Dim objReader As New System.IO.StreamReader(Arquivo)
            Endstr = objReader.ReadToEnd

            'Verifica se termina com 999
            If Left(Microsoft.VisualBasic.Right(Endstr, 5), 3) <> "999" Then
                Verifica_Arquivo_Valido = False
                objReader.Close()
                Exit Function
            End If
            objReader.Close()

            Verifica_Arquivo_Valido = True
        Catch ex As Exception
            Verifica_Arquivo_Valido = False
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same "999" plus two trailing characters test as Verifica_Arquivo_Valido, but
    ''' returns the text itself. Failures return "" silently, with no message box.
    ''' </summary>
    Public Function Le_Arquivo_Texto(ByVal Arquivo As String) As String
        'Função Le todo o conteudo de um arquivo

        Try
            'verifica se o arquivo existe e é valido
            Dim objReader As New System.IO.StreamReader(Arquivo)
            Le_Arquivo_Texto = objReader.ReadToEnd

            'Verifica se termina com 999
            If Left(Microsoft.VisualBasic.Right(Le_Arquivo_Texto, 5), 3) <> "999" Then
                Le_Arquivo_Texto = ""
                objReader.Close()
                Exit Function
            End If
            objReader.Close()
        Catch ex As Exception
            Le_Arquivo_Texto = ""
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole file with no content check; any error yields "" silently.
    ''' </summary>
    Public Function Le_Arquivo_TextoComum(ByVal Arquivo As String) As String
        'Função Le todo o conteudo de um arquivo

        Try
            'verifica se o arquivo existe e é valido
            Dim objReader As New System.IO.StreamReader(Arquivo)
            Le_Arquivo_TextoComum = objReader.ReadToEnd

            objReader.Close()
        Catch ex As Exception
            Le_Arquivo_TextoComum = ""
        End Try
    End Function

    ''' <summary>
    ''' Lists the children of the domain through the WinNT directory provider and keeps only those
    ''' whose schema class is Computer. Returns an empty array, never Nothing, when none are found.
    ''' </summary>
    Public Function GetDomList(ByVal domain As String) As String()
        Dim dList As New System.Collections.Specialized.StringCollection
        Dim dl() As String = New String() {}
        Dim dEntry As DirectoryServices.DirectoryEntry

        Dim dsBrowser As New _
        System.DirectoryServices.DirectoryEntry("WinNT://" & domain)

        For Each dEntry In dsBrowser.Children
            If dEntry.SchemaClassName = "Computer" Then
                dList.Add(dEntry.Name)
            End If
        Next
        If dList.Count > 0 Then
            ReDim dl(dList.Count - 1)
            dList.CopyTo(dl, 0)
        End If
        Return dl

    End Function
    Public Function NomeComputador() As String
        Return System.Environment.MachineName
    End Function
    ''' <summary>
    ''' Scans every adapter configuration; the last one with IPEnabled True supplies the MAC, and ""
    ''' is returned if none qualifies.
    ''' </summary>
    Public Function MACComputador() As String
        MACComputador = ""
        Dim mc As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
        For Each mo As System.Management.ManagementBaseObject In moc
            If mo("IPenabled") = True Then
                MACComputador = mo("MacAddress").ToString()
            End If
        Next
    End Function
    ''' <summary>
    ''' Each later address overwrites the previous one, so the result is the last element of the
    ''' IPAddress array of the last adapter that has one. It is "" when no adapter has addresses.
    ''' </summary>
    Public Function IPComputador() As String
        Dim objWMIService, objItems, objItem
        Dim varOrdinal
        IPComputador = ""
        objWMIService = GetObject("winmgmts:\\" & "." & "\root\cimv2")
        objItems = objWMIService.ExecQuery("Select IPAddress from Win32_NetworkAdapterConfiguration ")

        For Each objItem In objItems
            If Not IsDBNull(objItem.IPAddress) Then
                For varOrdinal = LBound(objItem.IPAddress) To UBound(objItem.IPAddress)
                    IPComputador = objItem.IPAddress(varOrdinal)
                Next varOrdinal
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the Domain property of the last Win32_ComputerSystem instance, which on a workgroup
    ''' machine is the workgroup name.
    ''' </summary>
    Public Function NomeGrupoDominio() As String
        Dim objWMIService, colItems, objItem
        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & "." & "\root\cimv2")
        colItems = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")
        NomeGrupoDominio = ""
        For Each objItem In colItems
            NomeGrupoDominio = objItem.Domain
        Next
    End Function
    ''' <summary>
    ''' Repeats NomeGrupoDominio's domain lookup and passes the result to GetDomList, copying the
    ''' computer names into an ArrayList.
    ''' </summary>
    Public Function CarregaComputadores() As ArrayList
        Dim objWMIService, colItems, objItem
        Dim NomeGrupo As String
        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & "." & "\root\cimv2")
        colItems = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")

        For Each objItem In colItems
            NomeGrupo = objItem.Domain
        Next

        CarregaComputadores = New ArrayList

        For Each Computador As String In GetDomList(NomeGrupo)
            CarregaComputadores.Add(Computador)
        Next
    End Function
    ''' <summary>
    ''' DataSource must be cleared before Items.Clear because a data-bound ComboBox does not allow
    ''' its Items to be changed. After rebinding, Indice is applied only when the list is not empty,
    ''' and it must be a valid index.
    ''' </summary>
    Public Function PreencheCombo(ByVal Controle As Object, ByVal Indice As Integer, ByVal Lista As ArrayList)
        Controle.DataSource = Nothing
        Controle.Items.Clear()
        Controle.DataSource = Lista
        If Controle.Items.Count > 0 Then Controle.SelectedIndex = Indice
    End Function
    ''' <summary>
    ''' Deletes any existing file and writes strTexto with WriteLine, so the file always ends with a
    ''' line break; the "999" checks in the readers depend on this. Any exception returns False.
    ''' </summary>
    Public Function Grava_Arquivo_Texto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        'Função Grava dados no arquivo texto
        Try
            Dim objArquivo As System.IO.FileInfo
            Dim objWriter As System.IO.StreamWriter

            'Se o arquivo existir, o apaga
            objArquivo = New System.IO.FileInfo(Arquivo)
            If objArquivo.Exists() = True Then objArquivo.Delete()

            'Abre o arquivo para gravação
            objWriter = New System.IO.StreamWriter(Arquivo)

            'Grava a linha
            objWriter.WriteLine(strTexto)

            'Fecha o arquivo
            objWriter.Close()
            Grava_Arquivo_Texto = True
        Catch ex As Exception
            Grava_Arquivo_Texto = False
        End Try
    End Function

    ''' <summary>
    ''' VB treats "" as equal to Nothing, so both return False here, as does whitespace. Otherwise
    ''' CBool applies: "True" or "1" give True, and "0" gives False. A text CBool cannot convert
    ''' shows a message box and returns the default False.
    ''' </summary>
    Public Function CBool2(ByVal Texto As String) As Boolean
        Try
            If Texto = Nothing Then
                CBool2 = False
                Exit Function
            End If

            If Texto.Trim = "" Then
                CBool2 = False
            Else
                CBool2 = CBool(Texto)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mid throws for Start below 1 or a negative Length; the error is shown in a message box and
    ''' Nullo is returned.
    ''' </summary>
    Public Function Meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        Meio = Nullo
        Try
            Meio = Mid(Target, Start, Length)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Follows CBool2's pattern: Nothing, "" or whitespace give 0. CDbl parses with the current
    ''' culture, so the decimal separator follows the regional settings. A failed conversion shows a
    ''' message box and returns 0.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        Try
            If Texto = Nothing Then
                CDbl2 = 0
                Exit Function
            End If

            If Texto.Trim = "" Then
                CDbl2 = 0
            Else
                CDbl2 = CDbl(Texto)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Module
