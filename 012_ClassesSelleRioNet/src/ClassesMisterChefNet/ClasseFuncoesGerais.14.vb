' Decides which production printers (kitchen, the pantry stations and bar) receive an order and
' prints to each one, and supplies data-access helpers for SQL Server, OLE DB and a SOAP web
' service, plus a text-file reader and a duplicate-code check. ImprimirPedidos builds the printer
' names from configuration and the selected sector, then asks VerificaQuaisImpressorasUsar what to
' print and calls ImpressoPontoProducao once per active printer in a fixed order. The fields
' ContadorImpressos and TotalLocalImpressao are shared with those print calls, and clsConnection,
' when set, is the connection RetornaDataReader uses instead of opening its own. Most helpers open
' a fresh connection per call and close it before returning. On errors they report through
' MontaMsgErro/MontaInsertErro, cErro.GravaLogErro or a message box and return a default (False,
' 0, Nothing or an empty string) rather than throwing; CalculaSomaAccess rethrows when tratarErro
' is False.
Imports RalreTix.Models
Imports RalreTix.Helper
Imports System.Runtime.InteropServices
Imports SegurancaMisterChef
Imports Util
Imports System.ServiceProcess

Imports System.Security.Cryptography
Imports System.Text
Imports System.Web

Imports System.IO.Compression
Imports System.Threading.Monitor
Imports ClassesMisterChefNet.Configuracoes


Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Set to zero by ImprimirPedidos just before routing, then handed to every
    ''' ImpressoPontoProducao call of that pass, so one count runs across all printers of a single
    ''' order print.
    ''' </summary>
    Public ContadorImpressos As Integer

    ''' <summary>
    ''' Not assigned in this code; ImprimirPedidos passes its current value to each
    ''' ImpressoPontoProducao call.
    ''' </summary>
    Public TotalLocalImpressao As Integer

    ''' <summary>
    ''' When this is not Nothing, RetornaDataReader asks it for the reader instead of opening a new
    ''' SqlConnection, so whoever sets it controls that connection's lifetime.
    ''' </summary>
    Public clsConnection As claConnection

#Region "ImprimirPedidos"

    ''' <summary>
    ''' Returns True when every active printer printed, or when there was nothing to print. It
    ''' returns False at the first printer whose ImpressoPontoProducao call fails, and the printers
    ''' after it in the order kitchen, COPA, COPA 2 to COPA 10, bar are then not tried. An exception
    ''' is reported and also yields False.
    ''' </summary>
    Public Function ImprimirPedidos(ByVal Conn As String, ByVal Rotina As String, ByVal Mesa As String, ByVal Terminal As String, _
    ByVal TelaTP As String, ByVal arqINI As String, ByVal CupomSenhaExpandido As Boolean, ByVal Cliente As String, _
    ByVal Endereco As String, ByVal Bairro As String, ByVal Telefone As String, ByVal Observacao As String, _
    ByVal EntregaPrevisao As String, ByVal RetiradaBalcao As Boolean, ByVal PedidoNovo As Boolean, _
    ByVal Recebimento As Boolean, ByVal numeroEndereco As String) As Boolean

        ' Default result, so the exception path and any early exit return False unless the end of
        ' the Try is reached.
        ImprimirPedidos = False

        Try
            ' Setor is never assigned when no sector is selected, and concatenating it then adds
            ' nothing, so "COZINHA" & Setor is just "COZINHA".
            Dim ImprimirItensAtuaisEMDesmembramento, Setor, NomedaImpressoraCozinha, NomedaImpressoraCopa, NomedaImpressoraBar, NomedaImpressoraCopa2, NomedaImpressoraCopa3 As String
            Dim ImprimirItensAnteriores As Boolean

            'IMPRIME O SEGUNDO CUPOM SE TIVER COM AS OPÇOES DO .INI QUE QUANDO O MESMO TIVER COM A OPÇÃO DE IMPRIMIR TODOS OS PRODUTOS NOVAMENTE.

            NomedaImpressoraBar = "BAR"
            NomedaImpressoraCozinha = "COZINHA"
            NomedaImpressoraCopa = "COPA"
            NomedaImpressoraCopa2 = "COPA 2"
            NomedaImpressoraCopa3 = "COPA 3"
            Dim NomedaImpressoraCopa4 As String = ""
            Dim NomedaImpressoraCopa5 As String = ""
            Dim NomedaImpressoraCopa6 As String = ""
            Dim NomedaImpressoraCopa7 As String = ""
            Dim NomedaImpressoraCopa8 As String = ""
            Dim NomedaImpressoraCopa9 As String = ""
            Dim NomedaImpressoraCopa10 As String = ""


            ' Setor keeps a leading space so it matches the suffix appended to the printer names
            ' below: sector "SALAO" gives Setor " SALAO", and the kitchen printer becomes "COZINHA
            ' SALAO".
            If Not (GlobaisSetores.SetorSelecionado Is Nothing) Then

                If Not (GlobaisSetores.SetorSelecionado.Setor.Trim = "") Then

                    Setor = " " & GlobaisSetores.SetorSelecionado.Setor.Trim

                End If

            End If

            ' Pantry stations 4 to 10 start as empty names and only get a name when enabled in
            ' configuration; an empty name can never equal "COPA n" & Setor, so that station is
            ' skipped at print time.
            If Config.Config_Controle_Usar_Copa_4 Then
                NomedaImpressoraCopa4 = "COPA 4"
            End If
            If Config.Config_Controle_Usar_Copa_5 Then
                NomedaImpressoraCopa5 = "COPA 5"
            End If
            If Config.Config_Controle_Usar_Copa_6 Then
                NomedaImpressoraCopa6 = "COPA 6"
            End If
            If Config.Config_Controle_Usar_Copa_7 Then
                NomedaImpressoraCopa7 = "COPA 7"
            End If
            If Config.Config_Controle_Usar_Copa_8 Then
                NomedaImpressoraCopa8 = "COPA 8"
            End If
            If Config.Config_Controle_Usar_Copa_9 Then
                NomedaImpressoraCopa9 = "COPA 9"
            End If
            If Config.Config_Controle_Usar_Copa_10 Then
                NomedaImpressoraCopa10 = "COPA 10"
            End If

            ' For the counter screen each printer whose counter-print option is off is blanked,
            ' which removes it from both the sector suffixing and the printing below. This test is
            ' an exact, case-sensitive match, unlike the UCase comparison used for "ENTREGA".
            If TelaTP = "Balcão" Then
                If Not Config.Config_Balcao_Imprimir_Cozinha Then
                    NomedaImpressoraCozinha = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa Then
                    NomedaImpressoraCopa = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa2 Then
                    NomedaImpressoraCopa2 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa3 Then
                    NomedaImpressoraCopa3 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa4 Then
                    NomedaImpressoraCopa4 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa5 Then
                    NomedaImpressoraCopa5 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa6 Then
                    NomedaImpressoraCopa6 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa7 Then
                    NomedaImpressoraCopa7 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa8 Then
                    NomedaImpressoraCopa8 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa9 Then
                    NomedaImpressoraCopa9 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Copa10 Then
                    NomedaImpressoraCopa10 = ""
                End If
                If Not Config.Config_Balcao_Imprimir_Bar Then
                    NomedaImpressoraBar = ""
                End If
            End If

            ' Earlier items are reprinted only on the delivery or counter screens, only when that
            ' screen's reprint-all option is on, and never during a payment (Recebimento); every
            ' other screen prints current items only.
            If UCase(TelaTP) = "ENTREGA" Then
                If Config.Config_Entrega_Imprimir_Todos_Produtos_Relancamento And Not Recebimento Then
                    ImprimirItensAnteriores = True
                Else
                    ImprimirItensAnteriores = False
                End If
            ElseIf TelaTP = "Balcão" Then
                If Config.Config_Balcao_Imprimir_Todos_Produtos_Relancamento And Not Recebimento Then
                    ImprimirItensAnteriores = True
                Else
                    ImprimirItensAnteriores = False
                End If
            Else
                ImprimirItensAnteriores = False
            End If

            ' The sector suffix is appended only to non-empty names, so a blanked or disabled
            ' printer stays empty and still fails the equality tests later.
            If Not (GlobaisSetores.SetorSelecionado Is Nothing) Then

                If Not (GlobaisSetores.SetorSelecionado.Setor.Trim = "") Then

                    If Not (NomedaImpressoraBar.Trim = "") Then
                        NomedaImpressoraBar = NomedaImpressoraBar + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa.Trim = "") Then
                        NomedaImpressoraCopa = NomedaImpressoraCopa + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa2.Trim = "") Then
                        NomedaImpressoraCopa2 = NomedaImpressoraCopa2 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If


                    If Not (NomedaImpressoraCopa3.Trim = "") Then
                        NomedaImpressoraCopa3 = NomedaImpressoraCopa3 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa4.Trim = "") Then
                        NomedaImpressoraCopa4 = NomedaImpressoraCopa4 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa5.Trim = "") Then
                        NomedaImpressoraCopa5 = NomedaImpressoraCopa5 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa6.Trim = "") Then
                        NomedaImpressoraCopa6 = NomedaImpressoraCopa6 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa7.Trim = "") Then
                        NomedaImpressoraCopa7 = NomedaImpressoraCopa7 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa8.Trim = "") Then
                        NomedaImpressoraCopa8 = NomedaImpressoraCopa8 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa9.Trim = "") Then
                        NomedaImpressoraCopa9 = NomedaImpressoraCopa9 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCopa10.Trim = "") Then
                        NomedaImpressoraCopa10 = NomedaImpressoraCopa10 + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                    If Not (NomedaImpressoraCozinha.Trim = "") Then
                        NomedaImpressoraCozinha = NomedaImpressoraCozinha + " " & GlobaisSetores.SetorSelecionado.Setor.Trim
                    End If

                End If

            End If

            'cozinha imprimir n período itens e copas de retaguarda

            ContadorImpressos = 0
            ' Gets the final printer names, including the sector suffix, and the reprint flag; its
            ' string result is passed on to every ImpressoPontoProducao call below.
            ImprimirItensAtuaisEMDesmembramento = VerificaQuaisImpressorasUsar(Conn, Mesa, Terminal, NomedaImpressoraCozinha, NomedaImpressoraCopa, _
            NomedaImpressoraCopa2, NomedaImpressoraCopa3, NomedaImpressoraBar, _
            ImprimirItensAnteriores, NomedaImpressoraCopa4, NomedaImpressoraCopa5, _
            NomedaImpressoraCopa6, NomedaImpressoraCopa7, NomedaImpressoraCopa8, NomedaImpressoraCopa9, NomedaImpressoraCopa10, GlobaisSetores.SetorSelecionado)


            ' An empty result from VerificaQuaisImpressorasUsar skips all printing, and the
            ' function still returns True.
            If Not (ImprimirItensAtuaisEMDesmembramento = "") Then

                'Imprime Cozinha
                If NomedaImpressoraCozinha = "COZINHA" & Setor Then
                    ' The printer name passed is rebuilt from the literal plus Setor, which equals
                    ' NomedaImpressoraCozinha whenever this branch is entered; a False return
                    ' aborts the remaining printers.
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COZINHA" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                'Imprime Copa
                If NomedaImpressoraCopa = "COPA" & Setor Then
                    ' Same pattern as the kitchen. With sector " A", this runs only if
                    ' NomedaImpressoraCopa is exactly "COPA A", meaning it was neither blanked nor
                    ' left unsuffixed.
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                ' Each numbered station is tested against its own literal; a station left empty
                ' because it is disabled or blanked does not match and is passed over silently.
                If NomedaImpressoraCopa2 = "COPA 2" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 2" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa3 = "COPA 3" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 3" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa4 = "COPA 4" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 4" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa5 = "COPA 5" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 5" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa6 = "COPA 6" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 6" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa7 = "COPA 7" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 7" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa8 = "COPA 8" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 8" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa9 = "COPA 9" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 9" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                If NomedaImpressoraCopa10 = "COPA 10" & Setor Then
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "COPA 10" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If

                'Imprime o Bar:
                If NomedaImpressoraBar = "BAR" & Setor Then
                    ' The bar is always tried last, so a failure at any earlier printer means the
                    ' bar gets nothing.
                    If Not (ImpressoPontoProducao(Conn, Mesa, Terminal, "BAR" & Setor, arqINI, Rotina, TotalLocalImpressao, ImprimirItensAtuaisEMDesmembramento, ContadorImpressos, TelaTP, _
                                  ImprimirItensAnteriores, CupomSenhaExpandido, Cliente, Endereco, Bairro, Telefone, Observacao, EntregaPrevisao, RetiradaBalcao, PedidoNovo,
                                 numeroEndereco)) Then
                        ImprimirPedidos = False
                        Exit Function
                    End If
                End If
                'FIM

            End If

            ' Reached only when no printer reported failure, including the case where nothing
            ' needed printing.
            ImprimirPedidos = True
        Catch Ex As Exception
            ' The exception is reported and not rethrown, so the caller sees only the False result
            ' set at the start.
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try

    End Function

#End Region

#Region "Funções para a Manipulação de Dados"

    ''' <summary>
    ''' Runs a query through OLE DB and returns the filled DataSet. Fill opens and closes the
    ''' connection itself because it is handed a closed one. CommandTimeout 0 removes the time
    ''' limit. On an exception the error is reported and the function returns Nothing.
    ''' </summary>
    Public Function RetornaDataSetAccess(ByVal strconn As String, ByVal consulta As String) As DataSet

        Try

            Dim conn As New System.Data.OleDb.OleDbConnection
            Dim cmd As New System.Data.OleDb.OleDbCommand
            Dim da As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            conn.ConnectionString = strconn
            cmd.Connection = conn
            cmd.CommandText = consulta
            cmd.CommandTimeout = 0
            da.SelectCommand = cmd
            da.Fill(ds)
            conn.Dispose()
            cmd.Dispose()
            da.Dispose()
            conn.Close()
            RetornaDataSetAccess = ds
            ds.Dispose()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' With TemWEB the query text goes to the remote service's Retorna_Selecao_1_18 along with the
    ''' configured web user, password and store, after ConfiguraProxy has applied any proxy.
    ''' Otherwise it runs locally through SqlClient with no timeout. On failure the function calls
    ''' KeyBloqueado(False), logs an ERRO timing line and returns Nothing.
    ''' </summary>
    Public Function RetornaDataSet(ByVal strconn As String, ByVal Consulta As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal MostraMsgbox As Boolean = True) As DataSet
        Dim TempoInicio As DateTime

        Try
            If TemWEB Then

                Dim WS As New ServicoWebRemoto1.Servico2
                ConfiguraProxy(WS)
                Return WS.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Consulta, Config.ConfigLojaWEB)

            Else
                Dim conn As New System.Data.SqlClient.SqlConnection
                Dim cmd As New System.Data.SqlClient.SqlCommand
                Dim da As New System.Data.SqlClient.SqlDataAdapter
                Dim ds As New DataSet
                conn.ConnectionString = strconn
                cmd.Connection = conn
                cmd.CommandText = Consulta
                cmd.CommandTimeout = 0
                da.SelectCommand = cmd

                ' The query is logged before the fill and a timing line after it, e.g.
                ' "Tempo:00:00:02.5000000;OK", so a slow or failing query can be matched to its
                ' text in the log.
                GravaLog(Consulta, True, False)
                TempoInicio = Now()
                da.Fill(ds)
                GravaLog("Tempo:" & System.DateTime.Now.Subtract(TempoInicio).ToString & ";OK", False, True)
                conn.Dispose()
                cmd.Dispose()
                da.Dispose()
                conn.Close()
                RetornaDataSet = ds
                ds.Dispose()
            End If
        Catch ex As Exception

            KeyBloqueado(False)

            GravaLog("Tempo:" & System.DateTime.Now.Subtract(TempoInicio).ToString & ";ERRO", False, True)

            ' Web-service connection errors are logged silently and then replaced by a fixed
            ' network message when MostraMsgbox is set; other errors let GravaLogErro decide on
            ' showing a box, using the same flag.
            If TypeOf (ex) Is Net.WebException Then
                cErro.GravaLogErro(ex, Me, "", False)
                If MostraMsgbox Then
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Config.paf_nome)
                End If

            Else
                cErro.GravaLogErro(ex, Me, "", MostraMsgbox)

            End If
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Reads the proxy host, user, password and domain from the Proxy section of a fixed INI file
    ''' and attaches a WebProxy with those credentials to the given SOAP client. When the host entry
    ''' is empty, the client's proxy is left as it was. Errors are logged without a message box and
    ''' never thrown.
    ''' </summary>
    Public Shared Sub ConfiguraProxy(ByRef ServicoWeb As System.Web.Services.Protocols.SoapHttpClientProtocol)
        Try

            Dim IPProxy, Usuario, Senha, Dominio As String

            IPProxy = ConfigFile.Ler("Proxy", "IPProxy", "", "C:\ms\misterchefnet\misterchefnet.ini")
            Usuario = ConfigFile.Ler("Proxy", "Usuario", "", "C:\ms\misterchefnet\misterchefnet.ini")
            Senha = ConfigFile.Ler("Proxy", "Senha", "", "C:\ms\misterchefnet\misterchefnet.ini")
            Dominio = ConfigFile.Ler("Proxy", "Dominio", "", "C:\ms\misterchefnet\misterchefnet.ini")

            If IPProxy <> "" Then
                Dim pw As Object = New System.Net.NetworkCredential(Usuario, Senha, Dominio)
                ' The second argument is BypassOnLocal, so local addresses are reached directly
                ' and not through the proxy.
                Dim wp As Object = New System.Net.WebProxy(IPProxy, True)
                wp.Credentials = pw
                ServicoWeb.Proxy = wp
            End If
        Catch ex As Exception
            KeyBloqueado(False)
            Dim erro As New claErro
            erro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an open reader and leaves nothing closed, so the caller must close the reader. The
    ''' web path only shows a notice and returns Nothing, and an exception is shown in a message box
    ''' and also gives Nothing.
    ''' </summary>
    Public Function RetornaDataReader(ByVal strconn As String, ByVal Consulta As String, ByVal TemWEB As Boolean) As SqlClient.SqlDataReader

        Try

            If TemWEB Then
                MsgBox("Função Ainda não Disponível para WebService", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                If Not IsNothing(clsConnection) Then
                    Return clsConnection.DataReader(Consulta)
                Else
                    Dim conn As New SqlClient.SqlConnection(strconn)
                    Dim cmd As New SqlClient.SqlCommand(Consulta, conn)
                    conn.Open()
                    ' CommandBehavior.CloseConnection ties the connection to the reader, so
                    ' closing the reader is what releases the connection opened here.
                    Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Returns the first column of the first row as a Decimal, e.g. from a SUM query on an Access
    ''' database, and returns 0 when there is no row or the value is DBNull. With tratarErro True,
    ''' errors are logged and shown and the result stays 0; with False the exception goes to the
    ''' caller after the Finally block closes the reader and connection.
    ''' </summary>
    Public Function CalculaSomaAccess(ByVal Comando As String, ByVal StringConnR As String, ByVal WEB As Boolean, Optional ByVal tratarErro As Boolean = True) As Decimal

        Dim TempoInicio As DateTime
        CalculaSomaAccess = 0
        Dim ConnR As System.Data.OleDb.OleDbConnection = Nothing
        Dim Rec As System.Data.OleDb.OleDbDataReader = Nothing

        Try

            ConnR = New System.Data.OleDb.OleDbConnection(StringConnR)
            Dim CmdR As New System.Data.OleDb.OleDbCommand(Comando, ConnR)

            If ConnR.State = ConnectionState.Closed Then ConnR.Open()

            GravaLog(Comando, True, False)
            TempoInicio = Now()
            Rec = CmdR.ExecuteReader

            GravaLog("Tempo:" & System.DateTime.Now.Subtract(TempoInicio).ToString & ";OK;ACCESS", False, True)

            ' No row returns 0; the Finally block closes the reader and connection again, which is
            ' harmless on objects that are already closed.
            If Not Rec.Read Then
                CalculaSomaAccess = 0
                Rec.Close()
                ConnR.Close()
                Exit Function
            End If
            If Not (IsDBNull(Rec.Item(0))) Then
                CalculaSomaAccess = CDec(Rec.Item(0))
                Rec.Close()
                ConnR.Close()
                Exit Function
            Else
                CalculaSomaAccess = 0
                Rec.Close()
                ConnR.Close()
            End If

        Catch Ex As Exception
            If tratarErro Then
                GravaLog("Tempo:" & System.DateTime.Now.Subtract(TempoInicio).ToString & ";ERRO;ACCESS", False, True)
                ' The regex masks password and pwd values case-insensitively before the connection
                ' string is logged, e.g. "Pwd=x1;Data Source=d" becomes "Pwd=***;Data Source=d".
                cErro.GravaLogErro(Ex, Me, "StringConnR=" & System.Text.RegularExpressions.Regex.Replace(If(StringConnR, ""), "(?i)(password|pwd)\s*=[^;]*", "$1=***"), False)
                MsgBox(Ex.Message)
            Else
                Throw Ex
            End If
        Finally
            If Rec IsNot Nothing Then Rec.Close()
            If ConnR IsNot Nothing Then ConnR.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same contract as CalculaSomaAccess, but for SQL Server or the web service and returning
    ''' Double: first column of the first row, and 0 for no rows, DBNull or any error. Errors are
    ''' reported and never thrown.
    ''' </summary>
    Public Function CalculaSoma(ByVal Selecao As String, ByVal Conexao As String, ByVal TemWEB As Boolean) As Double

        CalculaSoma = 0
        Dim ConnRemoto As SqlClient.SqlConnection = Nothing
        Dim rec As SqlClient.SqlDataReader = Nothing

        Try
            If TemWEB Then

                Dim WS As New ServicoWebRemoto1.Servico2
                Dim DS As DataSet

                DS = WS.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Selecao, Config.ConfigLojaWEB)
                ' A web result with a DBNull first cell falls through both branches, leaving the
                ' initial 0.
                If DS.Tables(0).Rows.Count = 0 Then
                    CalculaSoma = 0
                    Exit Function
                Else
                    If Not IsDBNull(DS.Tables(0).Rows(0).Item(0)) Then
                        CalculaSoma = CDbl(DS.Tables(0).Rows(0).Item(0))
                        Exit Function
                    End If
                End If
            Else
                Dim cmd As SqlClient.SqlCommand
                ConnRemoto = New SqlClient.SqlConnection(Conexao)
                cmd = New SqlClient.SqlCommand(Selecao, ConnRemoto)
                ConnRemoto.Open()
                rec = cmd.ExecuteReader
                If Not rec.Read Then
                    ConnRemoto.Close()
                    Exit Function
                End If
                If Not (IsDBNull(rec.Item(0))) Then
                    CalculaSoma = CDbl(rec.Item(0))
                End If
                ConnRemoto.Close()

            End If
        Catch ex As Exception

            CalculaSoma = 0
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally
            If rec IsNot Nothing Then rec.Close()
            If ConnRemoto IsNot Nothing Then ConnRemoto.Close()
        End Try

    End Function

    ''' <summary>
    ''' Counts the rows a query returns, but only if the first row's first column is not DBNull;
    ''' otherwise the result is 0, whatever the other rows hold. Errors are reported and give 0.
    ''' </summary>
    Public Function RetornaNumeroRegistros(ByVal Selecao As String, ByVal Conexao As String, ByVal TemWEB As Boolean) As Double

        RetornaNumeroRegistros = 0
        Dim ConnRemoto As SqlClient.SqlConnection = Nothing
        Dim rec As SqlClient.SqlDataReader = Nothing

        Try
            If TemWEB Then

                Dim WS As New ServicoWebRemoto1.Servico2
                Dim DS As DataSet

                DS = WS.Retorna_Selecao_1_18(Config.ConfigUserWEB, Config.ConfigSenhaWEB, Selecao, Config.ConfigLojaWEB)
                If DS.Tables(0).Rows.Count = 0 Then
                    RetornaNumeroRegistros = 0
                    Exit Function
                Else
                    If Not IsDBNull(DS.Tables(0).Rows(0).Item(0)) Then
                        ' For the web path the count is simply the row count of the first table
                        ' once the first cell is known to be non-null.
                        RetornaNumeroRegistros = CDbl(DS.Tables(0).Rows.Count)
                        Exit Function
                    End If
                End If
            Else
                Dim cmd As SqlClient.SqlCommand
                ConnRemoto = New SqlClient.SqlConnection(Conexao)
                cmd = New SqlClient.SqlCommand(Selecao, ConnRemoto)
                ConnRemoto.Open()
                rec = cmd.ExecuteReader
                ' The first Read already consumes row one: with 3 rows the loop below counts the 2
                ' remaining and the final + 1 adds the first, giving 3.
                If Not rec.Read Then
                    ConnRemoto.Close()
                    Exit Function
                End If
                If Not (IsDBNull(rec.Item(0))) Then
                    While rec.Read
                        RetornaNumeroRegistros = RetornaNumeroRegistros + 1
                    End While
                    RetornaNumeroRegistros = RetornaNumeroRegistros + 1
                End If
                ConnRemoto.Close()

            End If
        Catch ex As Exception

            RetornaNumeroRegistros = 0
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally
            If rec IsNot Nothing Then rec.Close()
            If ConnRemoto IsNot Nothing Then ConnRemoto.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the whole file as a string, or an empty string on any read error. When
    ''' ChecarImpressao is set, the text counts only if the first three of its last five characters
    ''' are "999", e.g. text ending in "999" followed by CR LF; otherwise it returns an empty
    ''' string.
    ''' </summary>
    Public Function Le_Arquivo_Texto(ByVal Arquivo As String, ByVal ChecarImpressao As Boolean) As String

        Dim Aqi As System.IO.StreamReader
        Dim Texto As String

        Try
            Aqi = New System.IO.StreamReader(Arquivo)
            Texto = Aqi.ReadToEnd
            If ChecarImpressao Then
                If Not Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(Texto, 5), 3) = "999" Then
                    Return ""
                End If
            End If
            Return Texto
        Catch ex As Exception
            Return ""
        Finally
            ' Aqi is Nothing if the StreamReader constructor threw, so the check avoids closing a
            ' reader that was never created.
            If Not Aqi Is Nothing Then Aqi.Close()

        End Try

    End Function

#End Region
#Region "Codigos Repetidos"

    ''' <summary>
    ''' Returns False when ProcuraCampos1 finds nothing, or when it succeeds but Retorno1, read
    ''' right after the call, is empty. Returns True and warns the user only when Retorno1 holds a
    ''' value. Because the result starts as True, an exception also makes the code count as
    ''' existing.
    ''' </summary>
    Public Function VerificaCodigoRepetido(ByVal strConn As String, ByVal Campo As String, ByVal Selecao As String) As Boolean

        VerificaCodigoRepetido = True

        Try
            If Not (ProcuraCampos1(Campo, strConn, Selecao, Config.TemWEB)) Then
                VerificaCodigoRepetido = False
                Exit Function
            Else
                If Not (Retorno1 = "") Then
                    MontaMsgBox("Codigo existente !", 2, Config.paf_nome)
                    VerificaCodigoRepetido = True
                    Exit Function
                Else
                    VerificaCodigoRepetido = False
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

End Class
End Namespace
