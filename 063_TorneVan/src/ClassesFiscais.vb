' Routes fiscal-device operations to a driver class chosen by a model string: opening the port,
' opening the drawer, opening linked, normal and restaurant receipts, and cancelling a restaurant
' receipt. Each public method first calls frmClear to reset RetornoErro, RetornoTexto and the
' shared CRO_ESP, CRZ_ESP and GT_ESP values, then dispatches through Select Case. When a driver
' call fails, the driver's ExibeErro is copied into RetornoErro and the method returns False. On
' success, the driver's ExibeRetorno goes into RetornoTexto. Callers must read ExibeErro or
' ExibeRetorno before the next call, because every call clears them.
Imports System.Data.SqlClient
Imports Util.Conversoes
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class ClassesFiscais
    ''' <summary>
    ''' Declared before ConfigLoja and logOn on purpose, because VB runs field initializers in
    ''' textual order and both of them call ReadConfig on this instance.
    ''' </summary>
    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    Private EmPAF As New ClassesSelleRioNet.ClasseSegurancaInterna
    ''' <summary>
    ''' The store number comes from the ini key "Loja" in section "Dados do Cliente", with default
    ''' "1". It is the first argument of the drawer-logging procedure and the store passed to
    ''' PreparaItemECF.
    ''' </summary>
    Private ConfigLoja As String = ComCLS.ReadConfig("Dados do Cliente", "Loja", "1", "C:\ms\sellerionet\sellerionet.ini")
    ''' <summary>
    ''' The default "0" becomes False when the configuration value is converted on assignment to
    ''' this Boolean.
    ''' </summary>
    Private logOn As Boolean = ComCLS.ReadConfig("ECF", "Log", "0", "C:\ms\sellerionet\sellerionet.ini")
    Public ECF_CNPJ As String = ""
    Public ECF_IE As String = ""

    ''' <summary>
    ''' Holds the last error text: either a driver's ExibeErro or the literal "MODELO NAO
    ''' EXISTENTE". Empty means either success or a failure path that sets no message.
    ''' </summary>
    Public RetornoErro As String = ""
    ''' <summary>
    ''' The 3000-space initial value lasts only until the first public call, because frmClear
    ''' overwrites it with its argument, which defaults to "".
    ''' </summary>
    Public RetornoTexto As String = Space(3000)

    Private Nullo As String = ""

    Private Z_EmComando As Boolean = False
    ''' <summary>
    ''' The drivers behind _ecfBema and _ecfElgin are reached through these instance fields from
    ''' Singleton(Of T).Instance(). The other drivers (DARUMA32, ClassesEpson, ClassesSweda,
    ''' ClassesZPM, ClasseGECF) are called through their type names.
    ''' </summary>
    Private _ecfBema As ClassesBematech = Singleton(Of ClassesBematech).Instance()
    Private _ecfElgin As ClassesElgin = Singleton(Of ClassesElgin).Instance()

    Public ImpFPG As Boolean

    ''' <summary>
    ''' These three are Shared, so calling frmClear on any instance of the class clears them for
    ''' every instance.
    ''' </summary>
    Public Shared CRO_ESP As String = ""
    Public Shared CRZ_ESP As String = ""
    Public Shared GT_ESP As String = ""
    ''' <summary>
    ''' Set in CupomAbreECF from Config.ConfigGrandeECF, and only after totalCompara succeeds.
    ''' </summary>
    Public arzGNDE As String

    ''' <summary>
    ''' The setter is empty, so assignments are discarded and reads always return RetornoErro.
    ''' </summary>
    Public Property ExibeErro() As String
        Get
            Return RetornoErro
        End Get
        Set(Value As String)

        End Set
    End Property
    ''' <summary>
    ''' Assignments are discarded in the same way; reads return RetornoTexto.
    ''' </summary>
    Public Property ExibeRetorno() As String
        Get
            Return RetornoTexto
        End Get
        Set(Value As String)

        End Set
    End Property

    ''' <summary>
    ''' The attribute makes the debugger step over this helper. Any exception in it is swallowed.
    ''' </summary>
    <Diagnostics.DebuggerStepThrough()> _
    Private Sub frmClear(Optional ByVal vCampo As String = "")
        Try
            RetornoErro = ""
            RetornoTexto = vCampo
            CRO_ESP = ""
            CRZ_ESP = ""
            GT_ESP = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the six-model case routed to _ecfBema performs an action (GetModeloEcf). Every other
    ''' known model returns without doing anything. An unknown model sets RetornoErro, which callers
    ''' must check through ExibeErro because this method returns no value.
    ''' </summary>
    Public Sub SetModeloEcf(ByVal ModeloECF As String)
        frmClear()
        Try
            Select Case ModeloECF
                Case "AFRAC"
                    Exit Sub
                Case "G-ECF"
                    Exit Sub
                Case "DARUMA 345"
                    Exit Sub
                Case "DARUMA 600"
                    Exit Sub
                Case "DARUMA318"
                    Exit Sub
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    _ecfBema.GetModeloEcf()
                    Exit Sub
                Case "EPSON"
                    Exit Sub
                Case "SWEDA MFD"
                    Exit Sub
                Case "ZPM"
                    Exit Sub
                Case "ELGIN LOGGER"
                    Exit Sub
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    Exit Sub
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' For G-ECF, the DARUMA models and the _ecfBema models, it reports success without calling any
    ''' driver. Serial is used only by the ZPM driver.
    ''' </summary>
    Public Function AbrePortaECF(ByVal ModeloECF As String, ByVal Serial As String) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Try
            Select Case ModeloECF
                Case "AFRAC"
                    ' Exit Function here returns False, the default of the never-assigned function
                    ' result, and leaves RetornoErro empty. DARUMA318 behaves the same way.
                    Exit Function
                Case "G-ECF"
                    ok = True
                Case "DARUMA 345", "DARUMA 600"
                    ok = True
                Case "DARUMA318"
                    Exit Function
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ok = True

                Case "EPSON"
                    If ClassesEpson.EpsonAberturaPortaECF() = False Then
                        ' Assigning the function name and then calling Exit Function returns
                        ' False, the same as Return False.
                        AbrePortaECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesEpson.ExibeRetorno

                Case "SWEDA MFD"
                    If ClassesSweda.SwedaAberturaPortaECF() = False Then
                        AbrePortaECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesSweda.ExibeRetorno
                Case "ZPM"
                    If ClassesZPM.ZPMAberturaPortaECF(Serial) = False Then
                        AbrePortaECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesZPM.ExibeRetorno

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginAberturaPortaECF() = False Then
                        AbrePortaECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfElgin.ExibeRetorno

                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    AbrePortaECF = False
                    Exit Function
            End Select
        Catch ex As Exception
            ' An exception is shown in a message box. Execution then falls through to Return ok,
            ' which is still False unless a case had already set it.
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' A drawer-opening record is written to the database before the model is examined. It is
    ''' therefore logged even for AFRAC, for unknown models, and when the device call later fails.
    ''' </summary>
    Public Function AbreGavetaECF(ByVal ModeloECF As String, ByVal Alerta As Boolean) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Dim arzSQL As String

        Try
            ' The inner Try keeps a failed database insert from stopping the drawer: the error is
            ' only recorded through MontaInsertErro, and dispatch continues.
            Try
                arzSQL = "Execute [dbo].[Abertura_Gaveta_Inserir]  " & ConfigLoja
                ' Single quotes in the user name are doubled to keep the SQL literal valid, and a
                ' Nothing CaixaNumero is sent as 0. Example: store "1", user a'b, no box gives
                ' "Execute [dbo].[Abertura_Gaveta_Inserir]  1,'a''b',0".
                arzSQL += ",'" & Replace(Config.ConfigUsuarioNome, "'", "''") & "'," & IIf(Config.CaixaNumero Is Nothing, "0", Config.CaixaNumero)

                If (ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, arzSQL, Config.TemWEB) = False) Then
                    Throw New Exception("Erro na gravação da abertura da gaveta.")
                End If
            Catch ex As Exception
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

            Select Case ModeloECF
                Case "AFRAC"
                    Exit Function
                Case "G-ECF"
                    ' Alerta is passed only to this driver. On failure no RetornoErro is set, so
                    ' the caller sees False with empty error text.
                    If ClasseGECF.GECFAbreGaveta(Alerta) = True Then
                        ok = True
                    Else
                        ok = False
                        Exit Function
                    End If

                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = DARUMA32.ExibeRetorno
                Case "DARUMA318"
                    Exit Function
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfBema.ExibeRetorno

                Case "EPSON"
                    If ClassesEpson.EpsonAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesEpson.ExibeRetorno
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesSweda.ExibeRetorno
                Case "ZPM"
                    If ClassesZPM.ZPMAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesZPM.ExibeRetorno

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginAbreGavetaECF() = False Then
                        AbreGavetaECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfElgin.ExibeRetorno
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    AbreGavetaECF = False
                    Exit Function
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Opens a linked receipt from a payment form, an amount and a COO value, all passed as
    ''' strings. G-ECF has an empty case and returns False. ZPM returns True without any device
    ''' call. Unknown models return False without setting RetornoErro, unlike the other methods
    ''' here.
    ''' </summary>
    Public Function CupomVinculadoAbreECF(ByVal ModeloECF As String, ByVal FormaECF As String, ByVal ValorECF As String, ByVal COOECF As String) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Try
            Select Case ModeloECF
                Case "AFRAC"
                    Return False
                Case "G-ECF"
                Case "DARUMA 345", "DARUMA 600"
                    If DARUMA32.DarumaAbreCupomVinculadoECF(FormaECF, ValorECF, COOECF) = False Then
                        CupomVinculadoAbreECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = DARUMA32.ExibeRetorno

                Case "DARUMA318"
                    Return False
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    ' This driver takes four extra arguments, which are always sent as 0 and three
                    ' empty strings.
                    If _ecfBema.BematechAbreCupomVinculadoECF(FormaECF, ValorECF, COOECF, 0, "", "", "") = False Then
                        CupomVinculadoAbreECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfBema.ExibeRetorno
                Case "EPSON"
                    If ClassesEpson.EpsonAbreCupomVinculadoECF(FormaECF, ValorECF, COOECF) = False Then
                        CupomVinculadoAbreECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesEpson.ExibeRetorno
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaAbreCupomVinculadoECF(FormaECF, ValorECF, COOECF) = False Then
                        CupomVinculadoAbreECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesSweda.ExibeRetorno

                Case "ZPM"
                    ok = True

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginAbreCupomVinculadoECF(FormaECF, ValorECF, COOECF) = False Then
                        CupomVinculadoAbreECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfElgin.ExibeRetorno
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function
    ''' <summary>
    ''' Only "BEMATECH RESTAURANTE" is handled. Any other model skips the Select and returns False
    ''' with RetornoErro empty.
    ''' </summary>
    Public Function AbreCupomECF_R(ByVal ModeloECF As String, ByVal Mesa As String, ByVal CNPJ_CPF As String, ByVal Estado As String, ByVal SerieECF As String, ByVal comTempECF As Boolean) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Try
            Select Case ModeloECF
                Case "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechAbreCupomECFRestaurante(Mesa, CNPJ_CPF, Estado, SerieECF, comTempECF) = False Then
                        AbreCupomECF_R = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfBema.ExibeRetorno
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' The steps run in order: date check, serial check, an optional total check, marking the
    ''' device in use, stock movement, trimming the customer fields, and finally the driver call.
    ''' Any failed check returns False before the device is marked in use or stock is moved. Stock
    ''' is moved before the driver call, so it happens even when the receipt then fails to open.
    ''' </summary>
    Public Function CupomAbreECF(ByVal ModeloECF As String, ByVal CPF As String, ByVal UF As String,
                                 ByVal SerieECF As String, ByVal ComGTL As Boolean, ByVal Cliente As String,
                                 ByVal Endereco As String, ByVal cidade As String, ByVal comTempECF As Boolean, Optional ByVal G_ECF As Boolean = False,
                                 Optional ByVal MostraErro As Boolean = True) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Try
            If Not dataCompara(ModeloECF) Then
                Return False
            End If
            If Not (serieCompara(ModeloECF, True, UF, True)) Then
                Return False
            End If

            ' The total check runs when either flag is set. Only when it passes is arzGNDE
            ' refreshed from Config.ConfigGrandeECF.
            If (comTempECF Or ComGTL) Then
                If (totalCompara(ModeloECF, True)) Then
                    arzGNDE = Config.ConfigGrandeECF
                Else
                    Return False
                End If
            End If

            ' Failing to mark the device in use only shows a critical message. The receipt opening
            ' still continues.
            If ComCLS.ColocaECFemUso_PADRAO() = False Then
                MsgBox("Erro ao colocar ECF em uso !", MsgBoxStyle.Critical, Config.paf_nome)
            End If

            ' Runs before the model dispatch, including for AFRAC, DARUMA318 and models that end
            ' in no receipt being opened.
            MovimentaEstoquePAF()

            ' The city is appended to the address before truncation. Example: "Rua A, 10" with
            ' city "X" gives "Rua A, 10 - X".
            If Not String.IsNullOrEmpty(cidade) Then
                Endereco = String.Format("{0} - {1}", Endereco, cidade)
            End If

            If Not String.IsNullOrWhiteSpace(Cliente) Then
                ' Limits the customer name to 30 characters and the combined address to 79. A long
                ' street can push the appended city out of the text, for example 85 characters
                ' trimmed to the first 79.
                If Cliente.Length > 30 Then Cliente = Cliente.Substring(0, 30)
            End If

            If Not String.IsNullOrWhiteSpace(Endereco) Then
                If Endereco.Length > 79 Then Endereco = Endereco.Substring(0, 79)
            End If

            Select Case ModeloECF
                Case "AFRAC"
                    Return False
                Case "G-ECF"
                ' The G-ECF case is empty, so ok stays False and the method returns False with no
                ' error text.
                Case "DARUMA 345", "DARUMA 600"
                    ' Every driver in this Select receives a literal 0 in the same relative slot
                    ' after the serial number. CPF, UF and the trimmed customer fields are passed
                    ' in each driver's own argument order.
                    If DARUMA32.DarumaAbreCupomECF(CPF, UF, SerieECF, 0, comTempECF, MostraErro, Cliente, Endereco) = False Then
                        CupomAbreECF = False
                        RetornoErro = DARUMA32.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = DARUMA32.ExibeRetorno
                Case "DARUMA318"
                    Return False
                Case "BEMATECH MP20", "BEMATECH MP25", "BEMATECH MP2000", "BEMATECH MP4000", "BEMATECH MP4200", "BEMATECH RESTAURANTE"
                    If _ecfBema.BematechAbreCupomECF(CPF, UF, SerieECF, 0, comTempECF, G_ECF, MostraErro, Cliente, Endereco) = False Then
                        CupomAbreECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfBema.ExibeRetorno

                Case "EPSON"
                    If ClassesEpson.EpsonAbreCupomECF(CPF, UF, SerieECF, 0, Cliente, Endereco, comTempECF, MostraErro) = False Then
                        CupomAbreECF = False
                        RetornoErro = ClassesEpson.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesEpson.ExibeRetorno
                Case "SWEDA MFD"
                    If ClassesSweda.SwedaAbreCupomECF(CPF, Cliente, Endereco, UF, SerieECF, 0, comTempECF, MostraErro) = False Then
                        CupomAbreECF = False
                        RetornoErro = ClassesSweda.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesSweda.ExibeRetorno
                Case "ZPM"
                    If ClassesZPM.ZPMAbreCupomECF(CPF, UF, SerieECF, 0, Cliente, Endereco, comTempECF) = False Then
                        CupomAbreECF = False
                        RetornoErro = ClassesZPM.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = ClassesZPM.ExibeRetorno

                Case "ELGIN LOGGER"
                    If _ecfElgin.ElginAbreCupomECF(CPF, Cliente, Endereco, UF, SerieECF, 0, comTempECF, MostraErro) = False Then
                        CupomAbreECF = False
                        RetornoErro = _ecfElgin.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfElgin.ExibeRetorno
                Case Else
                    RetornoErro = "MODELO NAO EXISTENTE"
                    CupomAbreECF = False
                    Exit Function
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Supported only for "BEMATECH RESTAURANTE". Any items already recorded for the table (mesa)
    ''' are registered again through PreparaItemECF before the device cancellation is requested. Any
    ''' other model returns False.
    ''' </summary>
    Public Function CancelaCupomRestauranteECF(ByVal ModeloECF As String, ByVal arzMesa As String, ByVal comTempECF As Boolean, ByVal ConnR As String, ByVal ConnL As String) As Boolean
        Dim ok As Boolean = False
        frmClear()
        Try
            Select Case ModeloECF
                Case "BEMATECH RESTAURANTE"
                    'Verifica se algum item foi lançado para excluir..
                    If ComCLS.ProcuraCampoBD1("Inteiro", Config.ConexaoDados, "SELECT MAX([Contador Inteiros]) As [Inteiro] FROM [Movimentação] WHERE [Mesa] = " & C_numCampo(arzMesa, False), False, True) = False Then
                        ' If the lookup of the table's highest integer counter fails, the method
                        ' stops here. No cancellation is attempted and RetornoErro is not set.
                        CancelaCupomRestauranteECF = False
                        Exit Function
                    End If
                    ' A zero result skips re-registering items and goes straight to the device
                    ' cancellation.
                    If CDbl2(ComCLS.Retorno1) <> 0 Then
                        Dim tb2 As New DataSet
                        ' The table number is formatted through C_numCampo for the stored
                        ' procedure, which is given the fixed trailing arguments 0 and 1.
                        tb2 = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Movimentacao_Seleciona_Cancela_F8_ECFR " & C_numCampo(arzMesa, False) & "," & CStr(0) & "," & CStr(1), False, True)
                        Dim iqw As Integer = 0

                        For iqw = 0 To tb2.Tables(0).Rows.Count - 1
                            ' Each row supplies its product code, quantity and price, and every
                            ' other argument is a fixed default. The first item that fails to
                            ' register shows a warning and aborts before the device cancellation.
                            If PreparaItemECF(ModeloECF, arzMesa, ConfigLoja, tb2.Tables(0).Rows(iqw)("Código Produto"), tb2.Tables(0).Rows(iqw)("Quantidade"), tb2.Tables(0).Rows(iqw)("Preço"), CStr(0), "", "", "", 0, 0, 0, 0, "", "", comTempECF, ConnR, "", "", "", ConnL, 0, 0, 0, 0, 1, 1, Nothing) = False Then
                                MsgBox("Este produto não foi registrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                CancelaCupomRestauranteECF = False
                                Exit Function
                            End If
                        Next
                        ' The DataSet is disposed here only when every row was registered.
                        If Not tb2 Is Nothing Then tb2.Dispose()
                    End If
                    ' On driver failure, the driver's ExibeErro is copied into RetornoErro. On
                    ' success, ExibeRetorno becomes RetornoTexto and the method returns True.
                    If _ecfBema.BematechCancelaCupomRestauranteECF(arzMesa) = False Then
                        CancelaCupomRestauranteECF = False
                        RetornoErro = _ecfBema.ExibeErro
                        Exit Function
                    End If
                    ok = True
                    RetornoTexto = _ecfBema.ExibeRetorno

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return ok
    End Function

End Class
