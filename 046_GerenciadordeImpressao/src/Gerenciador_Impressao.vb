Imports System.Data.SqlClient
Imports System.Text
Imports System.Management
Imports ElroTor
Imports ElroTor.XML.Venda
Imports ElroTor.XML.Cancelamento
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes
''' <summary>
''' As a Module, every member is shared, so the fields below are set up once per process and
''' Mensagem is overwritten by each database insert and each status check.
''' </summary>
Module Gerenciador_Impressao
    Private _darumaDR700Iniciada As Boolean = False
    ''' <summary>
    ''' Shared helper instance used for the ini read in AplicarDoEvents, for loading SAT settings in
    ''' Imprime_Arquivo and for the domain list in CarregaComputadores. Field initializers run in
    ''' textual order, so it exists before AplicarDoEvents is read.
    ''' </summary>
    Public ComCLS As New ClasseFuncoesGerais
    ''' <summary>
    ''' Read once when the module loads (section Gerenciador Impressao, key Doevents, default "1"),
    ''' so an ini edit takes effect only after a restart. Only the exact value "1" makes
    ''' Imprime_Arquivo call Application.DoEvents after each write, which lets the form process
    ''' pending messages while a long job prints.
    ''' </summary>
    Public AplicarDoEvents As String = ComCLS.CampoRetornoINI("Gerenciador Impressao", "Doevents", "1", "C:\Ms\SelleRioNet\sellerionet.ini")
    ''' <summary>
    ''' These MP2032.DLL entry points are bound at their first call, so a missing DLL shows up as an
    ''' exception inside the calling wrapper, where the Try blocks below turn it into a False
    ''' result.
    ''' </summary>
    Declare Function IniciaPorta Lib "MP2032.DLL" (ByVal Porta As String) As Integer
    Declare Function BematechTX Lib "MP2032.DLL" (ByVal comando As String) As Integer
    Declare Function ComandoTX Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal Flag As Integer) As Integer
    Declare Function CaracterGrafico Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal TamBufTrans As Integer) As Integer
    Declare Function Le_Status Lib "MP2032.DLL" () As Integer
    Declare Function AutenticaDoc Lib "MP2032.DLL" (ByVal texto As String, ByVal tempo As Int32) As Integer
    Declare Function DocumentInserted Lib "MP2032.DLL" () As Integer
    Declare Function FechaPorta Lib "MP2032.DLL" () As Integer
    Declare Function Le_Status_Gaveta Lib "MP2032.DLL" () As Integer
    Declare Function ConfiguraTamanhoExtrato Lib "MP2032.DLL" (ByVal NumeroLinhas As Int32) As Integer
    Declare Function HabilitaExtratoLongo Lib "MP2032.DLL" (ByVal Flag As Int32) As Integer
    Declare Function HabilitaEsperaImpressao Lib "MP2032.DLL" (ByVal Flag As Int32) As Integer
    Declare Function EsperaImpressao Lib "MP2032.DLL" () As Integer
    Declare Function ConfiguraModeloImpressora Lib "MP2032.DLL" (ByVal ModeloImpressora As Integer) As Integer
    Declare Function AcionaGuilhotina Lib "MP2032.DLL" (ByVal Modo As Integer) As Integer
    Declare Function FormataTX Lib "MP2032.DLL" (ByVal BufTrans As String, ByVal TpoLtra As Integer, ByVal Italic As Integer, ByVal Sublin As Integer, ByVal Expand As Integer, ByVal Enfat As Integer) As Integer
    Declare Function HabilitaPresenterRetratil Lib "MP2032.DLL" (ByVal iFlag As Integer) As Integer
    Declare Function ProgramaPresenterRetratil Lib "MP2032.DLL" (ByVal iTempo As Integer) As Integer
    Declare Function VerificaPapelPresenter Lib "MP2032.DLL" () As Integer
    Declare Function ConfiguraCodigoBarras Lib "MP2032.DLL" (ByVal Altura As Integer, ByVal Largura As Integer, ByVal PosicaoCaracteres As Integer, ByVal Fonte As Integer, ByVal Margem As Integer) As Integer
    Declare Function ImprimeCodigoBarrasUPCA Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasUPCE Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasEAN13 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasEAN8 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasCODE39 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasCODE93 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasCODE128 Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasITF Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasCODABAR Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasISBN Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasMSI Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasPLESSEY Lib "MP2032.DLL" (ByVal Codigo As String) As Integer
    Declare Function ImprimeCodigoBarrasPDF417 Lib "MP2032.DLL" (ByVal NivelCorrecaoErros As Integer, ByVal Altura As Integer, ByVal Largura As Integer, ByVal Colunas As Integer, ByVal Codigo As String) As Integer
    Declare Function ImprimeBitmap Lib "MP2032.DLL" (ByVal Name As String, ByVal mode As Integer) As Integer
    Declare Function ImprimeBmpEspecial Lib "MP2032.DLL" (ByVal Name As String, ByVal xScale As Integer, ByVal yScale As Integer, ByVal angle As Integer) As Integer
    Declare Function AjustaLarguraPapel Lib "MP2032.DLL" (ByVal width As Integer) As Integer
    Declare Function SelectDithering Lib "MP2032.DLL" (ByVal type As Integer) As Integer
    Declare Function ConfiguraTaxaSerial Lib "MP2032.DLL" (ByVal sTaxa As Integer) As Integer

    'Declarando as funções / dlls de impressão térmica
    Declare Function eBuscarPortaVelocidade_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" () As Integer
    ''' <summary>
    ''' Imprime_Arquivo_Daruma_DLL passes the whole tagged job text here with 0 as the size argument
    ''' and treats only a return of 1 as success.
    ''' </summary>
    Declare Function iImprimirTexto_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stTexto As String, ByVal iTam As Integer) As Integer
    Declare Function rStatusImpressora_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" () As Integer
    ''' <summary>
    ''' Called before any printing; Imprime_Arquivo_Daruma_DLL passes either the port name or the IP
    ''' with ":2000" appended, and prints only when this returns 1.
    ''' </summary>
    Declare Function regPortaComunicacao_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal stParametro As String) As Integer
    Declare Function rConsultaStatusImpressora_DUAL_DarumaFramework Lib "DarumaFrameWorkDual.dll" (ByVal pszIndice As String, ByVal pszTipoRetorno As String, ByVal pszRetornar As String) As Integer

    ''' <summary>
    ''' Holds 33 slots, indexed 0 to 32. ConvertToBin searches indices 0 to 30 for an entry whose
    ''' first three characters match the text after "&lt;", and the matching index becomes the
    ''' character code.
    ''' </summary>
    Dim Symbols(32) As String
    ''' <summary>
    ''' Last error or status text: Inserir_Registro stores the exception message here, and
    ''' Imprime_Arquivo stores the result of Verifica_Status_Porta, where an empty string means
    ''' printing may go on.
    ''' </summary>
    Public Mensagem As String
    ''' <summary>
    ''' Read once at load from key Erro of section GERENCIADOR IMPRESSAO, default "0", and converted
    ''' with Converters.CBool2.
    ''' </summary>
    Public GravaErro As Boolean = Converters.CBool2(Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "Erro", "0", "C:\ms\sellerionet\sellerionet.ini"))

    ''' <summary>
    ''' Shared constructor of the module. It runs once, before a member is first used and after the
    ''' field initializers above, so ComCLS already exists here.
    ''' </summary>
    Sub New()
        ComCLS.ConfiguracaoTeltaBex(False, False)
    End Sub

    ''' <summary>
    ''' Gives 1 for True and 0 for False, ready to be concatenated into SQL text.
    ''' </summary>
    Public Function Formata_Booelano_Dados(ByVal valor As Boolean) As Integer
        Dim resultado As Integer
        If valor = True Then
            resultado = 1
        Else
            resultado = 0
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Turns a value into a quoted SQL literal: commas become spaces, the text is uppercased and
    ''' wrapped in single quotes, so "ab,cd" becomes 'AB CD'. Gerar_Numero_Controle_Impresso passes
    ''' the GUID through here for both the insert and the lookup, so the stored form and the
    ''' searched form match.
    ''' </summary>
    Public Function Formata_Texto_Dados(ByVal texto As String) As String
        If texto <> "" Then
            texto = texto.Replace(",", " ")
        End If
        Dim resultado As String = "'" & texto.ToUpper() & "'"
        Return resultado
    End Function

    ''' <summary>
    ''' Builds a CONVERT(DATETIME, 'y-m-d', 102) expression for SQL Server, or '' for empty input.
    ''' Year and month come from parsing the whole text as a Date in the current culture, but the
    ''' day is cut from the first two characters, so the text must start with a two-digit day: text
    ''' beginning "07/" gives day 07.
    ''' </summary>
    Public Function Formata_Data_Dados(ByVal texto As String) As String
        Dim resultado As String
        If texto = "" Then
            resultado = "''"
        Else
            resultado = "CONVERT(DATETIME, '" & Year(CType(texto, Date)) & "-" & Month(CType(texto, Date)) & "-" & Microsoft.VisualBasic.Left(texto, 2) & "', 102)"
        End If
        Return resultado
    End Function

    ''' <summary>
    ''' Opens a new connection, runs SelectCMD and returns the column named Campo from the first row
    ''' converted to String, or "" when no row comes back; other rows are ignored. Finally closes
    ''' the connection on every path. A DBNull in that column makes the conversion throw, and the
    ''' exception reaches the caller.
    ''' </summary>
    Public Function Procura_Campo(ByVal Conexao As String, ByVal SelectCMD As String, ByVal Campo As String) As String
        Dim DR_Procura As SqlDataReader
        Dim CMD_Procura As SqlCommand
        Dim SQL_Procura As SqlConnection
        Dim CampoRetorno As String = ""
        Dim StrConn As String = Conexao
        SQL_Procura = New SqlConnection(StrConn)

        CMD_Procura = New SqlCommand(SelectCMD, SQL_Procura)
        Try
            SQL_Procura.Open()
            DR_Procura = CMD_Procura.ExecuteReader()
            If DR_Procura.Read() = False Then 'Caso não tenha encontrado nomeação alguma 
                DR_Procura.Close()
                CampoRetorno = ""
                Return CampoRetorno
            Else
                CampoRetorno = (CType(DR_Procura.Item(Campo), String))
            End If

        Finally
            SQL_Procura.Close()
        End Try

        Return CampoRetorno
    End Function

    ''' <summary>
    ''' Keeps the list short: once it holds 10 or more items it is cleared before the add, so it
    ''' never shows more than 10 rows. The new row gets Coluna1 with the image index and Coluna2 and
    ''' Coluna3 as subitems, and is then scrolled into view and selected. Exceptions are not caught
    ''' here.
    ''' </summary>
    Public Function Adiciona_Lista_Impressos(ByVal Lista As ListView, ByVal Coluna1 As String, ByVal Coluna2 As String, ByVal Coluna3 As String, ByVal Indice_Imagem As Short) As Boolean
        Dim Item_Lista As ListViewItem
        Adiciona_Lista_Impressos = False
        If Lista.Items.Count >= 10 Then
            Lista.Items.Clear()
        End If
        Item_Lista = New ListViewItem(Coluna1, Indice_Imagem)
        Item_Lista.SubItems.Add(Coluna2)
        Item_Lista.SubItems.Add(Coluna3)
        Lista.Items.Add(Item_Lista)
        Lista.EnsureVisible(Lista.Items.Count - 1)
        Lista.Items(Lista.Items.Count - 1).Selected = True
        Adiciona_Lista_Impressos = True
    End Function

    ''' <summary>
    ''' Creates a control number for a printed document. A row with the destination, Impresso 0, the
    ''' current time and a new GUID is inserted into [Status Impressão], then read back by that
    ''' GUID, and its Contador column is returned. The GUID is what lets the read-back find exactly
    ''' the row just inserted. Returns "" when the insert fails (Mensagem then holds the error) or
    ''' when no row is found.
    ''' </summary>
    Public Function Gerar_Numero_Controle_Impresso(ByVal Destino As String) As String
        Gerar_Numero_Controle_Impresso = ""
        ' No caso das saidas de mesa, cozinha e balcao cria um registro no banco para ter um numero 
        ' de identificação para que o sistema Teltabex possa verificar se o documento foi impresso fisicamente
        Dim SQL_IMPRESSO As String
        Dim GUID As String
        Dim numero As System.Guid
        numero = System.Guid.NewGuid
        GUID = numero.ToString
        ' Destino has its single quotes doubled. Now is converted to text before
        ' Formata_Data_Dados parses it, so the stored date follows the current culture's date
        ' format.
        SQL_IMPRESSO = "Insert into [Status Impressão] (Destino,Impresso,Data,Guid) Values ('" & Replace(Destino, "'", "''") & "',0," & Formata_Data_Dados(Now) & "," & Formata_Texto_Dados(GUID) & " )"

        If Inserir_Registro(Config.ConexaoMDB, SQL_IMPRESSO) = False Then
            Gerar_Numero_Controle_Impresso = ""
            Exit Function
        End If

        Gerar_Numero_Controle_Impresso = Procura_Campo(Config.ConexaoMDB, "Select * from [Status Impressão] where GUID=" & Formata_Texto_Dados(GUID), "Contador")
    End Function

    ''' <summary>
    ''' Runs one non-query statement in its own transaction on a new connection and commits it. On
    ''' any exception it stores the message in Mensagem, rolls back if a transaction was started and
    ''' returns False. The connection is closed in Finally. The affected row count is not checked,
    ''' so a statement that touches zero rows still returns True.
    ''' </summary>
    Public Function Inserir_Registro(ByVal strconn As String, ByVal consulta As String) As Boolean

        Dim cmd As SqlCommand
        Dim trans As SqlTransaction
        Dim cnxMDB As New SqlConnection(strconn)

        Try
            cmd = New SqlCommand(consulta, cnxMDB)
            cmd.Connection.Open()
            trans = cnxMDB.BeginTransaction
            cmd.Transaction = trans
            Dim LinhasAfetadas As Integer = cmd.ExecuteNonQuery()
            trans.Commit()

            Return True
        Catch ex As Exception
            Mensagem = ex.Message
            If trans IsNot Nothing Then
                trans.Rollback()
            End If
            Return False
        Finally
            cmd.Connection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Turns printer-file text into the characters sent to the port. Every character is copied
    ''' except tags starting with "&lt;". A numeric tag such as "&lt;27&gt;" becomes the character
    ''' with that code. Any other tag is looked up in Symbols by its first three characters and
    ''' becomes the character whose code is the matching index.
    ''' </summary>
    Public Function ConvertToBin(ByVal Strng As String) As String
        Dim result, A As String
        Dim b As Int16, I As Int16, Anum As Int32
        For I = 1 To Len(Strng)
            If Mid(Strng, I, 1) = "<" Then
                ' Val reads the leading digits after "<", so "<27>" gives 27 and "<7>" gives 7. A
                ' non-digit start also gives 0, and checking the first character tells it apart
                ' from a real "<0>".
                Anum = CInt(Val(Mid(Strng, I + 1, 3)))
                If Anum = 0 And Mid(Strng, I + 1, 1) <> "0" Then
                    Anum = 0
                    Do
                        ' Searches indices 0 to 30. With no match the loop ends with Anum at 31,
                        ' and that index is used.
                        If Left(Symbols(Anum), 3) = Mid(Strng, I + 1, 3) Then Exit Do
                        Anum = Anum + 1
                    Loop Until Anum > 30
                    result = result + Chr(Anum)
                    ' Skips the rest of the tag before Next adds one: by the entry's length when
                    ' the entry itself ends with ">", otherwise by one more for the closing ">" in
                    ' the text.
                    If Right(Symbols(Anum), 1) = ">" Then
                        I = I + Len(Symbols(Anum))
                    Else
                        I = I + Len(Symbols(Anum)) + 1
                    End If
                Else
                    result = result + Chr(Anum)
                    I = I + 2
                    If Anum >= 10 Then
                        I = I + 1
                    End If
                    If Anum >= 100 Then
                        I = I + 1
                    End If
                End If
            Else
                ' Ordinary characters are copied unchanged, so text without "<" comes back as it
                ' went in.
                result = result & Mid(Strng, I, 1)
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Decides whether the printer behind Ferramenta can take data: it returns "" when it can and a
    ''' message otherwise. An exception's message is returned as well, so callers treat any
    ''' non-empty result as failure. COM ports are polled in a loop with SerialStatus, while any
    ''' other port gets a single ParallelStatus read. The failure branches also write a marker line
    ''' to statusporta.txt through Util.FileIO.
    ''' </summary>
    Private Function Verifica_Status_Porta(ByVal Ferramenta As Object, ByVal Porta As String, ByVal ModeloImpressora As String) As String

        Dim FlgPaperOut, FlgPeNotDetct, FlgBusy, FlgAcknowl, FlgOffLine, FlgErro, FlgSlcted, FlgTimeOut As Object
        Dim Status_Porta As Long
        Dim STR_PaperOut, STR_PeNotDetct, STR_Busy, STR_Acknowl, STR_OffLine, STR_Erro, STR_Slcted, STR_TimeOut As Object
        Dim I As Int16

        Try
            STR_OffLine = 65536 'PParallelStatusOn   'verifica se impressora esta off-line
            STR_Erro = 131072 'PParallelStatusError     'verifica se houve alguma falha na impressora
            STR_Slcted = 262144 'PParallelStatusOn    'verifica se impressora online
            STR_TimeOut = 524288 'verifica se console parou de receber dados
            FlgPaperOut = 1 'Papel Acabou
            FlgPeNotDetct = 2
            FlgBusy = 4              'Papel Acabando
            FlgAcknowl = 8            'Papel OK
            FlgSlcted = 16 'Impressora Desligada ou Off Line
            FlgErro = 32        'tambem diz que não há papel
            FlgOffLine = 64  'diz que nao há papel
            FlgTimeOut = 128   'Falta Papel

            ' Serial branch: II counts polls, and every waiting branch gives up once II passes
            ' 300. At 50 ms per poll a printer that never becomes ready fails after about 15
            ' seconds, or about 30 seconds in the 100 ms branches.
            If InStr(UCase(Porta), "COM") > 0 Then
                Dim II As Int16
                II = 0
                Do
                    Status_Porta = Ferramenta.SerialStatus 'Obtém o Status da Porta
                    If Status_Porta = -1 Then                   'Verifica se Erro
                        Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 1")
                        Return "Problemas ao abrir a porta."
                    End If
                    ' While the STR_OffLine bit (65536) is clear, the loop sleeps 50 ms and polls
                    ' again, whatever the model.
                    If CType(Status_Porta And STR_OffLine, Boolean) = False Then  'Testa se impressora está Off-Line, caso não esteja..
                        If II > 300 Then    'Listando Papel Out ou Pe Not Detected
                            Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 10")
                            Return "Problemas de comunicação ou falta de papel."
                        End If
                        Select Case ModeloImpressora 'Verifica o papel caso não esteja sem papel
                            Case "DARUMA DS600", "DARUMA FS300", "BEMATECH"
                                II = II + 1
                                Ferramenta.Sleep(50)
                            Case Else
                                II = II + 1
                                Ferramenta.Sleep(50)
                        End Select
                    Else              'Não esta Off-Line, verifica se tem algum outros dados preenchidos
                        ' With that bit set, models other than the three listed also need the
                        ' STR_Erro bit (131072). Until it appears, the loop keeps polling every
                        ' 100 ms.
                        Select Case ModeloImpressora
                            Case "DARUMA DS600", "DARUMA FS300", "BEMATECH" 'DS600 gera erro quando não tem PAPEL    
                            Case Else
                                If CType(Status_Porta And STR_Erro, Boolean) = False Then
                                    If II > 300 Then   'Verifica se Impressora está no Estado Erro
                                        Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 2")
                                        Return "Problemas de comunicação ou falta de papel."
                                    End If
                                    II = II + 1
                                    Ferramenta.Sleep(100)
                                    Continue Do
                                End If
                        End Select
                        ' For EPSON TM200 and the three models above, the STR_OffLine bit alone is
                        ' enough and the check succeeds at once. Other models also need the
                        ' STR_TimeOut bit (524288); Exit Do then leaves the function with ""
                        ' already assigned.
                        Select Case ModeloImpressora
                            Case "EPSON TM200", "DARUMA DS600", "DARUMA FS300", "BEMATECH" 'DS600 gera erro quando não tem PAPEL
                                'Não está OFF-LINE, mas não há STATUS DETERMINADO
                                Return ""
                            Case Else
                                If CType(Status_Porta And STR_TimeOut, Boolean) = True Then
                                    Verifica_Status_Porta = ""
                                    Exit Do
                                End If
                                If II > 300 Then
                                    Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 12")
                                    Return "Problemas de comunicação ou falta de papel."
                                End If
                                II = II + 1
                                Ferramenta.Sleep(100)
                        End Select
                    End If
                Loop
                Exit Function

            Else
                ' Parallel branch: the checks run in this order and the first match decides. With
                ' status 136 (128 + 8) the FlgAcknowl test fires before FlgTimeOut is looked at.
                ' With status 128 alone every check passes and "" is returned.
                Status_Porta = Ferramenta.ParallelStatus                        'verifica o porque do erro
                If Status_Porta = -1 Then                                            'Verifica se Erro
                    Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 4")
                    Return "Problemas ao abrir a porta."
                End If

                Verifica_Status_Porta = ""
                If CType(Status_Porta And FlgAcknowl, Boolean) = True Then
                    Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                    Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 5")
                    Exit Function
                End If
                Verifica_Status_Porta = ""
                ' Here the FlgTimeOut bit (128) must be set; when it is clear, the result is the
                ' communication or paper message.
                If CType(Status_Porta And FlgTimeOut, Boolean) = True Then
                Else
                    Verifica_Status_Porta = "Problemas de comunicação ou falta de papel."
                    Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 6")
                    Exit Function
                End If

                If CType(Status_Porta And FlgBusy, Boolean) = True Then
                    Verifica_Status_Porta = "Falta de papel."
                    Exit Function
                End If

                Verifica_Status_Porta = ""
                If CType(Status_Porta And FlgSlcted, Boolean) = True Then
                    Verifica_Status_Porta = "Problemas de comunicação impressora em off line ou desligada."
                    Util.FileIO.Grava_Arquivo_Texto("c:\ms\sellerionet\statusporta.txt", "Ponto 7")
                    Exit Function
                End If

                Verifica_Status_Porta = ""
                Exit Function


            End If
        Catch ex As Exception
            ' The exception message becomes the result, so the caller sees a failed check.
            Verifica_Status_Porta = ex.Message
        End Try
    End Function


    'metodos para impressão de arquivo e funções para uso em outros controles.

    Public Function Imprime_Arquivo(ByVal FRM As Object, ByVal Ferramenta As Object, ByVal BarraProgressoNaoUsar As Object, ByVal lblPorta As Label, ByVal lblOrigem As Label, ByVal lblModelo As Label, ByVal lblRetorno As Label, ByVal lblTipoRetorno As Label, ByVal lbldestinoAuxiliar As Label, ByVal lblPortaAuxiliar As Label, ByVal lblModeloAuxiliar As Label, ByVal Texto_Arquivo As TextBox) As Boolean

        Dim Porta As String = Le_Linha(Texto_Arquivo.Text, 3)
        lblPorta.Text = Porta
        lblOrigem.Text = Le_Linha(Texto_Arquivo.Text, 1)
        lblModelo.Text = Le_Linha(Texto_Arquivo.Text, 4)
        lblRetorno.Text = Le_Linha(Texto_Arquivo.Text, 6)
        Dim NumeroVias As Integer = CInt(Le_Linha(Texto_Arquivo.Text, 5))
        lblTipoRetorno.Text = Le_Linha(Texto_Arquivo.Text, 7)
        lbldestinoAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 8)
        lblPortaAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 9)
        lblModeloAuxiliar.Text = Le_Linha(Texto_Arquivo.Text, 10)
        Dim Ticket_Tipo As String = Le_Linha(Texto_Arquivo.Text, 13)
        Dim IP = Le_Linha(Texto_Arquivo.Text, 14)

        Dim UltimaAcao As String = Le_Linha(Texto_Arquivo.Text, 16)

        ' A body whose first line starts with ***EXTRATO_VENDA is a pipe-separated command, not
        ' text to print. Field 1 is the CFe XML path, field 2 a Boolean passed to
        ' GerarExtratoImpressao, and field 3 says whether the XML and its .bmp are kept. The SAT
        ' settings are loaded, then overwritten with the port, model, IP and auxiliary printer
        ' from this file's header.
        If UltimaAcao.StartsWith("***EXTRATO_VENDA") Then

            ComCLS.LerConfiguracoesSat(Config.ConexaoDadosLocal, lblModelo.Text)

            Config.ConfiguracoesSat.Impressora.Porta = lblPorta.Text
            Config.ConfiguracoesSat.Impressora.ModeloImpressora = lblModelo.Text
            Config.ConfiguracoesSat.IP = IP
            Config.ConfiguracoesSat.Impressora.PortaAux = lblPortaAuxiliar.Text
            Config.ConfiguracoesSat.Impressora.ModeloImpressoraAux = lblModeloAuxiliar.Text
            Dim dadosUltimaAcao As String() = UltimaAcao.Split("|")
            ' Deserialization runs outside the Try below, so a missing file or bad XML throws to
            ' the caller instead of returning False. Fields 2 and 3 must read True or False for
            ' Convert.ToBoolean.
            Dim v As CFe = Helper.XmlHelper.DeserializarXml(Of CFe)(dadosUltimaAcao(1))
            Dim cFeImp As New CFe(Config.ConfiguracoesSat)

            Try
                ' Only a failure while generating the extract returns False. On success with model
                ' DARUMA DR700, the shared SAT settings record that communication has started.
                cFeImp.GerarExtratoImpressao(v, Convert.ToBoolean(dadosUltimaAcao(2)))

                If lblModelo.Text = "DARUMA DR700" Then
                    Config.ConfiguracoesSat.Impressora.ComunicacaoIniciada = True
                End If

            Catch ex As Exception
                Return False
            End Try

            ' When field 3 is False, the XML and the same path with .xml replaced by .bmp are
            ' deleted. This runs only after a successful print, so a failed print leaves both
            ' files on disk.
            If Convert.ToBoolean(dadosUltimaAcao(3)) = False Then
                If IO.File.Exists(dadosUltimaAcao(1)) Then
                    IO.File.Delete(dadosUltimaAcao(1))
                End If

                If IO.File.Exists(dadosUltimaAcao(1).Replace(".xml", ".bmp")) Then
                    IO.File.Delete(dadosUltimaAcao(1).Replace(".xml", ".bmp"))
                End If

            End If

            ' Jumps past the raw-port code to Colocar_Retorno, whose Close is wrapped in Try
            ' because Ferramenta was not opened on this path.
            GoTo Colocar_Retorno

        ElseIf UltimaAcao.StartsWith("***EXTRATO_CANCELAMENTO") Then

            ComCLS.LerConfiguracoesSat(Config.ConexaoDadosLocal, lblModelo.Text)

            Config.ConfiguracoesSat.Impressora.Porta = lblPorta.Text
            Config.ConfiguracoesSat.Impressora.ModeloImpressora = lblModelo.Text
            Config.ConfiguracoesSat.IP = IP
            Config.ConfiguracoesSat.Impressora.PortaAux = lblPortaAuxiliar.Text
            Config.ConfiguracoesSat.Impressora.ModeloImpressoraAux = lblModeloAuxiliar.Text

            ' Cancellation variant: field 1 is the CFeCanc XML path, and field 2, not 3, decides
            ' whether the XML and .bmp are kept. GerarExtratoImpressao takes no extra flag here.
            Dim dadosUltimaAcao As String() = UltimaAcao.Split("|")
            Dim v = Helper.XmlHelper.DeserializarXml(Of CFeCanc)(dadosUltimaAcao(1))
            Dim cFeCancImp As New CFeCanc(Config.ConfiguracoesSat)

            Try
                cFeCancImp.GerarExtratoImpressao(v)

                If lblModelo.Text = "DARUMA DR700" Then
                    Config.ConfiguracoesSat.Impressora.ComunicacaoIniciada = True
                End If

            Catch ex As Exception
                Return False
            End Try

            If Convert.ToBoolean(dadosUltimaAcao(2)) = False Then
                If IO.File.Exists(dadosUltimaAcao(1)) Then
                    IO.File.Delete(dadosUltimaAcao(1))
                End If

                If IO.File.Exists(dadosUltimaAcao(1).Replace(".xml", ".bmp")) Then
                    IO.File.Delete(dadosUltimaAcao(1).Replace(".xml", ".bmp"))
                End If

            End If

            GoTo Colocar_Retorno

        End If

        ' When UsarDll is "1" and the model contains one of these four substrings, the job goes
        ' entirely through the printer DLLs and their result is returned directly, skipping
        ' Ferramenta. Ticket_Tipo arrives as Buzzer and NumeroVias as the Checagem text, so DLL
        ' failures are checked only when the copy count is 1.
        If Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "UsarDll", "0", "C:\Ms\SelleRioNet\sellerionet.ini") = "1" And (InStr(lblModelo.Text, "BEMATECH 4000") > 0 Or InStr(lblModelo.Text, "BEMATECH 4200") > 0 Or InStr(lblModelo.Text, "BEMATECH 2500") > 0 Or InStr(lblModelo.Text, "DARUMA DR700") > 0) Then
            If Imprime_Arquivo_DLL(Texto_Arquivo.Text, lblPorta.Text, IP, lblModelo.Text, Ticket_Tipo, NumeroVias) = True Then
                Return True
            Else
                Return False
            End If
        End If


        Dim StringTexto As String = Nothing
        Dim StringBuffer As String = Nothing
        Dim BmpPrint As Boolean = False
        Dim BmpChange As Boolean = False
        Dim TextoBold As Boolean = False
        Dim TextoItalic As Boolean = False
        Dim TextoSublin As Boolean = False
        Dim TextoExpande As Boolean = False
        Dim TextoCondensa As Boolean = False
        Dim StringRetorno As Integer = 0
        Dim contStringRet As Integer = 0
        Dim contBobinaVazia As Integer = 0

        Dim LinhasArquivo(): Dim Linha As Short

        Dim Resultado As Short = 0
        Dim r As Short

        Try
            ' Closes any session left open by an earlier job before the port is opened again; a
            ' failure here is ignored.
            Ferramenta.Close()
        Catch ex As Exception

        End Try

        'VERIFICA SE A PORTA EXISTE
        Dim MsgRetorno As String = Nothing
        Dim PortaSerial As String
        Try
            ' An empty VelocidadeSerial opens the port with no settings string, while a value such
            ' as 9600 gives "baud=9600 parity=N data=8 stop=1". A return of 0 from Open means the
            ' port could not be opened.
            PortaSerial = Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "VelocidadeSerial", "", "C:\Ms\SelleRioNet\sellerionet.ini")

            If String.IsNullOrWhiteSpace(PortaSerial) = True Then
                r = Ferramenta.Open(Porta, "")
            Else
                r = Ferramenta.Open(Porta, String.Format("baud={0} parity=N data=8 stop=1", PortaSerial))
            End If
            ' On COM ports SetHandshaking(2) is applied for copy 1 only, and never for DARUMA
            ' FS300.
            If InStr(Porta, "COM") <> 0 Then

                Select Case lblModelo.Text
                    Case "DARUMA FS300"                    'Por enquanto não fiz o teste NÃO PEGA O HANDSHAKING EM IMPRESSORA QUE TEM 3 PENAS

                    Case Else
                        If NumeroVias = 1 Then
                            Ferramenta.SetHandshaking(2)
                        End If

                End Select

            End If

            If r = 0 Then                                   'Se não existe ocorre erro
                Ferramenta.Close()
                Return False                              'Sai 
            End If
        Catch er As Exception
            Try
                Ferramenta.Close()
            Catch ex As Exception

            End Try
            Return False
        End Try
        Mensagem = ""
        ' The status check runs only for copy 1; later copies are sent without polling the port.
        If NumeroVias = 1 Then 'Verifica o Status da porta caso seja a primeira impressão.
            Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)
        End If

        If Mensagem <> "" Then
            Imprime_Arquivo = False
            Ferramenta.Close()
            Exit Function
        End If

        Linha = 16  ' 15 Linhas N serve para nada

        Try

            ' Reads and sends one body line per pass until a line reads exactly 999, with Linha
            ' 10000 as a hard stop.
            Do Until StringTexto = "999"
                StringTexto = Le_Linha(Texto_Arquivo.Text, Linha) 'le indicada

                If StringTexto = "999" Then 'Quebra da página

                    ' On DARUMA FS600 the closing 999 also sends Chr(7) before the loop ends.
                    If lblModelo.Text = "DARUMA FS600" Then

                        r = Ferramenta.WriteData(Chr(7)) 'Fazendo a impressora mechendo o carro

                        Try
                            If AplicarDoEvents = "1" Then
                                Application.DoEvents()
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                    Exit Do

                ElseIf Mid(StringTexto, 1, 3) = "997" Then 'Pula Linha

                    If lblModelo.Text = "EPSON TM200" Then

                        Ferramenta.Sleep(300)
                    ElseIf lblModelo.Text = "BEMATECH 2000 TH" Then 'While bloqueante

                    End If
                    Dim linPular As String = ""
                    ' The two characters after 997 give the number of blank lines, so "99703"
                    ' sends three CRLF pairs in one write. A non-numeric count makes CInt throw,
                    ' and the outer Catch turns that into False.
                    For xJ As Int16 = 1 To CInt(Mid(StringTexto, 4, 2))
                        linPular = linPular & vbCrLf
                    Next
                    Dim contImp As Integer = 0
                Imprimir:
                    ' Target of the LPT retry below; contImp limits how often it is re-entered.
                    r = Ferramenta.WriteData(linPular, linPular.Length) 'Primeira linha em branco SE LPT pula 2 linhas

                    Try
                        If AplicarDoEvents = "1" Then
                            Application.DoEvents()
                        End If
                    Catch
                    End Try
                    ' For these models, copy 1 waits 300 ms after each write to pace the printer.
                    Select Case lblModelo.Text
                        Case "DARUMA FS300", "BEMATECH", "MECAF MATRICIAL"
                            If NumeroVias = 1 Then
                                Ferramenta.Sleep(300)
                            End If
                    End Select 'Não Usa Sleep a Primeira linha vazia é impressa com sucesso

                    ' On COM ports the status is checked again after every write of copy 1, and
                    ' the job ends with False as soon as the check reports a problem.
                    If InStr(UCase(Porta), "COM") > 0 Then 'Caso Usando Porta Com a cada uma mesagem enviada verifica Status

                        Mensagem = ""
                        'Verifica o Status da porta caso seja a primeira linha gravando, pois pode estar 
                        'Sem Papel ainda
                        If NumeroVias = 1 Then
                            Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)
                        End If

                        If Mensagem <> "" Then
                            Imprime_Arquivo = False
                            Try
                                Ferramenta.Close()
                                Exit Function
                            Catch ex As Exception
                                Exit Function
                            End Try
                        End If
                    End If

                    If r = 0 Then 'Verifica o Conteudo da Impressão no Buffer de dados está saindo
                        If InStr(UCase(Porta), "LPT") > 0 Then        'se está sendo usada a porta LPT ...
                            ' Only LPT ports retry a write that returned 0. contImp is checked
                            ' before it is incremented, so the line is written up to 7 times with
                            ' 100 ms pauses before the job fails. On other ports a 0 return is not
                            ' acted on.
                            If contImp > 5 Then                           'Verifica se já foi feito 5 tentativas
                                Ferramenta.Close()
                                Imprime_Arquivo = False
                                Exit Function
                            End If
                            contImp = contImp + 1 'Contador para o Loop Bloqueante. caso não o sistema fica em Loop infinito
                            Ferramenta.Sleep(100)
                            GoTo Imprimir
                        End If
                    End If
                    Linha = Linha + 1
                    Continue Do
                End If 'Caso a linha não termine em 999 e não faz quebra de página e nem pula linha, imprime normalmente

                'Trecho de código para tratar o BMP headerAjuste da sexta
                If Mid(StringTexto, 1, 3) = "998" Then   'Remover 998 para impressão normal mesmo
                    ' A 998 line is printed like normal text once the marker is cut off, so
                    ' "998abc" prints "abc".
                    StringTexto = Mid(StringTexto, 4, Len(StringTexto) - 3)
                End If

                'Enviar bits ou caracteres SINGLE - BYTE para a Impressora
                StringBuffer = ConvertToBin(StringTexto + Chr(10))
                ' Per-line retry counter for the LPT loop below. It is reset for each new line and
                ' has the same limit of 7 writes as contImp.
                Dim contLpt As Integer = 0
Impressao:
                r = Ferramenta.WriteData(StringBuffer, StringBuffer.Length) 'Numero de Caracteres
                Try
                    If AplicarDoEvents = "1" Then
                        Application.DoEvents()
                    End If
                Catch ex As Exception
                End Try
                Select Case lblModelo.Text
                    Case "DARUMA FS300", "BEMATECH", "MECAF MATRICIAL"
                        If NumeroVias = 1 Then
                            Ferramenta.Sleep(300)
                        End If
                    ' ELGIN WIND on an LPT port pauses 50 ms after each line of copy 1.
                    Case "ELGIN WIND" 'Ultima linha da impressão
                        If NumeroVias = 1 Then       'Fazer com que a impressora dê uma parada entre as copias, pois as vezes dá erro.
                            If InStr(UCase(Porta), "LPT") > 0 Then
                                Ferramenta.Sleep(50)
                            End If
                        End If
                End Select 'Não Usa Sleep a Primeira linha vazia é impressa com sucesso

                If InStr(UCase(Porta), "COM") > 0 Then 'Caso Usando Porta Com a cada uma mesagem enviada verifica Status
                    Mensagem = ""
                    'Verifica o Status da porta caso seja a primeira linha gravando, pois pode estar 
                    'Sem Papel ainda
                    If NumeroVias = 1 Then
                        Mensagem = Verifica_Status_Porta(Ferramenta, Porta, lblModelo.Text)
                    End If

                    If Mensagem <> "" Then
                        Imprime_Arquivo = False
                        Try
                            Ferramenta.Close()
                            Exit Function
                        Catch ex As Exception
                            Exit Function
                        End Try
                    End If
                End If

                If r = 0 Then 'Verifica o Conteudo da Impressão no Buffer de dados está saindo
                    If InStr(UCase(Porta), "LPT") > 0 Then        'se está sendo usada a porta LPT ...
                        If contLpt > 5 Then                           'Verifica se já foi feito 5 tentativas
                            Ferramenta.Close()
                            Imprime_Arquivo = False
                            Exit Function
                        End If
                        contLpt = contLpt + 1 'Contador para o Loop Bloqueante. caso não o sistema fica em Loop infinito
                        Ferramenta.Sleep(100)
                        GoTo Impressao
                    End If
                End If

                ' Linha is a Short; stopping at 10000 keeps it within range and bounds a job that
                ' never reaches 999.
                Linha = Linha + 1

                If Linha >= 10000 Then
                    GoTo Colocar_Gaveta
                End If
            Loop
Colocar_Gaveta:

            'Fim impressão do recibo, verifica se é para beepar
            If Ticket_Tipo = "1" Then
                ' Ticket type "1" on BEMATECH 4000 TH or 4200 TH adds the beep. With BipExterno
                ' "0" the buffer is empty and an empty write is made; otherwise the escape
                ' sequence is doubled and sent twice in one write.
                Select Case lblModelo.Text
                    Case "BEMATECH 4000 TH", "BEMATECH 4200 TH"
                        If Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "BipExterno", "0", "C:\Ms\SelleRioNet\sellerionet.ini") = "0" Then
                            StringBuffer = ""
                        Else
                            Dim a As Int16 = 140
                            StringBuffer = Chr(&H1B) + "v" + Chr(a)
                        End If

                        StringBuffer = StringBuffer + StringBuffer
                        r = Ferramenta.WriteData(StringBuffer, StringBuffer.Length) 'Numero de Caracteres

                End Select
            End If

            ' The success path also goes through Colocar_Retorno, so the port is closed before
            ' True is returned.
            GoTo Colocar_Retorno

        Catch er As Exception 'Erro em Testa Se Arquivo Abriu
            Ferramenta.Close()
            Return False
        End Try
Colocar_Retorno:
        ' Close errors are swallowed, so reaching this label always returns True.
        Try  'Sempre fecha a porta que foi aberta para comunicação com a impressora
            Ferramenta.Close()
        Catch er As Exception
            Dim Retorno As String = er.Message
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns the 1-based line Linha of Texto by reading Linha lines from the start, with the line
    ''' break removed by ReadLine. It gives "" when the text has fewer lines, when the line is empty
    ''' and when Linha is 0 or less, since the loop then never runs.
    ''' </summary>
    Public Function Le_Linha(ByVal Texto As String, ByVal Linha As Short) As String      'Le linha indicada do texto passado
        Dim NumeroLinha As Short
        Dim SR As System.IO.StringReader
        Try
            SR = New System.IO.StringReader(Texto)
            For NumeroLinha = 1 To Linha
                Le_Linha = SR.ReadLine
            Next
            If Len(Le_Linha) = 0 Then    'Caso o Texto não tenha essa linha
                Le_Linha = ""
                Exit Function
            End If
            SR.Close()
        Catch err As Exception
            Le_Linha = ""
            Exit Function
        End Try
    End Function

    Public Function Altera_Linha(ByVal Texto_Completo As String, ByVal Texto As String, ByVal Linha As Short, ByVal Caminho As String) As String
        'Altera Linha ou Páginas dependendo de qual seja informada
        'Grava em Disco com o Mesmo Nome, desde que compativel
        'Com o Caminho passado Finaliza quando encontra com Final
        'Arquivo "999"
        Dim CampoAlteracao As Short          'Linha a Ser Alterada
        Dim SR As New System.IO.StringReader(Texto_Completo)
        Dim Linha_Texto As String            'Texto que sera Gravado
        Dim Linha_Arquivo As String          'Linha lida do Arquivo
        Try
            Linha_Texto = ""
            For CampoAlteracao = 1 To Linha - 1
                Linha_Texto = Linha_Texto & SR.ReadLine & vbCrLf
            Next
            '***************************************************************************
            'Insere o texto 
            '***************************************************************************
            Linha_Texto = Linha_Texto & Texto & vbCrLf
            ' Reads and drops the original line Linha, so Texto replaces it instead of being
            ' inserted before it.
            Linha_Arquivo = SR.ReadLine
            Try
                '***************************************************************************
                'Copiando arquivo inteiro do arquivo original
                '***************************************************************************
                Dim Le_Linha As String = ""
                ' Copies the remaining lines while CampoAlteracao stays at or below 1000, so for
                ' Linha 16 at most 985 further lines are kept.
                While CampoAlteracao <= 1000
                    Le_Linha = SR.ReadLine
                    If Le_Linha Is Nothing Then
                        Exit While
                    End If
                    ' A line starting with 999 gets no CRLF; the WriteLine in Grava_Arquivo_Texto
                    ' then adds the last line break, which gives the ending
                    ' Verifica_Arquivo_Valido looks for.
                    If Left(Le_Linha, 3) = "999" Then
                        Linha_Texto = Linha_Texto & Le_Linha
                    Else
                        Linha_Texto = Linha_Texto & Le_Linha & vbCrLf
                    End If
                    CampoAlteracao = CampoAlteracao + 1
                End While
            Catch ex As Exception

            End Try
            SR.Close()   'Fecho o Arquivo para Posterior Gravação
            ' Overwrites Caminho. Altera_Linha is given a value, "", only in the Catch.
            Grava_Arquivo_Texto(Caminho, Linha_Texto)  'Grava o Arquivo em Disco
        Catch ex As Exception 'Caso Dê problema em Algum Arquivo
            Altera_Linha = ""
        Finally
            Try
                SR.Close()
            Catch er As Exception
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole file text, or "" after showing the exception message in a message box when
    ''' the file cannot be read. No 999 check is made here.
    ''' </summary>
    Public Function Carrega_Arquivo_Valido(ByVal Arquivo As String) As String
        Dim objStreamReader As System.IO.StreamReader
        Dim Conteudo As String
        Try
            objStreamReader = New System.IO.StreamReader(Arquivo)
            Conteudo = objStreamReader.ReadToEnd()
            objStreamReader.Close()
            Return Conteudo
        Catch ex As Exception
            Carrega_Arquivo_Valido = ""
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function Verifica_Arquivo_Valido(ByVal Arquivo As String) As Boolean
        Dim objStreamReader As System.IO.StreamReader
        Dim Conteudo As String
        Try
            objStreamReader = New System.IO.StreamReader(Arquivo)
            Conteudo = objStreamReader.ReadToEnd()
            ' The file counts as valid when its last five characters start with 999, as in 999
            ' followed by CR and LF. A file written by Grava_Arquivo_Texto with 999 as its last
            ' line passes, while a file ending in a bare 999 with no line break fails.
            If Left(Right(Conteudo, 5), 3) <> "999" Then  'Arquivo Inválido
                Verifica_Arquivo_Valido = False
                Exit Function
            End If
            objStreamReader.Close()
            Verifica_Arquivo_Valido = True
        Catch ex As Exception
            Verifica_Arquivo_Valido = False
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function Le_Arquivo_Texto(ByVal Arquivo As String) As String
        Try
            Dim AllLinesArray() As String = IO.File.ReadAllLines(Arquivo, System.Text.Encoding.Default)
            ' Accepts the file only when its last line, as split by ReadAllLines, is exactly 999,
            ' with or without a final line break; the file is then read again in full with
            ' Encoding.Default. An empty file makes the index -1, and the Catch returns "".
            If AllLinesArray(AllLinesArray.Length - 1) <> "999" Then
                Le_Arquivo_Texto = ""
                Exit Function
            End If
            Return IO.File.ReadAllText(Arquivo, System.Text.Encoding.Default)
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function NomeComputador() As String
        Dim im As String
        im = System.Environment.MachineName
        Return im
    End Function

    ''' <summary>
    ''' Asks WMI for every network adapter configuration and returns the MAC address of the last
    ''' IP-enabled adapter enumerated, or "" when none is enabled.
    ''' </summary>
    Public Function MACComputador() As String
        Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim mo As ManagementBaseObject
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        MACComputador = ""

        For Each mo In moc
            If mo("IPenabled") = True Then
                MACComputador = CStr(mo("MacAddress"))
            End If

        Next

    End Function

    Public Function IPComputador() As String
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Dim Element As Object
        IPComputador = ""

        objWMIService = GetObject("winmgmts:\\.\root\cimv2")

        objItems = objWMIService.ExecQuery("Select IPAddress from Win32_NetworkAdapterConfiguration ")

        For Each objItem In objItems
            ' VB.NET ignores 'null' values when reading properties so be careful.
            If Not IsDBNull(objItem.IPAddress) Then
                ' Each address overwrites the result, so the function returns the last address of
                ' the last adapter that has any, or "" when none do.
                For Element = LBound(objItem.IPAddress) To UBound(objItem.IPAddress)
                    IPComputador = objItem.IPAddress(Element)
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the Domain property of the Win32_ComputerSystem instance (the last one if several
    ''' come back), or "" when none are returned.
    ''' </summary>
    Public Function NomeGrupoDominio() As String
        Dim objWMIService As Object
        Dim cols As Object
        Dim Item As Object
        NomeGrupoDominio = ""

        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2")
        cols = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")

        For Each Item In cols
            NomeGrupoDominio = Item.Domain

        Next
    End Function

    Public Function CarregaComputadores() As ArrayList
        Dim objWMIService As Object
        Dim cols As Object
        Dim Item As Object
        Dim NomeDominio As String
        Dim strComp As String
        Dim ListaComputadores As ArrayList
        Dim Computers() As String

        objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2")
        cols = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")
        For Each Item In cols
            NomeDominio = Item.Domain
        Next
        ListaComputadores = New ArrayList
        With ListaComputadores
            ' The domain is read the same way as in NomeGrupoDominio; the names returned by
            ' ComCLS.GetDomList for it are copied into a new ArrayList.
            Computers = ComCLS.GetDomList(NomeDominio)

            For Each strComp In Computers
                .Add(strComp)
            Next
        End With
        Return ListaComputadores
    End Function

    ''' <summary>
    ''' Replaces the combo's contents by binding it to Lista. Indice is selected only when the list
    ''' has items and must then be within range, or setting SelectedIndex throws. The function
    ''' returns no value.
    ''' </summary>
    Public Function PreencheCombo(ByVal Controle As Object, ByVal Indice As Integer, ByVal Lista As ArrayList)
        Controle.Items.Clear()
        Controle.DataSource = Lista
        If Controle.Items.Count > 0 Then
            Controle.SelectedIndex = Indice
        End If
    End Function

    'Grava um arquivo de Texto em Disco
    Public Function Grava_Arquivo_Texto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        ' Replaces the file: an existing one is deleted, then strTexto is written with WriteLine,
        ' which adds a line break at the end. Any I/O error, such as a missing directory, gives
        ' False.
        Dim newFile As System.IO.StreamWriter
        Try
            Dim fi As New System.IO.FileInfo(Arquivo)
            If fi.Exists Then
                fi.Delete()
            End If

            newFile = New System.IO.StreamWriter(Arquivo)
            newFile.WriteLine(strTexto)
            newFile.Close()
            Grava_Arquivo_Texto = True
            Exit Function
        Catch ex As Exception
            Grava_Arquivo_Texto = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Closes the MP2032 port. The result is False only when Checagem is "1" and FechaPorta returns
    ''' 0 or less, or when the call throws; with any other Checagem the close always counts as done.
    ''' </summary>
    Public Function Fecha_Porta_Bematech(ByVal Checagem As String) As Boolean
        Dim retorno As Integer = 1
        Fecha_Porta_Bematech = False
        Try
            retorno = FechaPorta()
            If retorno <= 0 And Checagem = "1" Then

            Else
                Fecha_Porta_Bematech = True
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Opens the MP2032 port. A failed IniciaPorta is retried only for TCP ports with Checagem "1",
    ''' and only while each attempt returns within 5 seconds, for up to 11 calls in all. If it still
    ''' fails with checking on, the port is closed and False is returned. Otherwise a COM port gets
    ''' the VelocidadeSerial baud rate from the ini and True is returned, even after a failed open
    ''' when checking is off.
    ''' </summary>
    Public Function Abre_Porta_Bematech(ByVal Porta As String, ByVal Checagem As String, ByVal PortaTCP As Boolean) As Boolean
        Dim retorno As Integer = 1
        Abre_Porta_Bematech = False
        Try
            Dim Inicio As Date
            Dim Final As Date
            Dim i As Integer = 0
            Dim DuracaoInSecs As Integer
            Do
                Inicio = Now
                retorno = IniciaPorta(Porta)

                Final = Now
                DuracaoInSecs = DateDiff(DateInterval.Second, Inicio, Final)

                If retorno <= 0 And DuracaoInSecs < 5 And PortaTCP And i < 10 And Checagem = "1" Then
                    i = i + 1
                Else
                    Exit Do
                End If


            Loop

            If retorno <= 0 And Checagem = "1" Then
                retorno = FechaPorta()
            Else

                If InStr(Porta.ToUpper, "COM") > 0 Then
                    Dim PortaSerial As String = Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "VelocidadeSerial", "", "C:\Ms\SelleRioNet\sellerionet.ini")
                    If Not String.IsNullOrWhiteSpace(PortaSerial) Then
                        ConfiguraTaxaSerial(Convert.ToInt32(PortaSerial))
                    End If
                End If

                Abre_Porta_Bematech = True
            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Sends raw command text through ComandoTX. A 0 return with Checagem "1" closes the port and
    ''' gives False; any other return gives True, and an exception gives False.
    ''' </summary>
    Public Function Imprime_Comando_Bematech(ByVal Texto As String, ByVal Checagem As String) As Boolean
        Dim retorno As Integer = 1
        Imprime_Comando_Bematech = False
        Try

            retorno = ComandoTX(Texto, Texto.Length)

            If retorno = 0 And Checagem = "1" Then
                retorno = FechaPorta()
            Else

                Imprime_Comando_Bematech = True
            End If

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Prints one chunk of text through FormataTX with the fixed arguments 3, 0, 0, 0, 0, appending
    ''' Chr(27), "W" and "0" to every chunk. Failures are handled as in Imprime_Comando_Bematech.
    ''' </summary>
    Public Function Imprime_Linha_Bematech(ByVal Texto As String, ByVal Checagem As String) As Boolean
        Dim retorno As Integer = 1
        Imprime_Linha_Bematech = False
        Try

            retorno = FormataTX((Texto + Chr(27) + "W" + "0"), 3, 0, 0, 0, 0)
            If retorno = 0 And Checagem = "1" Then
                retorno = FechaPorta()
            Else
                Imprime_Linha_Bematech = True
            End If

        Catch ex As Exception
        End Try
    End Function

    Public Function Imprime_Arquivo_Bematech_DLL(ByVal Texto_Arquivo As String, ByVal Porta As String, ByVal PortaIP As String, ByVal Modelo As String, ByVal Buzzer As String, ByVal Checagem As String) As Boolean
        Try
            Dim BmpChange As Boolean
            Dim TextoBold As Boolean
            Dim TextoItalic As Boolean
            Dim TextoSublin As Boolean
            Dim TextoExpande As Boolean
            Dim TextoCondensa As Boolean
            Dim retorno As Integer = 1
            Imprime_Arquivo_Bematech_DLL = False
            Dim SerialTCP As Boolean = False
            Dim umPing As Boolean
            Dim JaCliquei As Boolean
            ' ETH means network printing: the header IP replaces the port name and enables the TCP
            ' retry in Abre_Porta_Bematech. For a local port any earlier session is closed first,
            ' and a failed close ends the job.
            If Porta = "ETH" Then
                Porta = PortaIP
                SerialTCP = True
            Else
                If Fecha_Porta_Bematech(Checagem) = False Then
                    Exit Function
                End If
            End If


            '**************************************************************************************************************


            Dim Inicio As Date
            Dim Final As Date
            Dim Inter As String
            Inicio = Now

            Inter = ""

            Dim STR_Command As String
            Dim STR_Replace As String
            Dim STR_Multa As String
            Dim STR_Juros As String

            ' Model setup runs before the port is opened; a model not listed gets no setup calls.
            Select Case Modelo
                Case "BEMATECH"
                    HabilitaEsperaImpressao(2)
                    ConfiguraModeloImpressora(1)
                    Inter = ""

                Case "BEMATECH 2000 TH"
                    HabilitaEsperaImpressao(1)
                    ConfiguraModeloImpressora(0)
                    Inter = ""
                Case "BEMATECH 2500 TH"
                    ConfiguraModeloImpressora(8)
                    Inter = ""
                Case "BEMATECH 4000 TH"
                    ConfiguraModeloImpressora(5)
                    Inter = ""
                Case "BEMATECH 4200 TH"
                    ConfiguraModeloImpressora(7)
                    Inter = ""
            End Select


            '**************************************************************************************************************
            'Abre a porta com som e nova tentativa
            If Abre_Porta_Bematech(Porta, Checagem, SerialTCP) = False Then
                Exit Function
            End If
            'Aguarda Abertura de Porta
            '****************************************comeca aqui************************************************************
            Try
                Dim Entrada1 As String = ""
                Dim StringTexto As String = ""
                Dim StringBuffer As String = ""
                Dim Linha As Short = 16
                Dim JaImprimiuLoop As Boolean
                ' With ImprimirTextoCompleto "1", the whole body is collected in Entrada1 and sent
                ' in one Imprime_Linha_Bematech call after the loop. Otherwise each line is sent
                ' as it is read, and the first failed send ends the job with False.
                Dim Resposta As Boolean = Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "ImprimirTextoCompleto", "0", "C:\ms\sellerionet\sellerionet.ini") = "1"
                Dim pulaLinha As String = ""
                Do Until StringTexto = "999"
                    StringTexto = Le_Linha(Texto_Arquivo, Linha)

                    'quebra de página
                    If StringTexto = "999" Then
                        Exit Do
                    ElseIf Mid(StringTexto, 1, 3) = "997" Then

                        Dim inds As Int16
                        pulaLinha = ""
                        ' 997NN adds NN line breaks, either to the buffer or as one separate send.
                        For inds = 1 To CInt(Mid(StringTexto, 4, 2))
                            If Resposta = True Then
                                Entrada1 = Entrada1 & vbCrLf
                            Else
                                pulaLinha = pulaLinha & vbCrLf
                            End If
                        Next

                        If Resposta = False Then
                            If Imprime_Linha_Bematech(pulaLinha, Checagem) = False Then
                                Exit Function
                            End If
                        End If
                        'Pula Linha
                    ElseIf Mid(StringTexto, 1, 3) = "998" Then
                        ' A 998 line adds Chr(&H1B) and Chr(&H6D) to the buffer in buffered mode,
                        ' or calls AcionaGuilhotina(0) at that point in line mode. The rest of the
                        ' line is not printed.
                        If Resposta = True Then
                            Entrada1 = Entrada1 & Chr(&H1B) & Chr(&H6D)
                        Else
                            AcionaGuilhotina(0)
                        End If
                    Else
                        If Resposta = True Then
                            ' Each text line ends with LF followed by CR.
                            Entrada1 = Entrada1 & Inter & StringTexto & vbLf + vbCr

                        Else
                            If Imprime_Linha_Bematech(Inter & StringTexto & vbLf + vbCr, Checagem) = False Then
                                Exit Function
                            End If
                            JaImprimiuLoop = True
                        End If
                    End If
                    Linha = Linha + 1
                    If Linha >= 10000 Then
                        Exit Do
                    End If
                Loop

                If Resposta = True Then
                    If Imprime_Linha_Bematech(Entrada1, Checagem) = False Then
                        Exit Function
                    End If
                End If

                ' Ticket type "1" sends the beep command, or an empty command when BipExterno is
                ' "0". Checagem "0" is passed, so a failure here never stops the job.
                If Buzzer = "1" Then
                    If Config.LeDadoArquivoIni("GERENCIADOR IMPRESSAO", "BipExterno", "0", "C:\ms\sellerionet\sellerionet.ini") = "0" Then
                        If Imprime_Comando_Bematech("", "0") = False Then
                        End If
                    Else
                        Dim a As Int16 = 140
                        Imprime_Comando_Bematech(Chr(&H1B) + "v" + Chr(a), "0")
                    End If
                End If

                ' The port is closed after every job that reaches this point. With checking on, a
                ' failed close returns False even though the text was sent.
                If Fecha_Porta_Bematech(Checagem) = False Then
                    Exit Function
                End If

                Final = Now
                Dim DuracaoEmMilisegs As String = Final.Millisecond - Inicio.Millisecond

                Imprime_Arquivo_Bematech_DLL = True


                Exit Function
            Catch ex As Exception

            End Try
            Exit Function

            '***********************************************************************************************
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Routes a DLL print job by exact model name: the five BEMATECH names go to
    ''' Imprime_Arquivo_Bematech_DLL and DARUMA DR700 goes to Imprime_Arquivo_Daruma_DLL, which
    ''' takes no Checagem. Any other model returns True without printing, and an exception returns
    ''' False.
    ''' </summary>
    Public Function Imprime_Arquivo_DLL(ByVal Texto_Arquivo As String, ByVal Porta As String, ByVal PortaIP As String, ByVal Modelo As String, ByVal Buzzer As String, ByVal Checagem As String) As Boolean
        Imprime_Arquivo_DLL = False
        Try
            Select Case Modelo
                Case "BEMATECH", "BEMATECH 2000 TH", "BEMATECH 2500 TH", "BEMATECH 4000 TH", "BEMATECH 4200 TH"
                    If Imprime_Arquivo_Bematech_DLL(Texto_Arquivo, Porta, PortaIP, Modelo, Buzzer, Checagem) Then Imprime_Arquivo_DLL = True
                Case "DARUMA DR700"
                    If Imprime_Arquivo_Daruma_DLL(Texto_Arquivo, Buzzer, Porta, PortaIP) Then Imprime_Arquivo_DLL = True
                Case Else
                    Imprime_Arquivo_DLL = True
            End Select
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Prints through DarumaFrameWorkDual.dll: registers the port, turns the spooled body into one
    ''' tagged text, sends it in a single call and then sends the buzzer tag if asked. Returns True
    ''' only when both registration and the main print return 1; the buzzer result is not checked.
    ''' </summary>
    Public Function Imprime_Arquivo_Daruma_DLL(ByVal arquivo As String, ByVal buzzer As String, ByVal Porta As String, ByVal PortaIP As String) As Boolean
        Dim retorno As Integer
        Try

            retorno = 0
            If Porta = "ETH" Then
                ' ETH uses the header IP with ":2000" appended; any other value is passed as the
                ' port name.
                retorno = regPortaComunicacao_DUAL_DarumaFramework(PortaIP & ":2000")
            Else
                retorno = regPortaComunicacao_DUAL_DarumaFramework(Porta)
            End If

            If retorno = 1 Then

                Try

                    Dim sb As New System.Text.StringBuilder()
                    Dim ind As Short = 0
                    Dim cuptons As String = Nothing
                    Dim caracterFormatacao As String = Nothing

                    ' Each piece is trimmed before it is tested or printed, so surrounding spaces
                    ' or leftover line-break characters don't stop the 999, 997 and 998 markers
                    ' from matching.
                    Dim linhas As String() = arquivo.Split(vbCrLf)
                    ' Matches tags of one word character, such as <b>. Longer tags are left as
                    ' they are and get no closing tag.
                    Dim lineRegex As New System.Text.RegularExpressions.Regex("\<(?<formatacao>\w)\>")

                    For l As Integer = 15 To linhas.Length - 1
                        '16 esta considerando o cabeçalho do arquivo
                        If linhas(l).Trim() = "999" Then
                            Exit For
                        ElseIf Microsoft.VisualBasic.Mid(linhas(l).Trim(), 1, 3) = "997" Then
                            ' compara se é código fantasma para quebra
                            For ind = 1 To CShort(Microsoft.VisualBasic.Mid(linhas(l).Trim(), 4, 2))
                                ' buscar a quantidade 
                                ' de quebras multilicada pela quantidade de quebras
                                sb.AppendLine()
                            Next
                        ElseIf Microsoft.VisualBasic.Mid(linhas(l).Trim(), 1, 3) = "998" Then
                            'quebra 
                            sb.AppendLine("<gui></gui>")
                        Else
                            Dim mches As System.Text.RegularExpressions.MatchCollection = lineRegex.Matches(linhas(l).Trim())
                            caracterFormatacao = ""
                            ' Closes the tags in reverse order of opening, so "<b><i>TOTAL" is
                            ' sent as "<b><i>TOTAL</i></b>".
                            For k As Integer = mches.Count - 1 To 0 Step -1

                                caracterFormatacao = caracterFormatacao & [String].Format("</{0}>", mches(k).Groups("formatacao"))
                            Next
                            sb.AppendLine(linhas(l).Trim() + caracterFormatacao)
                        End If
                    Next

                    ' The whole job goes out in one call, and only a return of 1 counts as
                    ' printed.
                    retorno = iImprimirTexto_DUAL_DarumaFramework(sb.ToString(), 0)
                    If retorno = 1 Then
                        If buzzer = "1" Then
                            retorno = iImprimirTexto_DUAL_DarumaFramework("<sn>1</sn>", 0)
                        End If
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                    Return False
                End Try
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
