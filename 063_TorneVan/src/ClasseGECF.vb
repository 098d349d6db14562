Imports System.Data.SqlClient

''' <summary>
''' The G-ECF client: in G-ECF mode the till hands its fiscal commands to the PC that owns the
''' printer (the G-ECF manager, 044). Each command is queued in [G-ECF Comandos] under its code
''' through GravaBancoGECF, as the sale screens queue their sales (0001), and is answered from what
''' the manager leaves once it has carried it out: the command gone from the queue and its row in
''' [G-ECF Realizados] (COO, series and number).
''' </summary>
Public Module ClasseGECF
    Public ExibeErro As String = ""
    Public ExibeRetorno As String = ""

    Private ComCLS As New ClasseFuncoesGerais

    ' How long a command waits for the manager, in seconds.
    Private Const TempoEspera As Integer = 60

    ''' <summary>
    ''' True when the manager can take commands: a G-ECF server named ([Rede GECF]) whose
    ''' [G-ECF Configurações] names the printer the manager drives.
    ''' </summary>
    Private Function ServidorGECF() As Boolean
        ExibeRetorno = ""
        ExibeErro = ""
        If String.IsNullOrEmpty(Trim(Config.ServidorDadosGECF)) Then
            ExibeErro = "Servidor G-ECF não configurado."
            Return False
        End If
        Try
            Using cnn As New SqlConnection(Config.ConexaoDadosGECF)
                cnn.Open()
                Dim modelo As Object = New SqlCommand("SELECT TOP 1 [Modelo ECF] FROM [G-ECF Configurações]", cnn).ExecuteScalar()
                If IsDBNull(modelo) OrElse modelo Is Nothing OrElse Trim(CStr(modelo)) = "" Then
                    ExibeErro = "O G-ECF do servidor " & Config.ServidorDadosGECF & " não está configurado."
                    Return False
                End If
            End Using
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "G-ECF " & Config.ServidorDadosGECF, False)
            ExibeErro = "Servidor G-ECF não disponível."
            Return False
        End Try
    End Function

    Public Function ValidaGECF(ByVal Alerta As Boolean) As Boolean
        If ServidorGECF() Then Return True
        If Alerta Then MsgBox(ExibeErro, MsgBoxStyle.Exclamation, "G-ECF")
        Return False
    End Function

    Public Function ValidaGECF_Remoto() As Boolean
        Return ServidorGECF()
    End Function

    ''' <summary>
    ''' Queues the command for the manager, when it can take commands, and waits until it has been
    ''' carried out; ExibeRetorno then holds its COO. On time-out the command stays queued and
    ''' ExibeErro says so.
    ''' </summary>
    Private Function Comando(ByVal Codigo As String, Optional ByVal Texto As String = "", Optional ByVal Nome As String = "",
                             Optional ByVal Valor As String = "0", Optional ByVal Inicio As String = "", Optional ByVal Fim As String = "",
                             Optional ByVal Serial As Boolean = False, Optional ByVal Rodape As String = "", Optional ByVal Cupom As String = "",
                             Optional ByVal Vinculado As Boolean = False, Optional ByVal ArquivoTEF As String = "", Optional ByVal Remoto As Boolean = False,
                             Optional ByVal Alerta As Boolean = False) As Boolean
        If Not ValidaGECF(Alerta) Then Return False
        Dim nsu As Integer
        Try
            Dim enviado As Date
            Using cnn As New SqlConnection(Config.ConexaoDados)
                cnn.Open()
                enviado = CDate(New SqlCommand("SELECT GETDATE()", cnn).ExecuteScalar())
                enviado = enviado.AddMilliseconds(-enviado.Millisecond)
            End Using

            If Not ComCLS.GravaBancoGECF(Config.ConexaoDados, False, Codigo, Now, Config.ServidorDadosGECF, Cupom, Config.ConexaoDadosLocal,
                                         TEF:=ArquivoTEF <> "", vlrDinheiro:=Valor, TextoGER:=Texto, TextoROD:=Rodape, arqTEF:=ArquivoTEF,
                                         Vinculado:=Vinculado, NumeroInicio:=Inicio, NumeroFinal:=Fim, Serial:=Serial, NomeGerencial:=Nome,
                                         Remoto:=Remoto, nsuUsado:=nsu) Then
                ExibeErro = "Erro ao enviar o comando " & Codigo & " ao G-ECF."
                Return False
            End If

            ' The manager ends a command by deleting it from the queue and writing its row in
            ' [G-ECF Realizados]; a number is used again once the queue is empty, so only a row
            ' written after this command was queued answers it.
            Dim limite As Date = Now.AddSeconds(TempoEspera)
            Do
                Using cnn As New SqlConnection(Config.ConexaoDados)
                    cnn.Open()
                    Dim cmd As New SqlCommand("SELECT TOP 1 [COO] FROM [G-ECF Realizados] WHERE [Nsu] = @Nsu AND [Funcao] = @Funcao AND [Data/Hora] >= @Enviado " &
                                              "AND NOT EXISTS (SELECT 1 FROM [G-ECF Comandos] WHERE [Nsu] = @Nsu) ORDER BY [Data/Hora] DESC", cnn)
                    cmd.Parameters.AddWithValue("@Nsu", nsu.ToString())
                    cmd.Parameters.AddWithValue("@Funcao", Codigo)
                    cmd.Parameters.AddWithValue("@Enviado", enviado)
                    Using rd As SqlDataReader = cmd.ExecuteReader()
                        If rd.Read() Then
                            ExibeRetorno = If(IsDBNull(rd(0)), "", CStr(rd(0)))
                            Return True
                        End If
                    End Using
                End Using
                Application.DoEvents()
                Threading.Thread.Sleep(200)
            Loop While Now < limite

            ExibeErro = "O G-ECF não executou o comando " & Codigo & " (NSU " & nsu & ")."
            Return False
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "G-ECF " & Codigo, False)
            ExibeErro = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>A date as the manager reads it back: its digits, ddMMyyyy.</summary>
    Private Function DataGECF(ByVal Data As String) As String
        If IsDate(Data) Then Return CDate(Data).ToString("ddMMyyyy")
        Return New String(Data.Where(AddressOf Char.IsDigit).ToArray())
    End Function

    Public Function GECFAbreGaveta(ByVal Alerta As Boolean) As Boolean
        Return Comando("0003", Alerta:=Alerta)
    End Function

    Public Function GECFArquivoCotepe(ByVal Data1 As String, ByVal Data2 As String, ByVal Alerta As Boolean) As Boolean
        Return Comando("0022", Inicio:=DataGECF(Data1), Fim:=DataGECF(Data2), Alerta:=Alerta)
    End Function

    Public Function GECFCancelaCupom(ByVal COO As String, ByVal Vinculado As Boolean) As Boolean
        Return Comando("0020", Cupom:=COO, Vinculado:=Vinculado)
    End Function

    Public Function GECFDownloadMFD(ByVal dayOne As String, ByVal dayTwo As String) As Boolean
        Return Comando("0023", Inicio:=DataGECF(dayOne), Fim:=DataGECF(dayTwo))
    End Function

    Public Function GECFImprimeRelatorioGerencial(ByVal Texto As String, ByVal Relatorio As String, ByVal Remoto As Boolean) As Boolean
        Return Comando("0002", Texto:=Texto, Nome:=Relatorio, Remoto:=Remoto)
    End Function

    Public Function GECFImprimeSangria(ByVal Valor As String) As Boolean
        Return Comando("0004", Valor:=Valor)
    End Function

    Public Function GECFImprimeSuprimento(ByVal Valor As String, ByVal Forma As String) As Boolean
        Return Comando("0005", Valor:=Valor, Rodape:=Forma)
    End Function

    Public Function GECFImprimeTEF(ByVal ArquivoTEF As String, ByVal Caixa As String) As Boolean
        Return Comando("0006", Nome:=Caixa, ArquivoTEF:=ArquivoTEF)
    End Function

    Public Function GECFImprimeTEFADM(ByVal ArquivoTEF As String, ByVal Caixa As String) As Boolean
        Return Comando("0007", Nome:=Caixa, ArquivoTEF:=ArquivoTEF)
    End Function

    Public Function GECFInicializaPeriodo(ByVal Valor As String) As Boolean
        Return Comando("0011", Valor:=Valor)
    End Function

    Public Function GECFLeituraMemoriaData(ByVal Data1 As String, ByVal Data2 As String, ByVal Serial As Boolean) As Boolean
        Return Comando("0009", Inicio:=DataGECF(Data1), Fim:=DataGECF(Data2), Serial:=Serial)
    End Function

    Public Function GECFLeituraMemoriaReducao(ByVal Reducao1 As String, ByVal Reducao2 As String, ByVal Serial As Boolean) As Boolean
        Return Comando("0010", Inicio:=Reducao1, Fim:=Reducao2, Serial:=Serial)
    End Function

    Public Function GECFTransferenciaMesa(ByVal Mesa1 As String, ByVal Mesa2 As String) As Boolean
        Return Comando("0012", Inicio:=Mesa1, Fim:=Mesa2)
    End Function

    Public Function GECFTransferenciaMesaItem(ByVal Mesa1 As String, ByVal Mesa2 As String, ByVal Item As String) As Boolean
        Return Comando("0013", Texto:=Item, Inicio:=Mesa1, Fim:=Mesa2)
    End Function

    Public Function GECFLeituraX() As Boolean
        Return Comando("0008")
    End Function

    Public Function GECFMapaResumo() As Boolean
        Return Comando("0014")
    End Function

    Public Function GECFRelatorioTipo60Analitico() As Boolean
        Return Comando("0015")
    End Function

    Public Function GECFRelatorioTipo60Mestre() As Boolean
        Return Comando("0017")
    End Function

    ''' <summary>The ECF's CNPJ, which the manager leaves in [G-ECF Configurações], in ExibeRetorno.</summary>
    Public Function GECFRetornaCNPJMDF() As Boolean
        If Not Comando("0018") Then Return False
        If Not ComCLS.ProcuraCampoBD1("CNPJ_ECF", Config.ConexaoDados, "SELECT TOP 1 [CNPJ_ECF] FROM [G-ECF Configurações]", Config.TemWEB, False) Then
            ExibeErro = "CNPJ do ECF não encontrado no G-ECF."
            Return False
        End If
        ExibeRetorno = ComCLS.Retorno1
        Return True
    End Function

    Public Function GECFImprimeCardapio() As Boolean
        Return Comando("0019")
    End Function

    Public Function GECFRelatorioResumoMesa() As Boolean
        Return Comando("0021")
    End Function
End Module
