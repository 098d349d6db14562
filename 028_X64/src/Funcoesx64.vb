' Drives a radio base station and its terminals through native library functions: it opens and
' closes the link, uploads the entries and menus shown on the terminals, and polls for incoming
' messages. EnviaMenusx64 and EnviaCardapiox64 both call PreparaDataset first, stage entries with
' AdicionaItemCardapio in a module-level table bound to a UI control, and then push each staged
' row with EnviaPrato before uploading a range or a tree. EnviaCardapiox64 builds either a flat
' numbered list or, when the RF.ini Arvore flag is set, a folder tree of products, observations
' and employees. LeituraTerminaisx64 reads one message, decodes its item buffers into p_plus and
' p_qtds, drops repeats found by ProcuraMensagemRecebida, and dispatches on the function code.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util.Conversoes.Converters
Imports Util.FileIO

Module Funcoesx64

#Region "DECLARAÇÕES DLL"

    ''' <summary>
    ''' Raw serial-port entry points: open a port at a baud rate, close it, and write or read a
    ''' given number of bytes through a string buffer, the read taking a timeout.
    ''' </summary>
    Public Declare Function IO_Open Lib "RioCom" (ByVal Comport As Integer, ByVal BaudRate As Integer) As Integer
    Public Declare Function IO_Close Lib "RioCom" (ByVal Comport As Integer) As Integer
    Public Declare Function IO_Write Lib "RioCom" (ByVal Comport As Integer, ByVal NumeroBytes As Integer, ByVal data As String) As Integer
    Public Declare Function IO_Read Lib "RioCom" (ByVal Comport As Integer, ByVal NumeroBytes As Integer, ByVal data As String, ByVal Timeout As Integer) As Integer

    ''' <summary>
    ''' Opens the radio link for the terminal channel range first_terminal..last_terminal;
    ''' IniciarTerminalx64 interprets its negative return codes.
    ''' </summary>
    Public Declare Function radio_init Lib "RioCom" (ByVal com_no As Integer, ByVal first_terminal As Integer, ByVal last_terminal As Integer, ByVal license_no As Integer, ByVal order As Integer) As Integer
    Public Declare Function radio_close Lib "RioCom" () As Integer

    ''' <summary>
    ''' Send variants that push text to one terminal number; the auto_run_menu forms also take a
    ''' menu option to start.
    ''' </summary>
    Public Declare Function radio_send Lib "RioCom" (ByVal terminal As Integer, ByVal Msg As String) As Integer
    Public Declare Function radio_send_message Lib "RioCom" (ByVal terminal As Integer, ByVal Msg As String) As Integer
    Public Declare Function radio_send_big_message Lib "RioCom" (ByVal terminal As Integer, ByVal Msg As String) As Integer
    Public Declare Function radio_send_message_auto_run_menu Lib "RioCom" (ByVal terminal As Integer, ByVal Msg As String, ByVal menuoption As Integer) As Integer
    Public Declare Function radio_send_big_message_auto_run_menu Lib "RioCom" (ByVal terminal As Integer, ByVal Msg As String, ByVal menuoption As Integer) As Integer

    ''' <summary>
    ''' radio_set_entry stages the text for one entry number, and radio_upload_entry later sends an
    ''' inclusive range of staged entries; EnviaPrato and the two upload routines depend on this
    ''' two-step order.
    ''' </summary>
    Public Declare Function radio_set_entry Lib "RioCom" (ByVal entry_no As Integer, ByVal name As String) As Integer
    Public Declare Function radio_upload_entry Lib "RioCom" (ByVal first_entry As Integer, ByVal last_entry As Integer) As Integer
    Public Declare Function radio_set_baudrate Lib "RioCom" (ByVal BaudRate As Integer) As Integer
    Public Declare Function radio_get_version Lib "RioCom" () As Integer

    Public Declare Function radio_message_upload_plus Lib "RioCom" (ByVal terminal As Integer) As Integer
    Public Declare Function radio_message_clear_upload_plus Lib "RioCom" (ByVal terminal As Integer) As Integer
    Public Declare Function radio_message_hardware_A Lib "RioCom" (ByVal terminal As Integer, ByVal valor As Integer) As Integer
    Public Declare Function radio_message_hardware_B Lib "RioCom" (ByVal terminal As Integer, ByVal valor As Integer) As Integer
    Public Declare Function radio_message_hardware_ABCDE Lib "RioCom" (ByVal terminal As Integer, ByVal valor1 As Integer, ByVal valor2 As Integer, ByVal valor3 As Integer, ByVal valor4 As Integer, ByVal valor5 As Integer) As Integer

    ''' <summary>
    ''' List senders that pass the item arrays either as integer addresses (list3, list4) or as
    ''' string buffers (list4_total), with the table and seat values alongside.
    ''' </summary>
    Public Declare Function radio_send_list3 Lib "RioCom" (ByVal terminal As Integer, ByVal Pratos As Integer, ByVal Mesa As Integer, ByVal AuxData As Integer, ByVal Lugar1 As Integer, ByVal Lugar2 As Integer, ByVal addr_plus As Integer, ByVal addr_qtds As Integer) As Integer
    Public Declare Function radio_send_list4 Lib "RioCom" (ByVal terminal As Integer, ByVal Pratos As Integer, ByVal Mesa As Integer, ByVal AuxData As Integer, ByVal Lugar1 As Integer, ByVal Lugar2 As Integer, ByVal addr_plus As Integer, ByVal addr_qtds As Integer, ByVal st_mesa1 As String, ByVal st_mesa2 As String) As Integer
    Public Declare Function radio_send_list4_total Lib "RioCom" (ByVal terminal As Integer, ByVal Pratos As Integer, ByVal Mesa As Integer, ByVal AuxData As Integer, ByVal Lugar1 As Integer, ByVal Lugar2 As Integer, ByVal addr_plus As String, ByVal addr_qtds As String, ByVal st_mesa1 As String, ByVal st_mesa2 As String, ByVal total As Integer) As Integer

    ''' <summary>
    ''' Receive variants fill the ByRef scalars; recv5, the one LeituraTerminaisx64 uses, returns
    ''' the item codes and quantities in the addr_plus and addr_qtds string buffers and the table
    ''' texts in st_mesa1 and st_mesa2.
    ''' </summary>
    Public Declare Function radio_recv3 Lib "RioCom" (ByRef Funcao As Integer, ByRef terminal As Integer, ByRef Licenca As Integer, ByRef Msg As Integer, ByRef Pratos As Integer, ByRef Mesa1 As Integer, ByRef Mesa2 As Integer, ByRef AuxData As Integer, ByRef Lugar1 As Integer, ByRef Lugar2 As Integer, ByVal addr_plus As Integer, ByVal addr_qtds As Integer) As Integer
    Public Declare Function radio_recv4 Lib "RioCom" (ByRef Funcao As Integer, ByRef terminal As Integer, ByRef Licenca As Integer, ByRef Msg As Integer, ByRef Pratos As Integer, ByRef Mesa1 As Integer, ByRef Mesa2 As Integer, ByRef AuxData As Integer, ByRef Lugar1 As Integer, ByRef Lugar2 As Integer, ByVal addr_plus As Integer, ByVal addr_qtds As Integer, ByVal st_mesa1 As String, ByVal st_mesa2 As String) As Integer
    Public Declare Function radio_recv5 Lib "RioCom" (ByRef Funcao As Integer, ByRef terminal As Integer, ByRef Licenca As Integer, ByRef Msg As Integer, ByRef Pratos As Integer, ByRef Mesa1 As Integer, ByRef Mesa2 As Integer, ByRef AuxData As Integer, ByRef Lugar1 As Integer, ByRef Lugar2 As Integer, ByVal addr_plus As String, ByVal addr_qtds As String, ByVal st_mesa1 As String, ByVal st_mesa2 As String) As Integer


    ''' <summary>
    ''' TCP/IP setup entry points that take an address or a terminal id as text.
    ''' </summary>
    Public Declare Function TCPIP_Start Lib "RioCom" (ByVal IPAddress As String) As Integer
    Public Declare Function TCPIP_AcceptTerminalId Lib "RioCom" (ByVal TerminalId As String) As Integer

    ''' <summary>
    ''' Modifier-group builders: a group is opened with a start number, named, filled with entries,
    ''' and closed with radio_set_modifier_end.
    ''' </summary>
    Public Declare Function radio_set_modifier_entry Lib "RioCom" (ByVal name As String) As Integer
    Public Declare Function radio_set_modifier_name Lib "RioCom" (ByVal group_name As String) As Integer
    Public Declare Function radio_set_modifier_start Lib "RioCom" (ByVal first_complement_number As Integer) As Integer
    Public Declare Function radio_set_modifier_end Lib "RioCom" () As Integer
    Public Declare Function radio_set_entry_with_modifier Lib "RioCom" (ByVal entry_no As Integer, ByVal name As String, ByVal group_name As String, ByVal group_type As Integer) As Integer

    ''' <summary>
    ''' Tree builders used by EnviaCardapiox64 in tree mode: radio_make_tree_cd opens a folder,
    ''' radio_make_tree_entry adds an entry to the current folder, radio_make_tree_cd_back returns
    ''' to the parent, and one of the radio_upload_tree calls sends the finished tree.
    ''' </summary>
    Public Declare Function radio_make_tree_cd_back Lib "RioCom" () As Integer
    Public Declare Function radio_make_tree_entry Lib "RioCom" (ByVal entry_number As Integer, ByVal entry_name As String) As Integer
    Public Declare Function radio_make_tree_cd Lib "RioCom" (ByVal directory_name As String) As Integer
    Public Declare Function radio_make_tree_mkdir Lib "RioCom" (ByVal directory_name As String) As Integer
    Public Declare Function radio_upload_tree Lib "RioCom" () As Integer
    Public Declare Function radio_upload_tree2 Lib "RioCom" (ByVal Configuracoes As String, ByVal size As Integer, ByVal RearrangeTree As Integer) As Integer
    Public Declare Function radio_upload_tree_without_rearrange_entries Lib "RioCom" () As Integer

    Public Declare Function radio_make_tree_modifier_entry Lib "RioCom" (ByVal entry_number As Integer, ByVal name As String) As Integer
    Public Declare Function radio_make_tree_modifier Lib "RioCom" (ByVal group_name As String, ByVal automatic As Boolean, ByVal multiple_choice As Boolean) As Integer

    ' Declarations de variaveis
    Public p_plus() As Integer = New Integer(100) {}
    ''' <summary>
    ''' Item-code and quantity arrays of 101 slots each (indexes 0 to 100); LeituraTerminaisx64
    ''' overwrites only the first pratos slots per message, so later slots keep values from earlier
    ''' messages.
    ''' </summary>
    Public p_qtds() As Integer = New Integer(100) {}

#End Region

#Region "VARIAVEIS"
    ''' <summary>
    ''' When False, the check-bill function (case 83) calls Conferencia_Conta; when True it calls
    ''' Envia_Consumo instead.
    ''' </summary>
    Public Config_Conferencia As Boolean
    ''' <summary>
    ''' Running count written into the Contador column of staged entries; it is reset only at the
    ''' start of EnviaCardapiox64, so EnviaMenusx64 continues from whatever value it last held.
    ''' </summary>
    Dim ContadorCardapio As Integer = 0
    ''' <summary>
    ''' Selects the wider code layout (products up to 2500) instead of the narrow one (products up
    ''' to 800) in EnviaCardapiox64.
    ''' </summary>
    Public Config_Codigo_Dois_Mil As Boolean

    ''' <summary>
    ''' Staging table shared by PreparaDataset, AdicionaItemCardapio and the two upload routines; it
    ''' is Nothing until PreparaDataset runs.
    ''' </summary>
    Dim DataSET_Cardapio As DataSet
    Dim DataTABLE_Cardapio As DataTable
    Dim ItemDataRow As DataRow

#End Region

    ''' <summary>
    ''' Sets the radio baud rate before radio_init, because the link is opened with whatever rate is
    ''' set at that moment. Return codes -2, -4 and -3 each show their own error box and give False;
    ''' any other value, including other negatives, gives True.
    ''' </summary>
    Function IniciarTerminalx64(ByRef Porta As Short, ByVal Licenca As String) As Boolean
        IniciarTerminalx64 = False

        radio_set_baudrate(19200) ' 9600, 19200, 38400, 115200
        Dim returncode As Short = 0
        ' The channel range comes from ConfigCanaisInicial..ConfigCanaisFinal, and the licence
        ' text is passed where the native function declares an Integer.
        returncode = radio_init(Porta, ConfigCanaisInicial, ConfigCanaisFinal, Licenca, 4)
        If returncode = -2 Then
            MsgBox("Erro de serial", MsgBoxStyle.Critical, "Pririro Misterchef X64")
        ElseIf returncode = -4 Then
            MsgBox("Antena não encontrada", MsgBoxStyle.Critical, "Pririro Misterchef X64")
        ElseIf returncode = -3 Then
            MsgBox("Software incompativel com antena", MsgBoxStyle.Critical, "Pririro Misterchef X64")
        Else
            IniciarTerminalx64 = True
        End If

    End Function

    ''' <summary>
    ''' Closes the radio link opened by IniciarTerminalx64.
    ''' </summary>
    Function EncerraTerminalx64() As Boolean
        radio_close()
    End Function

    ''' <summary>
    ''' The terminal gets a single message made of the two lines joined with no separator, so
    ''' callers are expected to pad Linha1 to the display width themselves.
    ''' </summary>
    Function EnviaInputx64(ByRef Terminal As Short, ByVal Linha1 As String, ByVal Linha2 As String)
        radio_send_message(Terminal, Linha1 & Linha2)
    End Function

    ''' <summary>
    ''' Stages one entry's text for a later radio_upload_entry or tree upload; the text goes through
    ''' Formata_Texto_Fixo with width 16, the width of the fixed labels used elsewhere.
    ''' </summary>
    Sub EnviaPrato(ByVal Posicao As Integer, ByVal Conteudo As String)

        radio_set_entry(Posicao, Formata_Texto_Fixo(Conteudo, 16, 1))

    End Sub

    ''' <summary>
    ''' Uploads the sixteen function entries 3072..3087 after a yes/no prompt; answering No leaves
    ''' the staging table and the terminals untouched.
    ''' </summary>
    Function EnviaMenusx64(ByVal Controle)

        If MsgBox("Deseja enviar os menus para os coletores ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Function

        ' Must run before any AdicionaItemCardapio call, because it creates the staging table
        ' those calls append to.
        PreparaDataset(Controle)

        AdicionaItemCardapio(3072, "Pedido")
        AdicionaItemCardapio(3073, "Anular")
        AdicionaItemCardapio(3074, "Conferencia")

        ' The bill entry is offered when an NFCe or SAT licence is present, when the state is not
        ' "SC" and there is no ECF, or when the ECF model is "G-ECF"; otherwise the slot keeps its
        ' number but reads "NAO USAR".
        If (Config.Licenca_NFCe Or Config.Licenca_SAT) Or ((Config.ConfigEstado <> "SC") And Not ComCLS.comTempECF) Or Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
            AdicionaItemCardapio(3075, "Conta")
        Else
            AdicionaItemCardapio(3075, "NAO USAR")
        End If

        AdicionaItemCardapio(3076, "Transferencia")

        ' Entry 3077 gets a real label only with prepaid cards enabled; each slot is still filled
        ' so the uploaded range 3072..3087 has no gaps.
        If Config.Config_Cartao_Pre_Pago Then
            AdicionaItemCardapio(3077, "Saldo")
        Else
            AdicionaItemCardapio(3077, "NAO USAR")
        End If

        AdicionaItemCardapio(3078, "NAO USAR")
        AdicionaItemCardapio(3079, "NAO USAR")
        AdicionaItemCardapio(3080, "Comando")
        AdicionaItemCardapio(3081, "Licenca")
        AdicionaItemCardapio(3082, "Config.A")
        AdicionaItemCardapio(3083, "Config.B")
        AdicionaItemCardapio(3084, "Config.C")
        AdicionaItemCardapio(3085, "Receber PLUs")
        AdicionaItemCardapio(3086, "Apagar PLUs")
        AdicionaItemCardapio(3087, "[Enter Menu]")

        Dim Contador As Integer

        ' Every staged row is sent before the single range upload below, so all sixteen texts are
        ' in place when the range goes out.
        For Contador = 0 To DataSET_Cardapio.Tables(0).Rows.Count - 1
            EnviaPrato(DataSET_Cardapio.Tables(0).Rows(Contador).Item("Posicao"), DataSET_Cardapio.Tables(0).Rows(Contador).Item("Texto"))
        Next

        Dim returncode As Integer = 0
        ' A negative return is treated as failure and skips the success message; zero or positive
        ' counts as success.
        returncode = radio_upload_entry(3072, 3087)
        If returncode < 0 Then
            MsgBox("Erro ao enviar os menus para os coletores", MsgBoxStyle.Critical, Config.paf_nome)
            Exit Function
        End If

        MsgBox("Menus enviados com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

    End Function
    ''' <summary>
    ''' Appends one record to the x64 log by reading the whole file (or starting from an empty
    ''' string when it does not exist), adding the current date, " - ", the time, a space and
    ''' Campo(Valor), then writing the full text back. For example Campo "radio_make_tree_cd_back"
    ''' with an empty Valor adds "radio_make_tree_cd_back()". Any exception is shown in a message
    ''' box and the function returns False.
    ''' </summary>
    Function GravaLog(ByVal Campo As String, ByVal Valor As String) As Boolean
        Dim Dados_Che As String

        GravaLog = False

        Try
            If Not System.IO.File.Exists("C:\Ms\MisterChefNet\x64Log.txt") Then
                ComCLS.EmBranco(Dados_Che)
            Else
                Dados_Che = LeArquivoTexto("C:\Ms\MisterChefNet\x64Log.txt", False)
            End If
            Dados_Che = Dados_Che & Now.ToShortDateString & " - " & Now.ToLongTimeString & Space(1)

            Dados_Che = Dados_Che & Campo & "(" & Valor & ")"
            If Not ComCLS.WriteFileIO("C:\Ms\MisterChefNet\x64Log.txt", Dados_Che, True) Then Exit Function
            GravaLog = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds and uploads the terminal entries. In flat mode each record is staged at an entry
    ''' number offset by 32, so product 1 lands on entry 33 and product 800 on 832. In tree mode,
    ''' records are added directly as folders and entries using their own codes. Entries 10 to 32
    ''' are fixed screen labels staged in both modes.
    ''' </summary>
    Function EnviaCardapiox64(ByVal Controle)
        ContadorCardapio = 0

        PreparaDataset(Controle)

        ' Entries 10..32 are fixed 16-character screen texts; 14 and 19 change their label
        ' depending on whether the sale mode is table-based.
        AdicionaItemCardapio(10, "                ")
        AdicionaItemCardapio(11, "                ")
        AdicionaItemCardapio(12, "                ")
        AdicionaItemCardapio(13, "                ")
        ' Table mode matches FrmVenda "Mesa" in any case, or the exact text "MESA " with a
        ' trailing space.
        If UCase(ComCLS.FrmVenda) = UCase("Mesa") Or ComCLS.FrmVenda = "MESA " Then
            AdicionaItemCardapio(14, "Mesa:           ")
        Else
            AdicionaItemCardapio(14, "No..:           ")
        End If
        AdicionaItemCardapio(15, "Item         Qtd")
        AdicionaItemCardapio(16, "Enviando...     ")
        AdicionaItemCardapio(17, "1comando 3hardwa")
        AdicionaItemCardapio(18, "2licenca 6pratos")
        If UCase(ComCLS.FrmVenda) = UCase("Mesa") Or ComCLS.FrmVenda = "MESA " Then
            AdicionaItemCardapio(19, "Pessoas:        ")
        Else
            AdicionaItemCardapio(19, "Mesa:           ")
        End If
        AdicionaItemCardapio(20, "N...:    =Funcao")
        AdicionaItemCardapio(21, "                ")
        AdicionaItemCardapio(22, "Indique Funcao? ")
        AdicionaItemCardapio(23, "                ")
        AdicionaItemCardapio(24, "                ")
        AdicionaItemCardapio(25, "                ")
        AdicionaItemCardapio(26, "                ")
        AdicionaItemCardapio(27, "                ")
        AdicionaItemCardapio(28, "                ")
        AdicionaItemCardapio(29, "                ")
        AdicionaItemCardapio(30, "1$  2Che 3vi 4mb")
        AdicionaItemCardapio(31, "1Di 2Che 3vi 4mb")
        AdicionaItemCardapio(32, "?               ")

        Dim TabelaInicial As Integer
        Dim TabelaFinal As Integer
        Dim TipoControleCodigo2000 As String

        ' The two prompts describe the two code layouts this routine uses: products, observations,
        ' employees and subgroups each get a fixed block of codes.
        If Config_Codigo_Dois_Mil Then
            TipoControleCodigo2000 = MsgBox("Utilizar os seguintes intervalos de código:" & Chr(13) &
                                            "Produtos: 1 a 2500" & Chr(13) &
                                            "Observações: 2501 a 2900" & Chr(13) &
                                            "Funcionários: 2901 a 2949" & Chr(13) &
                                            "Subgrupos (não tem cadastro): 2950 em diante",
                                            MsgBoxStyle.OkCancel, "Intervalos de códigos")
        Else
            TipoControleCodigo2000 = MsgBox("Utilizar os seguintes intervalos de código:" & Chr(13) &
                                           "Produtos: 1 a 800" & Chr(13) &
                                           "Observações: 801 a 950" & Chr(13) &
                                           "Funcionários: 951 a 971" & Chr(13) &
                                           "Subgrupos (não tem cadastro): 972 a 1022",
                                           MsgBoxStyle.OkCancel, "Intervalos de códigos")
        End If
        ' MsgBox returns a MsgBoxResult, and Cancel converts to "2", so choosing Cancel stops here
        ' before anything has been sent to the radio.
        If TipoControleCodigo2000 = "2" Then
            Exit Function
        End If

        If Config_Codigo_Dois_Mil Then
            TabelaInicial = 1
            TabelaFinal = 2500
        Else
            TabelaInicial = 1
            TabelaFinal = 800
        End If


        ' Both flags come from RF.ini with default "0", so tree mode and logging are off unless
        ' the file turns them on.
        Dim EstrutraArvore As Boolean = CBool2(CampoLeINI("CONFIGURACOES GERAIS", "Arvore", "0", "C:\Ms\Misterchefnet\RF.ini"))
        Dim LOG As Boolean = CBool2(CampoLeINI("CONFIGURACOES GERAIS", "Log", "0", "C:\Ms\Misterchefnet\RF.ini"))

        Dim Contador As Integer = 0
        Dim DataSet As New DataSet
        Dim Sql As String
        ' Flat mode: only products of the current store with code up to TabelaFinal and not hidden
        ' from the menu are staged, each at code + 32 with text of width 15 from crtTextoFixo.
        If Not EstrutraArvore Then
            Sql = "SELECT [Código Produto], [Nome Produto] FROM [Estoque] WHERE [Loja] = " & crtNumero(ConfigLoja) &
                    " AND [Código Produto] <= " & crtNumero(TabelaFinal) &
                    " AND [Não Exibir no Cardápio] = 0"
            DataSet.Clear()
            DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
            Dim TextoPrato As String

            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                TextoPrato = crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Nome Produto"), 15, 1)
                AdicionaItemCardapio(DataSet.Tables(0).Rows(Contador).Item("Código Produto") + 32, TextoPrato)
            Next
        Else
            ' Tree mode relies on ORDER BY [Subgrupo] so each subgroup's rows are contiguous;
            ' without it a subgroup would be opened as a folder again every time its rows
            ' reappear.
            Sql = "SELECT [Código Produto], [Nome Produto], [Subgrupo] FROM [Estoque] WHERE [Loja] = " & crtNumero(ConfigLoja) &
                  " AND [Código Produto] <= " & crtNumero(TabelaFinal) &
                  " AND [Não Exibir no Cardápio] = 0 ORDER BY [Subgrupo], [Código Produto]"

            Dim Grupo As String
            DataSet = New DataSet
            DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)

            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                Grupo = DataSet.Tables(0).Rows(Contador).Item("Subgrupo")
                ' A folder is opened on the first row and whenever the subgroup differs from the
                ' previous row, for example rows A, A, B open A at row 0 and B at row 2.
                If Contador = 0 Then
                    radio_make_tree_cd(crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Subgrupo"), 16, 1))
                    If LOG Then
                        GravaLog("radio_make_tree_cd", crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Subgrupo"), 16, 1))
                    End If
                ElseIf Grupo <> DataSet.Tables(0).Rows(Contador - 1).Item("Subgrupo") Then
                    radio_make_tree_cd(crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Subgrupo"), 16, 1))
                    If LOG Then
                        GravaLog("radio_make_tree_cd", crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Subgrupo"), 16, 1))
                    End If
                End If

                radio_make_tree_entry(DataSet.Tables(0).Rows(Contador).Item("Código Produto"), crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Nome Produto"), 16, 1))
                If LOG Then
                    GravaLog("radio_make_tree_entry", DataSet.Tables(0).Rows(Contador).Item("Código Produto") & "," & crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Nome Produto"), 16, 1))
                End If

                ' The folder is closed on the last row or when the next row belongs to another
                ' subgroup, so each cd is paired with exactly one cd_back; for rows A, A, B that
                ' happens at rows 1 and 2.
                If Contador = DataSet.Tables(0).Rows.Count - 1 Then
                    radio_make_tree_cd_back()
                    If LOG Then
                        GravaLog("radio_make_tree_cd_back", "")
                    End If
                ElseIf Grupo <> DataSet.Tables(0).Rows(Contador + 1).Item("Subgrupo") Then
                    radio_make_tree_cd_back()
                    If LOG Then
                        GravaLog("radio_make_tree_cd_back", "")
                    End If
                End If

            Next
        End If


        ' Observation codes 801..950 (or 2501..2900) follow the product block, so with the +32
        ' offset they occupy entries 833..982 (or 2533..2932) in flat mode.
        If Config_Codigo_Dois_Mil Then
            TabelaInicial = 2501
            TabelaFinal = 2900
        Else
            TabelaInicial = 801
            TabelaFinal = 950
        End If

        DataSet.Clear()

        DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, _
            "SELECT [Código Observação], [Observação] FROM [Observações] " & _
            "WHERE [Código Observação] >= " & TabelaInicial & " AND [Código Observação] <= " & TabelaFinal, False, True)

        If Not EstrutraArvore Then
            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                Dim TextoPrato As String = crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Observação"), 15, 1)
                AdicionaItemCardapio(DataSet.Tables(0).Rows(Contador).Item("Código Observação") + 32, TextoPrato)
                ' TabelaInicial is incremented here but reset before its next use below.
                TabelaInicial = TabelaInicial + 1
            Next
        Else
            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                ' The #OBSERVACOES folder is opened only when at least one row exists, and closed
                ' on the last row, so an empty result creates no folder.
                If Contador = 0 Then
                    radio_make_tree_cd(crtTextoFixo("#OBSERVACOES", 16, 1))
                    If LOG Then
                        GravaLog("radio_make_tree_cd", crtTextoFixo("#OBSERVACOES", 16, 1))
                    End If
                End If
                radio_make_tree_entry(DataSet.Tables(0).Rows(Contador).Item("Código Observação"), crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Observação"), 16, 1))
                If LOG Then
                    GravaLog("radio_make_tree_entry", DataSet.Tables(0).Rows(Contador).Item("Código Observação") & "," & crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Observação"), 16, 1))
                End If
                If Contador = DataSet.Tables(0).Rows.Count - 1 Then
                    radio_make_tree_cd_back()
                    If LOG Then
                        GravaLog("radio_make_tree_cd_back", "")
                    End If
                End If
            Next

        End If

        ' Employee codes 951..971 (or 2901..2949) become entries 983..1003 (or 2933..2981) in flat
        ' mode.
        If Config_Codigo_Dois_Mil Then
            TabelaInicial = 2901
            TabelaFinal = 2949
        Else
            TabelaInicial = 951
            TabelaFinal = 971
        End If

        DataSet.Clear()
        DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, _
            "SELECT [Código Funcionário], [Nome Funcionário] FROM [Funcionários] " & _
            "WHERE [Código Funcionário] >= " & TabelaInicial & " AND [Código Funcionário] <= " & TabelaFinal, False, True)

        If Not EstrutraArvore Then
            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                ' Unlike the other blocks, this one formats names with Formata_Texto_Fixo rather
                ' than crtTextoFixo, still at width 15.
                Dim TextoPrato As String = Formata_Texto_Fixo(DataSet.Tables(0).Rows(Contador).Item("Nome Funcionário"), 15, 1)
                AdicionaItemCardapio(DataSet.Tables(0).Rows(Contador).Item("Código Funcionário") + 32, TextoPrato)
            Next
        Else
            ' The #OPERADORES folder follows the same rule as observations: opened on the first
            ' row, closed on the last, and absent when the query returns nothing.
            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1
                If Contador = 0 Then
                    radio_make_tree_cd(crtTextoFixo("#OPERADORES", 16, 1))
                    If LOG Then
                        GravaLog("radio_make_tree_cd", crtTextoFixo("#OPERADORES", 16, 1))
                    End If
                End If
                radio_make_tree_entry(DataSet.Tables(0).Rows(Contador).Item("Código Funcionário"), crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Nome Funcionário"), 16, 1))
                If LOG Then
                    GravaLog("radio_make_tree_entry", DataSet.Tables(0).Rows(Contador).Item("Código Funcionário") & "," & crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item("Nome Funcionário"), 16, 1))
                End If
                If Contador = DataSet.Tables(0).Rows.Count - 1 Then
                    radio_make_tree_cd_back()
                    If LOG Then
                        GravaLog("radio_make_tree_cd_back", "")
                    End If
                End If
            Next
        End If

        If Config_Codigo_Dois_Mil Then
            TabelaInicial = 1
            TabelaFinal = 2500
        Else
            TabelaInicial = 1
            TabelaFinal = 800
        End If

        ' Flat mode only: each distinct non-empty subgroup becomes an entry whose text is the name
        ' at width 12 followed by a 4-character form of the lowest product code in that subgroup
        ' for the current store.
        If Not EstrutraArvore Then
            Dim Retorno As Boolean

            DataSet.Clear()

            DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, _
                "SELECT DISTINCT([Subgrupo]) FROM [Estoque] WHERE Subgrupo <> '' AND [Código Produto] <=" & TabelaFinal, False, True)

            ' Subgroup entries are numbered TabelaInicial + Contador + 33, so in the narrow layout
            ' the first subgroup lands on 972 + 0 + 33 = 1005.
            If Config_Codigo_Dois_Mil Then
                TabelaInicial = 2950
                TabelaFinal = 3500
            Else
                TabelaInicial = 972
                TabelaFinal = 1022
            End If

            Dim TextoPrato As String

            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1

                Sql = "Select Min([Código Produto]) as [Código Produto] " & _
                             " from estoque where subgrupo='" & Replace(DataSet.Tables(0).Rows(Contador).Item(0).ToString(), "'", "''") & "' and Loja=" & Formata_Numerico_Dados(ConfigLoja)
                Retorno = ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, Sql, False)


                ' The entry is staged only when the lowest-code lookup succeeds and the number
                ' stays below 3072, where the function entries start; in the wide layout 2950 + 88
                ' + 33 = 3071 is the last allowed, so at most 89 subgroups fit.
                If Retorno And TabelaInicial + Contador + 33 < 3072 Then
                    TextoPrato = crtTextoFixo(DataSet.Tables(0).Rows(Contador).Item(0), 12, 1) & Formata_Numero_Fixo(ComCLS.Retorno1, 4, 0)
                    AdicionaItemCardapio(TabelaInicial + Contador + 33, TextoPrato)
                End If

            Next
        End If


        Dim nome As String


        ' In tree mode a #FUNCOES folder holds two fixed entries, 9997 and 9998, labelled DESLOGAR
        ' and LOGAR.
        If EstrutraArvore Then
            ' menu para deslogar e logar
            radio_make_tree_cd(crtTextoFixo("#FUNCOES", 16, 1))
            If LOG Then
                GravaLog("radio_make_tree_cd", crtTextoFixo("#FUNCOES", 16, 1))
            End If
            nome = crtTextoFixo("DESLOGAR", 16, 1)
            radio_make_tree_entry(9997, nome)
            If LOG Then
                GravaLog("radio_make_tree_entry", 9997 & "," & crtTextoFixo("DESLOGAR", 16, 1))
            End If
            nome = crtTextoFixo("LOGAR", 16, 1)
            radio_make_tree_entry(9998, nome)
            If LOG Then
                GravaLog("radio_make_tree_entry", 9998 & "," & crtTextoFixo("LOGAR", 16, 1))
            End If
            radio_make_tree_cd_back()
            If LOG Then
                GravaLog("radio_make_tree_cd_back", "")
            End If
        End If

        ' Sends every staged row; in tree mode these are only the fixed labels 10..32, because
        ' products, observations and employees went straight into the tree.
        For Contador = 0 To DataSET_Cardapio.Tables(0).Rows.Count - 1
            EnviaPrato(DataSET_Cardapio.Tables(0).Rows(Contador).Item("Posicao"), DataSET_Cardapio.Tables(0).Rows(Contador).Item("Texto"))
            If LOG Then
                GravaLog("EnviaPrato", DataSET_Cardapio.Tables(0).Rows(Contador).Item("Posicao") & "," & DataSET_Cardapio.Tables(0).Rows(Contador).Item("Texto"))
            End If
        Next

        If Not EstrutraArvore Then
            Dim returncode As Integer = 0
            ' Flat mode uploads the inclusive range 10..3079, which covers the labels, the records
            ' and the first eight function entries; the return code is not checked.
            returncode = radio_upload_entry(10, 3079)
            returncode = radio_upload_entry(10, 3079)
        Else
            ' manda os dois mensagens para os canais
            radio_set_entry(3072, "Enviar Pedido")
            If LOG Then
                GravaLog("radio_set_entry", 3072 & ",Enviar Pedido")
            End If
            radio_set_entry(3073, "Anular Pedido")
            If LOG Then
                GravaLog("radio_set_entry", 3073 & ",Anular Pedido")
            End If
            ' In tree mode entries 3072 and 3073 are relabelled before the tree upload, which
            ' receives a 3-character configuration string of length 3 and the flag 1.
            radio_upload_tree2(Chr(10) & Chr(0) & Chr(16), 3, 1)
            If LOG Then
                GravaLog("radio_upload_tree2", "Chr(10) + Chr(0) + Chr(16), 3, 1")
            End If
        End If

    End Function
    ''' <summary>
    ''' Replaces the staging set with a fresh one holding a single table, Pedido, with columns
    ''' Posicao, Texto and Contador, and binds Controle to it so rows added later appear in that
    ''' control. Controle is late-bound, so any object with a DataSource property is accepted.
    ''' </summary>
    Function PreparaDataset(ByVal Controle) As Boolean
        PreparaDataset = False

        DataSET_Cardapio = New DataSet
        DataTABLE_Cardapio = New DataTable

        DataSET_Cardapio.Tables.Clear()

        DataTABLE_Cardapio.TableName = "Pedido"
        AdicionaColuna(DataTABLE_Cardapio, "Posicao", 1)
        AdicionaColuna(DataTABLE_Cardapio, "Texto", 2)
        AdicionaColuna(DataTABLE_Cardapio, "Contador", 1)

        DataSET_Cardapio.Tables.Add(DataTABLE_Cardapio)


        ' Binding happens before any row is added, so the control shows entries as
        ' AdicionaItemCardapio stages them.
        Controle.DataSource = DataSET_Cardapio.Tables(0)

        PreparaDataset = True
    End Function
    ''' <summary>
    ''' Appends one staged entry and numbers it with the next ContadorCardapio value; it fails if
    ''' PreparaDataset has not created the table yet.
    ''' </summary>
    Sub AdicionaItemCardapio(ByVal Posicao As Integer, ByVal Texto As String)
        ContadorCardapio = ContadorCardapio + 1


        ItemDataRow = DataSET_Cardapio.Tables(0).NewRow

        ItemDataRow("Posicao") = Posicao
        ItemDataRow("Texto") = Texto
        ItemDataRow("Contador") = ContadorCardapio

        DataSET_Cardapio.Tables(0).Rows.Add(ItemDataRow)

    End Sub

    ''' <summary>
    ''' Tipo 1 gives a Decimal column, 2 a String column and 3 a DateTime column; any other value
    ''' leaves the DataColumn default of String. An exception, such as a duplicate column name, is
    ''' swallowed and the result stays False.
    ''' </summary>
    Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Try
            AdicionaColuna = False

            Dim DataColuna As New DataColumn
            DataColuna.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    DataColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    DataColuna.DataType = System.Type.GetType("System.String")
                Case 3
                    DataColuna.DataType = System.Type.GetType("System.DateTime")
            End Select
            Datatable1.Columns.Add(DataColuna)

            AdicionaColuna = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Polls the radio for one message and handles it. A zero return from radio_recv5 means a
    ''' message arrived; any other value leaves the function without doing anything.
    ''' </summary>
    Function LeituraTerminaisx64()
        ' The string buffers are pre-sized with spaces so the native call has room to write into
        ' them: 14 characters per table text and 250 per item buffer.
        Dim stmesa1 As String = Space(14)
        Dim stmesa2 As String = Space(14)

        Dim staux1 As String = Space(250)
        Dim staux2 As String = Space(250)

        Dim funcao As Integer
        Dim terminal As Integer
        Dim licenca As Integer
        Dim Msg As Integer
        Dim pratos As Integer
        Dim Mesa1 As Integer
        Dim Mesa2 As Integer
        Dim auxdata As Integer
        Dim lugar1 As Integer
        Dim lugar2 As Integer

        Dim Ret As Integer

        Ret = radio_recv5(funcao, terminal, licenca, Msg, pratos, Mesa1, Mesa2, auxdata, lugar1, lugar2, staux1, staux2, stmesa1, stmesa2)

        If Ret = 0 Then
            ' When Misterchefnet.ini has LOG Ativado = 1, every field received is written to a
            ' per-PC text file whose name starts with Log\RF and ends with the number
            ' ControleImpressaoRetornaNumero gives for this PC's name.
            If CampoLeINI("LOG", "Ativado", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                Dim textolog1 As String = ""
                textolog1 &= Now
                textolog1 &= "Funcao: " & funcao & ComCLS.PulaLinhaImpressao
                textolog1 &= "Terminal: " & terminal & ComCLS.PulaLinhaImpressao
                textolog1 &= "Licenca: " & licenca & ComCLS.PulaLinhaImpressao
                textolog1 &= "N Mensagem: " & Msg & ComCLS.PulaLinhaImpressao
                textolog1 &= "Pratos: " & pratos & ComCLS.PulaLinhaImpressao
                textolog1 &= "Mesa1: " & Mesa1 & ComCLS.PulaLinhaImpressao
                textolog1 &= "Mesa2: " & Mesa2 & ComCLS.PulaLinhaImpressao
                textolog1 &= "Auxdata: " & auxdata & ComCLS.PulaLinhaImpressao
                textolog1 &= "Lugar1: " & lugar1 & ComCLS.PulaLinhaImpressao
                textolog1 &= "Lugar2: " & lugar2 & ComCLS.PulaLinhaImpressao
                textolog1 &= "Staux1: " & staux1 & ComCLS.PulaLinhaImpressao
                textolog1 &= "Staux2: " & staux2 & ComCLS.PulaLinhaImpressao
                textolog1 &= "stMesa1: " & stmesa1 & ComCLS.PulaLinhaImpressao
                textolog1 &= "StMesa2: " & stmesa2 & ComCLS.PulaLinhaImpressao

                ComCLS.VerificaDiretorio("c:\ms\misterchefnet\Log\RF\")
                Grava_Arquivo_Texto("c:\ms\misterchefnet\Log\RF" & ComCLS.ControleImpressaoRetornaNumero(Configuracoes.Config.ConsultaNomePC()) & ".txt", textolog1)
            End If

            Dim Lfuncao As Integer = funcao
            Dim Lterminal As Integer = terminal
            Dim Lmesa1 As Double
            Dim Lmesa2 As Double
            Dim Laux As Double
            Dim Lauxnumber As Integer
            Dim LoopItens As Integer

            ' A table number sent as text takes priority when it parses to a positive value, for
            ' example "  12" gives 12; otherwise the integer Mesa1 is used.
            If Val(Trim(stmesa1)) > 0 Then
                Lmesa1 = stmesa1
            Else
                Lmesa1 = Mesa1
            End If

            If Val(Trim(stmesa2)) > 0 Then
                Lmesa2 = stmesa2
            Else
                Lmesa2 = Mesa2
            End If

            ' Laux carries auxdata only outside table mode and only when delivery-to-table cards
            ' are enabled; otherwise it is 0.
            If InStr(UCase(ComCLS.FrmVenda), "MESA") = 0 And Configuracoes.Config.Config_Cartao_Entregar_NaMesa Then
                Laux = auxdata
            Else
                Laux = 0
            End If

            ' Outside table mode the auxiliary number is forced to 1; in table mode it is the
            ' received auxdata.
            If InStr(UCase(ComCLS.FrmVenda), "MESA") = 0 Then
                Lauxnumber = 1
            Else
                Lauxnumber = auxdata
            End If


            ' Each item takes 4 bytes, so the 250-character buffers hold 62 items; with 101 array
            ' slots the cap is min(101, 62) = 62, and pratos is clamped to 0..62 before any slot
            ' is written.
            Dim MaxItens As Integer = Math.Min(Math.Min(p_plus.Length, p_qtds.Length), Math.Min(Len(staux1), Len(staux2)) \ 4)
            If pratos > MaxItens Then pratos = MaxItens
            If pratos < 0 Then pratos = 0

            For LoopItens = 0 To pratos - 1
                ' Four consecutive characters are combined little-endian: for item 0 with bytes 5,
                ' 1, 0, 0 the code is 5 + 1 * 256 = 261. The quantity below is decoded the same
                ' way from staux2.
                p_plus(LoopItens) = Asc(Mid(staux1, LoopItens * 4 + 1, 1)) + (Asc(Mid(staux1, LoopItens * 4 + 2, 1)) * 256) + (Asc(Mid(staux1, LoopItens * 4 + 3, 1)) * 256 * 256) + (Asc(Mid(staux1, LoopItens * 4 + 4, 1)) * 256 * 256 * 256)
                p_qtds(LoopItens) = Asc(Mid(staux2, LoopItens * 4 + 1, 1)) + (Asc(Mid(staux2, LoopItens * 4 + 2, 1)) * 256) + (Asc(Mid(staux2, LoopItens * 4 + 3, 1)) * 256 * 256) + (Asc(Mid(staux2, LoopItens * 4 + 4, 1)) * 256 * 256 * 256)
            Next LoopItens

            ' The repeat check is on unless Misterchefnet.ini sets Checar Mensagens to something
            ' other than 1. A message whose number and terminal already appear in DataSET_Comandas
            ' is logged to a MSGRepetida file, if logging is on, and then dropped.
            If CampoLeINI("CONFIGURACOES GERAIS", "Checar Mensagens", "1", "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                If Not ProcuraMensagemRecebida(Msg, Lterminal) Then
                    If CampoLeINI("LOG", "Ativado", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini") = 1 Then
                        Dim textolog1 As String = ""
                        textolog1 &= Now
                        textolog1 &= "Funcao: " & funcao & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Terminal: " & terminal & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Licenca: " & licenca & ComCLS.PulaLinhaImpressao
                        textolog1 &= "N Mensagem: " & Msg & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Pratos: " & pratos & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Mesa1: " & Mesa1 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Mesa2: " & Mesa2 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Auxdata: " & auxdata & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Lugar1: " & lugar1 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Lugar2: " & lugar2 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Staux1: " & staux1 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "Staux2: " & staux2 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "stMesa1: " & stmesa1 & ComCLS.PulaLinhaImpressao
                        textolog1 &= "StMesa2: " & stmesa2 & ComCLS.PulaLinhaImpressao

                        ComCLS.VerificaDiretorio("c:\ms\misterchefnet\Log\RF\")
                        Grava_Arquivo_Texto("c:\ms\misterchefnet\Log\MSGRepetida" & ComCLS.ControleImpressaoRetornaNumero(Configuracoes.Config.ConsultaNomePC()) & ".txt", textolog1)
                    End If
                    Exit Function
                End If
            End If

            ' The message number is stored only after the repeat check passes, so a dropped repeat
            ' leaves MsgAntena unchanged.
            MsgAntena = Msg

            ' Each handled code calls its handler and then fills ColetorAdiciona,
            ' MesaCartaoAdiciona, OperacaoAdiciona and ItensAdiciona; codes 80 and 65 record the
            ' item count, while the check-style codes record 0.
            Select Case Lfuncao
                Case 80
                    Lanca_Pedidos(Lmesa1, Laux, pratos, Lterminal)
                    ColetorAdiciona = Lterminal
                    MesaCartaoAdiciona = Lmesa1
                    OperacaoAdiciona = "Venda"
                    ItensAdiciona = pratos

                Case 65
                    ' When the cancellation handler reports failure, the terminal gets the
                    ' sale-mode label with the table number and MensagemErro; the terminal number
                    ' goes through a Short variable and is copied back.
                    If Not ImprimirCancelamento(Lmesa1, Lauxnumber, pratos, Lterminal) Then
                        Dim Coletor As Short = Lterminal
                        EnviaInputTerminal(Coletor, ComCLS.FrmVenda & ":" & Lmesa1, MensagemErro)
                        Lterminal = Coletor
                    End If
                    ColetorAdiciona = Lterminal
                    MesaCartaoAdiciona = Lmesa1
                    OperacaoAdiciona = "Cancel"
                    ItensAdiciona = pratos

                Case 83
                    Dim ColetorConferencia As Short = 0
                    ' Config_Conferencia picks the handler, and in both branches AdicionarLista is
                    ' set to True.
                    If Not Config_Conferencia Then
                        Conferencia_Conta(Lmesa1, (Lterminal))
                    Else
                        Envia_Consumo(Lmesa1, Lterminal, "")
                    End If
                    AdicionarLista = True
                    ColetorAdiciona = Lterminal
                    MesaCartaoAdiciona = Lmesa1
                    OperacaoAdiciona = "Conf."
                    ItensAdiciona = 0

                Case 67
                    Solicita_Conta(Lmesa1, Lauxnumber, Lterminal, Laux)
                    ColetorAdiciona = Lterminal
                    MesaCartaoAdiciona = Lmesa1
                    OperacaoAdiciona = "Conta"
                    ItensAdiciona = 0

                ' Transfer receives the raw auxdata instead of Laux or Lauxnumber and fills none
                ' of the bookkeeping fields.
                Case 84
                    TransferenciaMesa(Lterminal, Lmesa1, auxdata)

                Case 71
                    ' The balance check runs only with prepaid cards enabled; otherwise the
                    ' terminal gets the same "FUNCAO NAO" / "DISPONIVEL" reply as an unknown code.
                    If Config.Config_Cartao_Pre_Pago Then
                        ConferenciaSaldo(Lmesa1, Lterminal)
                        AdicionarLista = True
                        ColetorAdiciona = Lterminal
                        MesaCartaoAdiciona = Lmesa1
                        OperacaoAdiciona = "Conf."
                        ItensAdiciona = 0
                    Else
                        Dim Coletor As Short = Lterminal
                        EnviaInputTerminal(Coletor, "FUNCAO NAO", "DISPONIVEL")
                        Lterminal = Coletor
                    End If
                Case Else
                    Dim Coletor As Short = Lterminal
                    EnviaInputTerminal(Coletor, "FUNCAO NAO", "DISPONIVEL")
                    Lterminal = Coletor
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns True when the message is new and False when a row of DataSET_Comandas already has
    ''' the same Msg and Coletor. Rows with a null Msg are skipped, and an empty table gives True.
    ''' For example, Msg 7 from terminal 3 returns False once a row with Msg 7 and Coletor 3 exists.
    ''' </summary>
    Public Function ProcuraMensagemRecebida(ByVal p_Msg As Integer, ByVal Terminal As Integer) As Boolean
        ProcuraMensagemRecebida = False
        For Contador As Integer = 0 To DataSET_Comandas.Tables(0).Rows.Count - 1
            If IsDBNull(DataSET_Comandas.Tables(0).Rows(Contador).Item("Msg")) Then Continue For
            If DataSET_Comandas.Tables(0).Rows(Contador).Item("Msg") = p_Msg And DataSET_Comandas.Tables(0).Rows(Contador).Item("Coletor") = Terminal Then
                Exit Function
            End If

        Next
        ProcuraMensagemRecebida = True
    End Function

    Function VarPtr(ByVal o As Object) As Integer
        Dim h As System.Runtime.InteropServices.GCHandle = _
            System.Runtime.InteropServices.GCHandle.Alloc(o, System.Runtime.InteropServices.GCHandleType.Pinned)

        VarPtr = h.AddrOfPinnedObject().ToInt32()
        h.Free()
    End Function


End Module
