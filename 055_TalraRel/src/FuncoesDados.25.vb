' Helper routines for the point-of-sale screens, all in one module that shares public state with
' the rest of the program. PagamentoTEF runs a card or cheque payment through the TEF service and
' the fiscal printer, then leaves the approval panel and the ImprimirTEF flag set for whatever
' prints the receipt next. PropertyNumeroLista and its two AdicionaLista helpers fill a ListView
' with a main table and its grouped tables, resetting and then refilling module-level customer,
' limit and age fields. The remaining functions open dialogs and report their outcome through
' shared variables, check the license key, or convert strings into numbers and empty-looking
' values.
Imports System.IO
Imports TorneVan
Imports System.Drawing.Printing
Imports ClassesSelleRioNet
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.Net.Mail
Imports System.Net.Sockets
Imports Util

Partial Module FuncoesDados

    ''' <summary>
    ''' Customer document entered for the fiscal receipt; both customer-screen functions read it
    ''' after their dialog closes, so whatever the dialogs leave here decides whether they report
    ''' success.
    ''' </summary>
    Public CPFClienteECF As String

    ''' <summary>
    ''' Returns True only when the transaction is approved and either printing is due or the
    ''' response is a cheque, or when the dedicated TEF branch gets a non-empty NSU. Every Exit
    ''' Function returns the default False, because the function's own return variable is never
    ''' assigned; Resposta is returned only after Exit Try or a normal exit from the Try.
    ''' </summary>
    Public Function PagamentoTEF(ByVal CartaoTp As String, ByVal TipoTEF As String, ByVal OperacaoTEF As String, ByVal ValorTEF As String, _
                              ByVal Tela As Object, ByVal PwAprovacaoTEF As Object, ByVal TxtFoco As Object, ByVal TxtTotal As String, ByVal UF As String) As Boolean
        Dim Resposta As Boolean = False
        Try

            Dim Limite As Integer
            Dim CodigoECF As String
            ' The TEF amount may not exceed the bill when the state is SC or BA or the PAF mode is
            ' on; for example ValorTEF "120,00" against TxtTotal "100,00" with UF "SC" shows the
            ' warning and returns False.
            If C_dblCampo(ValorTEF) > C_dblCampo(TxtTotal) AndAlso (UF = "SC" Or UF = "BA" Or UsarCLS.ComPAF) Then
                MsgBox("Valor do TEF não pode ser maior que o valor da conta !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            CodigoECF = 0
            ' A dial-up GP is switched to the dedicated type whenever the dedicated TEF is
            ' configured, so CaminhoTEF and every later call use the same type.
            If TipoTEF = "GPDiscado" Then
                If UsarCLS.Config_Perifericos_TEF_Dedicado Then
                    TipoTEF = "Dedicado"
                End If
            End If
            UsarTEF.CaminhoTEF(TipoTEF)
            If Not UsarCLS.Config_Perifericos_TEF_Dedicado Then
                If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos.tmp") Then
                    ' Limite is never assigned and keeps its default of zero, so the rename, the
                    ' existence check and the delete all build the same intpos file name.
                    Rename(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos.tmp", UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarCLS.Formata_Numero_Fixo(Limite, 3, 0))
                End If

                If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarCLS.Formata_Numero_Fixo(Limite, 3, 0)) Then
                    ' Answering No keeps the pending response file and abandons the payment; Yes
                    ' deletes it so the new transaction starts without an old reply.
                    If MsgBox("Existe uma operação pendente, Sim cancela a operação !", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "TEF") = MsgBoxResult.No Then
                        Resposta = False
                        Exit Function
                    Else
                        If File.Exists(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarCLS.Formata_Numero_Fixo(Limite, 3, 0)) Then
                            Kill(UsarTEF.Config_Caminho_TEF & UsarTEF.Config_TEF_RESP & "\intpos." & UsarCLS.Formata_Numero_Fixo(Limite, 3, 0))
                        End If
                    End If
                End If
                ' Keeps polling until the GP application reports it is active; when the TEF
                ' application name contains SITEF, the condition is False at once and no wait
                ' happens.
                Do While UsarTEF.Verifica_GP_Ativo(TipoTEF) = False And InStr(UCase(UsarTEF.Aplicativo_TEF), "SITEF") = 0
                Loop 'Localiza Arquivo gp.exe

            End If

            ' The fiscal printer's document counter (COO) is read before the TEF call because it
            ' is passed to Pagamento_Cartao_Tef as the document number; NUL characters are removed
            ' and an empty result becomes "0".
            If Not UsarECF.ChecaCOOECF(UsarCLS.Config_Perifericos_Modelo_ECF) Then
                Exit Function
            End If
            CodigoECF = UsarECF.RetornoTexto.Trim
            CodigoECF = Replace(CodigoECF, Chr(0), "")
            If CodigoECF = "" Then
                CodigoECF = "0"
            End If

            ' For a card operation the card type is passed as the operation; any other value is
            ' sent as CHEQUE.
            If OperacaoTEF = "CARTAO" Then
                OperacaoTEF = CartaoTp
            Else
                OperacaoTEF = "CHEQUE"
            End If
            If Not UsarTEF.Pagamento_Cartao_Tef(CodigoECF.Trim, ValorTEF, TipoTEF, OperacaoTEF) Then
                Exit Function
            End If
            If Not UsarCLS.Config_Perifericos_TEF_Dedicado Then
                ' In the file-based mode the checks run in a fixed order: TEF status, then the
                ' recorded response, then the identifier against the requested amount, then
                ' approval. Each failure clears the TEF files so the next attempt does not read a
                ' stale reply.
                If Not UsarTEF.Verifica_TEF(TipoTEF) Then
                    Tela.Focus()
                    MsgBox("Problemas no TEF !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If
                If Not UsarTEF.Grava_Tef(TipoTEF) Then
                    Tela.Focus()
                    MsgBox("Arquivo de resposta não encontrado !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If
                If Not UsarTEF.Verifica_Identificador_TEF(ValorTEF, TipoTEF) Then
                    Tela.Focus()
                    MsgBox("Problemas no identificador do TEF !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If
                If UsarTEF.Verifica_Aprovacao_TEF(TipoTEF) Then
                    ' On approval the customer message from the TEF response goes into the
                    ' approval control; DoEvents repaints it before printing is decided.
                    PwAprovacaoTEF.Text = UsarTEF.MensagemClienteTEF
                    PwAprovacaoTEF.Visible = True
                    Application.DoEvents()
                Else
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Application.DoEvents()
                    ' A decline with a negative-response text returns focus to this application
                    ' before showing it; a decline with no text still clears the files and moves
                    ' focus to TxtFoco.
                    If UsarTEF.Resposta_Negativa_TEF <> "" Then
                        FrmEvento()
                        Tela.Focus()
                        focoAplicativo("SelleRioNet")
                        MsgBox(UsarTEF.Resposta_Negativa_TEF, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TEF")
                    End If


                    TxtFoco.Focus()
                    Exit Function
                End If

                ' ImprimirTEF is left True only here; the caller uses it to print the TEF voucher
                ' after this function returns True.
                If UsarTEF.Verifica_Impressao_TEF Then
                    Application.DoEvents()
                    ImprimirTEF = True
                    PwAprovacaoTEF.Visible = True
                    Resposta = True
                    Exit Try
                Else
                    ' When no voucher is due, field 000-000 of the response decides the result:
                    ' CHQ still counts as success, while any other value falls through with
                    ' Resposta still False, so the function returns False with the panel hidden.
                    If UsarTEF.Localiza_Conteudo_TEF("000-000") = "CHQ" Then
                        ImprimirTEF = False
                        UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                        PwAprovacaoTEF.Visible = True
                        Resposta = True
                        Exit Try
                    Else
                        ImprimirTEF = False
                        UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                        PwAprovacaoTEF.Visible = False
                    End If

                End If



            Else

                ' The dedicated TEF stores its reply in the local database; the Conteudo of row
                ' Codigo 1 becomes the NSU, padded to six digits.
                If UsarCLS.ProcuraCampos1("Conteudo", UsarCLS.ConexaoMDB, "SELECT [Conteudo] FROM [Retorno TEF] WHERE [Codigo] = 1") Then
                    NSU = UsarCLS.Formata_Numero_Fixo(UsarCLS.Retorno1, 6, 0)

                Else
                    Tela.Focus()
                    MsgBox("Problemas no identificador do TEF !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If
                If NSU = "" Then
                    Tela.Focus()
                    UsarCLS.MontaMsgBox("Problemas no identificador do TEF", 3, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If
                If UsarCLS.RetiraPontoVirgula(UsarCLS.Formata_Numero_Fixo(ValorTEF, 10, 2)) <> UsarCLS.RetiraPontoVirgula(UsarCLS.Formata_Numero_Fixo(ValorTEF, 10, 2)) Then
                    Tela.Focus()
                    UsarCLS.MontaMsgBox("Valor da transação diferente do solicitado !", 3, "TEF")
                    UsarTEF.Limpa_Arquivos_TEF(TipoTEF)
                    Exit Function
                End If

                ' The approval text is built from the NSU alone, for example "APROVADO 001234".
                PwAprovacaoTEF.Text = "APROVADO" + Space(1) + NSU

                PwAprovacaoTEF.Visible = True
                Tela.Focus()
                Application.DoEvents()
                ImprimirTEF = True
                PwAprovacaoTEF.Visible = True
                Resposta = True
                Exit Try
            End If
        Catch excecoa As Exception
            ' Errors are shown and logged, and the function then returns the current Resposta,
            ' which is False on every path that can throw.
            UsarCLS.MontaMsgErro(excecoa.Message, True)
            UsarCLS.MontaInsertErro(excecoa.Message)
        End Try

        Return Resposta
    End Function

    ''' <summary>
    ''' Returns True only after the main table and every grouped table were read and added. Each
    ''' failure, and each exception, returns False, and the Finally block closes the reader and the
    ''' connection on every path.
    ''' </summary>
    Public Function PropertyNumeroLista(ByVal Controle As ListView, ByVal arzNumero As String, ByVal Padrao As Boolean) As Boolean
        PropertyNumeroLista = False
        Dim Dt4l As SqlClient.SqlDataReader = Nothing
        Dim local_conexao As SqlClient.SqlConnection = Nothing
        Try
            ' Module-wide customer state is reset before the lookup, so a failed lookup never
            ' leaves the previous card's limit, store, prepaid or minor flags behind.
            ArmazenaFuncaoPrePago = False
            ArmazenaFuncaoLimite = 0
            ModuloClienteLoja = Nothing
            ModuloClienteCodigo = Nothing

            ArzFuncaoMenorIdade = False
            Dim SqlComm As SqlClient.SqlCommand
            Controle.Items.Clear()
            local_conexao = New SqlClient.SqlConnection(UsarCLS.ConexaoDados)
            local_conexao.Open()
            ' The parameterized query lists the tables grouped under the main one, and its reader
            ' is consumed by whichever branch below runs.
            SqlComm = New SqlClient.SqlCommand("SELECT [Mesa Agrupada] FROM [Mesas Agrupadas] WHERE [Mesa Principal] = @MesaPrincipal ORDER BY [Mesa Agrupada]", local_conexao)
            SqlComm.Parameters.AddWithValue("@MesaPrincipal", crtNumero(arzNumero))
            Dt4l = SqlComm.ExecuteReader
            ' In default mode each table gets Config_Limite_Homem as its limit and the limits add
            ' up; for example a main table plus two grouped ones with a limit of 50 gives
            ' ArmazenaFuncaoLimite = 150.
            If Padrao Then
                If Not AdicionaListaPadrao(Controle, arzNumero) Then
                    PropertyNumeroLista = False
                    Exit Function
                Else
                    ArmazenaFuncaoLimite = UsarCLS.Config_Limite_Homem
                End If
                While Dt4l.Read
                    If Not IsDBNull(Dt4l.Item("Mesa Agrupada")) Then
                        If AdicionaListaPadrao(Controle, CStr(Dt4l.Item("Mesa Agrupada"))) Then
                            ArmazenaFuncaoLimite = CDbl(ArmazenaFuncaoLimite) + CDbl2(UsarCLS.Config_Limite_Homem)
                        Else
                            PropertyNumeroLista = False
                            Exit Function
                        End If
                    End If
                End While
                If Not Dt4l.IsClosed Then
                    Dt4l.Close()
                End If
            Else
                ' Full mode loads the card's customer data through the stored procedure. Retorno1
                ' to Retorno12 follow the order of the field names, so Retorno6 is Limite,
                ' Retorno9 is Loja Cliente, Retorno10 is Pre Pago and Retorno12 is Menor de Idade.
                If Not UsarCLS.ProcuraCampoBD15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", _
                                           "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Nome Empresa", "Menor de Idade", _
                                           "", "", "", UsarCLS.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(arzNumero)) Then
                    PropertyNumeroLista = False
                    Exit Function
                Else
                    ModuloClienteCodigo = UsarCLS.Retorno1
                    UsarCLS.ClienteContaFechada = UsarCLS.Retorno2

                    ModuloClienteLoja = UsarCLS.Retorno9
                    ' Only the main card sets the customer code, store, prepaid and minor flags;
                    ' the grouped tables below only add their limit and list rows.
                    ArmazenaFuncaoLimite = UsarCLS.Retorno6
                    ArmazenaFuncaoPrePago = CBool2(UsarCLS.Retorno10)
                    ArzFuncaoMenorIdade = CBool2(UsarCLS.Retorno12)
                    If Not AdicionaListaCompleta(Controle, arzNumero, UsarCLS.Retorno1, UsarCLS.Retorno2, UsarCLS.Retorno3, UsarCLS.Retorno4, _
                                              UsarCLS.Retorno5, UsarCLS.Retorno6, CBoolMister(UsarCLS.Retorno7), CBoolMister(UsarCLS.Retorno8), UsarCLS.Retorno11) Then
                        PropertyNumeroLista = False
                        Exit Function
                    End If
                End If
                While Dt4l.Read
                    If Not IsDBNull(Dt4l.Item("Mesa Agrupada")) Then
                        ' Grouped tables are looked up without the minor-age field, so only the
                        ' main card decides ArzFuncaoMenorIdade. Their Retorno6 is added to the
                        ' running limit before the row is added.
                        If UsarCLS.ProcuraCampoBD15("Código Cliente", "Nome Cliente", "Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", _
                                                   "Limite", "Homem", "Consumação", "Loja Cliente", "Pre Pago", "Nome Empresa", "", _
                                                   "", "", "", UsarCLS.ConexaoDados, "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & crtNumero(CStr(Dt4l.Item("Mesa Agrupada")))) Then
                            ArmazenaFuncaoLimite = CDbl(ArmazenaFuncaoLimite) + CDbl2(UsarCLS.Retorno6)
                        Else
                            PropertyNumeroLista = False
                            Exit Function
                        End If

                        If Not AdicionaListaCompleta(Controle, CStr(Dt4l.Item("Mesa Agrupada")), UsarCLS.Retorno1, UsarCLS.Retorno2, UsarCLS.Retorno3, UsarCLS.Retorno4, _
                                                  UsarCLS.Retorno5, UsarCLS.Retorno6, CBoolMister(UsarCLS.Retorno7), CBoolMister(UsarCLS.Retorno8), UsarCLS.Retorno11) Then
                            PropertyNumeroLista = False
                            Exit Function
                        End If
                    End If
                End While
                If Not Dt4l.IsClosed Then
                    Dt4l.Close()
                End If

            End If
            PropertyNumeroLista = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            If Dt4l IsNot Nothing AndAlso Not Dt4l.IsClosed Then
                Dt4l.Close()
            End If
            If local_conexao IsNot Nothing AndAlso local_conexao.State = ConnectionState.Open Then
                local_conexao.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Adds one row whose text is the table number; the limit column exists only when card limits
    ''' are configured, so the row then has one subitem and otherwise none.
    ''' </summary>
    Public Function AdicionaListaPadrao(ByVal Controle As ListView, ByVal Mesa As String) As Boolean
        AdicionaListaPadrao = False
        Try

            Dim lista As New ListViewItem(Mesa, 0)
            If UsarCLS.Config_Cartao_Limite Then
                lista.SubItems.Add(FormataPreco(UsarCLS.Config_Limite_Homem))
            End If
            Controle.Items.Add(lista)
            AdicionaListaPadrao = True
        Catch excecoa As Exception
            UsarCLS.MontaMsgErro(excecoa.Message, True)
            UsarCLS.MontaInsertErro(excecoa.Message)
        End Try
    End Function

    ''' <summary>
    ''' Column order is table, code, name (with " - company" when a company is given), limit,
    ''' minimum consumption for the chosen sex, consumed, remaining, sex, and a marker column that
    ''' is empty for VIP and "X" otherwise.
    ''' </summary>
    Public Function AdicionaListaCompleta(ByVal Controle As ListView, ByVal Mesa As String, ByVal Codigo As String, ByVal Nome As String, ByVal ConsumoMinH As String, ByVal ConsumoMinM As String, ByVal Consumido As String, _
                                         ByVal Limite As String, ByVal Sexo As Boolean, ByVal VIP As Boolean, ByVal Empresa As String) As Boolean
        AdicionaListaCompleta = False
        Try
            Dim Resto As String
            Dim lista As New ListViewItem(Mesa, 0)
            lista.SubItems.Add(Codigo)
            If Trim(Empresa) <> "" Then
                lista.SubItems.Add(Nome & " - " & Empresa)
            Else
                lista.SubItems.Add(Nome)
            End If
            lista.SubItems.Add(FormataPreco(Limite))
            If Sexo = True Then
                lista.SubItems.Add(FormataPreco(ConsumoMinH))
                ' The remainder is the sex-specific minimum minus what was consumed; with a
                ' minimum of 80 and 30 consumed it shows 50, while 100 consumed gives -20 and is
                ' shown as "0,00".
                Resto = CDbl2(ConsumoMinH) - CDbl2(Consumido)
            Else
                lista.SubItems.Add(FormataPreco(ConsumoMinM))
                Resto = CDbl2(ConsumoMinM) - CDbl2(Consumido)
            End If
            lista.SubItems.Add(FormataPreco(Consumido))
            If CDbl2(Resto) > 0 Then
                lista.SubItems.Add(FormataPreco(Resto))
            Else
                lista.SubItems.Add("0,00")
            End If
            If Sexo = True Then
                lista.SubItems.Add("Homem")
            Else
                lista.SubItems.Add("Mulher")
            End If
            If VIP = True Then
                lista.SubItems.Add("")
            Else
                lista.SubItems.Add("X")
            End If
            Controle.Items.Add(lista)
            AdicionaListaCompleta = True
        Catch excecoa As Exception
            UsarCLS.MontaMsgErro(excecoa.Message, True)
            UsarCLS.MontaInsertErro(excecoa.Message)
        End Try
    End Function

    ''' <summary>
    ''' Converts text with CDbl under the current culture. Nothing and an empty string both match
    ''' the first check, blank text gives 0, and text that cannot be parsed shows the error and
    ''' returns the default 0.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        Try
            If Texto = Nothing Then
                Return 0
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

    ''' <summary>
    ''' Nothing and "" both return "", a value that trims to "0" also returns "", and anything else
    ''' comes back untrimmed.
    ''' </summary>
    Public Function SeNullo(ByVal Texto As String) As String
        Try
            If Texto = Nothing Then
                Return ""
            End If
            If Texto.Trim = "0" Then
                SeNullo = ""
            Else
                SeNullo = Texto
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The outcome comes from shared variables the dialog leaves behind: with a fiscal printer, the
    ''' default-customer flag or a filled CPFClienteECF means success; without one, only a non-empty
    ''' NomeClienteECF does.
    ''' </summary>
    Public Function TelaProcuraClienteECFNFD() As Boolean
        Try
            FRM_CPF_CNPJ.ShowDialog()
            Formulario.evento()
            If UsarCLS.UsandoECF Then
                If ClientePadraoECF = True Then
                    Return True
                End If

                If CPFClienteECF <> "" Then
                    Return True
                Else
                    Return False
                End If
            Else
                If NomeClienteECF <> "" Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The chosen store is handed back through the ByRef NumeroLoja, so the caller gets the form's
    ''' value even when it is empty and the result is False; FrmEvento runs in both cases.
    ''' </summary>
    Public Function TelaEntregaLojaDestino(ByVal NomeBairro As String, ByRef NumeroLoja As String) As Boolean
        TelaEntregaLojaDestino = False
        Try
            Dim Lojas As New FRM_Central_Entrega_Loja_Destino
            Lojas.NomeBairro = NomeBairro
            Lojas.ShowDialog()
            NumeroLoja = Lojas.NumeroLoja
            If NumeroLoja <> "" Then
                TelaEntregaLojaDestino = True
                FrmEvento()
            Else
                TelaEntregaLojaDestino = False
                FrmEvento()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Unlike TelaProcuraClienteECFNFD, this touch version calls no form event after the dialog,
    ''' and it always returns False when no fiscal printer is in use.
    ''' </summary>
    Public Function TelaClienteTouchECFNFD() As Boolean
        TelaClienteTouchECFNFD = False
        Try
            FRM_CPF_CNPJ_Touch.ShowDialog()
            If UsarCLS.UsandoECF Then
                If ClientePadraoECF = True Then
                    Return True
                End If

                If CPFClienteECF <> "" Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A blank key starts the program in arqAUT and ends the process; a key starting with "Erro" is
    ''' shown as the message and ends the process. End stops the process at once, so no caller code
    ''' runs after these branches.
    ''' </summary>
    Public Function VerificaSegurancaInterna(ByVal Frm As Object) As Boolean
        VerificaSegurancaInterna = False
        Dim Chave As String
        Dim Verifica As ClassesSelleRioNet.ClasseSegurancaInterna
        Try
            Verifica = New ClassesSelleRioNet.ClasseSegurancaInterna
            Chave = Verifica.VerificaSeguranca
            If Trim(Chave) = "" Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Licença")
                Shell(UsarCLS.arqAUT, AppWinStyle.NormalFocus)
                Application.Exit()
                End
            Else
                If Mid(Chave, 1, 4) = "Erro" Then
                    MsgBox(Chave, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Licença")
                    Application.Exit()
                    End
                Else
                    ' The expiry date is the ten characters from position 1331 of the key; once
                    ' today is past it the process ends. A key too short or without a valid date
                    ' there makes CDate throw, which leads to the Catch.
                    If DateValue(Now.Date) > CDate(Trim(UCase(Mid(Chave, 1331, 10)))) Then
                        MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                        End
                    Else
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            ' After the message the function returns False, because the return value was set to
            ' False at the start and nothing in the Catch changes it.
            MsgBox("Erro ao ler arquivo de segurança !" & vbCr & "O programa será finalizado !", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
        End Try
    End Function
 
    ''' <summary>
    ''' No return type is declared, so it returns Object, which stays Nothing on every path; the map
    ''' dialog opens only after checkconnection reports the maps site is reachable.
    ''' </summary>
    Public Function TelaMapaGoogle()
        Try
            If checkconnection("http://maps.google.com/maps") = False Then
                MsgBox("Não existe conexão com internet ou site da google fora do ar.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Exit Function
            End If
            Dim Mapa As New FRM_Mapa()
            Mapa.ShowDialog()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Function
End Module
