' Holds helper routines for sales by table or card number. They store a customer's photo, move a
' table's open items to another number, and look up a number's movement or group. They also block
' or unblock a signed account, list the machines of this PC's domain, and record discounts. Most
' methods build a query or stored-procedure call, run it through shared helpers, and read results
' from the shared fields Retorno1 to Retorno8, so callers must read those right after the call
' that filled them. NumeroInteiro and NumeroSequencia are filled by the lookups and read later by
' the transfer. Errors are caught and shown or logged, and the methods return False, empty or
' Nothing instead of throwing.
Imports System
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports Bematech.TerminalService
Imports System.Drawing.Printing
Imports ElroTor.SAT
Imports ElroTor
Imports System.Runtime.InteropServices.Marshal
Imports System.ServiceProcess
Imports System.Drawing
Imports System.Data
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Web.Script.Serialization
Imports Util
Imports IntegracaoSocioTorcedor
Imports RalreTix
Imports System.Text.RegularExpressions

Imports System.Management
Imports System.Collections

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais

#Region "Variaveis"

#End Region

#Region "SAT - Salva Imagem"
        ''' <summary>
        ''' Replaces the photo of one customer and store. It opens the image file, deletes any Fotos
        ''' rows for that customer and store, and inserts the file's bytes as a new row. It returns
        ''' True only when the insert succeeds. The file is opened outside any Try, so a missing or
        ''' locked path throws to the caller.
        ''' </summary>
        Public Function SalvaImagem(ByVal CaminhoImagem As String, ByVal CodigoClienteFoto As Integer, ByVal CodigoLojaFoto As Integer) As Boolean
            Dim _FS As IO.FileStream
            Dim SQL_Command As SqlCommand
            Dim cnn As SqlConnection
            Dim ReadFiles As IO.StreamReader
            Dim retorno As Boolean = False

            ' FileShare.Read lets other programs keep reading the image while it is copied, but
            ' refuses writers.
            _FS = New IO.FileStream(CaminhoImagem, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            ' The reader is never read from; the bytes come straight from _FS. Closing the reader
            ' at the end also closes the file stream.
            ReadFiles = New IO.StreamReader(_FS)
            cnn = New SqlConnection(Configuracoes.Config.ConexaoDadosFotos)

            ' Deleting before inserting means a successful call leaves only the newly inserted
            ' photo for this customer and store.
            Dim command = New SqlCommand("Delete from Fotos Where [Código Cliente]=" & Conversoes.Converters.Formata_Numerico_Dados(CodigoClienteFoto) & " and Loja=" & Conversoes.Converters.Formata_Numerico_Dados(CodigoLojaFoto), cnn)
            Try
                command.Connection.Open()
                command.ExecuteNonQuery()
                command.Connection.Close()
            Catch ex As Exception
                ' A failed delete is swallowed so the insert still runs; the connection is closed
                ' here because the same connection object is opened again for the insert.
                command.Connection.Close()
            End Try

            SQL_Command = New SqlCommand("INSERT INTO Fotos([Código Cliente], Foto,Loja) VALUES (@Codigo,@Foto,@Loja)", cnn)
            Try
                Dim rawData() As Byte
                ' The upper bound is Length - 1 because ReDim takes the last index, so a 2048-byte
                ' file gives indices 0 to 2047, exactly 2048 bytes.
                ReDim rawData(_FS.Length - 1)
                _FS.Read(rawData, 0, _FS.Length)
                '' cria-se os parametros do comando
                SQL_Command.Parameters.Add("@Codigo", SqlDbType.VarChar, 255).Value = CodigoClienteFoto
                ' The parameter size is the file length, so the whole byte array is sent without
                ' truncation.
                SQL_Command.Parameters.Add("@Foto", SqlDbType.Binary, _FS.Length).Value = rawData
                SQL_Command.Parameters.Add("@Loja", SqlDbType.VarChar, 255).Value = CodigoLojaFoto
                '' abre-se a conexão
                SQL_Command.Connection.Open()
                '' executa-se o comando
                SQL_Command.ExecuteNonQuery()
                '' fecha-se a conexão
                SQL_Command.Connection.Close()
                ' Reached only when opening the connection and running the insert both succeeded;
                ' an insert error is reported and logged below, and the result stays False.
                retorno = True
            Catch ex As Exception
                Call MontaMsgErro(ex.Message, True)
                Call MontaInsertErro(ex.Message)
            End Try
            ' Runs after both the success and the caught-error path, releasing the image file.
            ReadFiles.Close()
            Return retorno
        End Function

#End Region


#Region "Rotina do Transfere Numero"

        ''' <summary>
        ''' Moves every item of an origin table or card to a destination number. It first validates
        ''' the destination and asks for confirmation when Exibe is True. It then redirects to a
        ''' group's principal number if needed, rejects a closed destination, and loads the
        ''' destination's counters. Next it copies each origin item through
        ''' TransferenciaInsertProduto and finishes with the Transfere_Mesa procedure. It returns
        ''' True only when that procedure succeeds; every rejection returns False with a message box
        ''' or a MENSAGEM_ERRO code.
        ''' </summary>
        Public Function TransfereNumeroMC(ByVal OrigemNumero As String, ByVal NumeroDestino As String, ByVal ConnR As String, ByVal Exibe As Boolean, ByVal Periodo As String, ByVal Usuario As String, ByVal Loja As String, ByVal dtCaixa As String, ByVal Caixa As String, ByVal dtHora As String, ByVal WEB As Boolean, ByVal UF As String, ByVal TelaTP As String, ByVal ConnL As String, ByVal comTempECF As Boolean, ByVal guidVendaGravar As String) As Boolean
            ' Holds the rejection code chosen below; it stays 0 when no check picked a code, which
            ' in silent mode sets MENSAGEM_ERRO to Nullo.
            Dim Msg As Double
            Dim Numero As String
            Dim Ausente As String
            Dim cmd As SqlCommand
            Dim dtr As SqlDataReader
            Dim cnn As SqlConnection

            Try
                ' Checks run in order: "" gives 2, a destination whose CDbl2 value is 0 gives 3,
                ' and an origin "12" with destination "12" gives 4. The equality test compares
                ' CDbl2 values, not the text.
                If NumeroDestino = "" Then
                    Msg = 2
                ElseIf Conversoes.Converters.CDbl2(NumeroDestino) = 0 Then
                    Msg = 3
                ElseIf Conversoes.Converters.CDbl2(OrigemNumero) = Conversoes.Converters.CDbl2(NumeroDestino) Then
                    Msg = 4
                Else

                    ' When ValidaNumeroMC rejects the destination, the method leaves without
                    ' setting Msg, so no message is shown from here.
                    If ValidaNumeroMC(NumeroDestino, Exibe, TelaTP) = False Then
                        TransfereNumeroMC = False
                        Exit Function
                    End If
                    If Exibe = True Then
                        ' The wording depends on TelaTP, compared in upper case: "mesa" text for
                        ' MESA, card text for any other screen. Answering No returns False.
                        If UCase(TelaTP) = "MESA" Then
                            If MsgBox("Transferir da mesa " & OrigemNumero & " para a mesa " & NumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                                TransfereNumeroMC = False
                                Exit Function
                            End If
                        Else
                            If MsgBox("Transferir do cartão " & OrigemNumero & " para o cartão " & NumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                                TransfereNumeroMC = False
                                Exit Function
                            End If
                        End If
                    End If
                    '' verifica se destino esta em mesa agrupada
                    Ausente = ValidaNumeroAgrupada(ConnR, NumeroDestino)
                    ' A non-empty answer from ValidaNumeroAgrupada replaces the destination, so
                    ' the items and the final procedure use that number instead of the one typed.
                    If Ausente <> "" Then
                        NumeroDestino = Ausente
                    End If

                    ' The result is stored in the String Ausente and compared with True through
                    ' Visual Basic's implicit conversion; a closed destination gives code 5.
                    Ausente = ValidaNumeroFechado(ConnR, NumeroDestino)
                    If Ausente = True Then
                        Msg = 5
                    Else
                        ' ValidaNumeroAberto fills NumeroInteiro and NumeroSequencia from the
                        ' destination's movement; the next step reads those shared fields.
                        If ValidaNumeroAberto(ConnR, NumeroDestino) = False Then
                            TransfereNumeroMC = False
                            Exit Function
                        Else
                            ' The counter update runs only when the destination already has a
                            ' counter above zero. It receives the origin number together with the
                            ' destination's counter and sequence.
                            If Conversoes.Converters.CDbl2(NumeroInteiro) > 0 Then
                                If ItemContadorUpdate(ConnR, OrigemNumero, NumeroInteiro, NumeroSequencia) = False Then
                                    TransfereNumeroMC = False
                                    Exit Function
                                End If
                            End If
                            '' insere no local os itens de origem que serão transferidos
                            cnn = New SqlConnection(ConnR)

                            ' Ordering by Contador Inteiros inserts the origin items in the order
                            ' they were recorded.
                            cmd = New SqlCommand("SELECT [Código Produto], [Quantidade], [Preço], [Numero Sequencia], [Nome Produto] FROM [Movimentação] WHERE [Mesa] = @Mesa ORDER BY [Contador Inteiros]", cnn)
                            cmd.Parameters.AddWithValue("@Mesa", Conversoes.Converters.CDbl2(OrigemNumero))
                            cnn.Open()
                            dtr = cmd.ExecuteReader
                            While dtr.Read
                                ' Rows with a null product code, quantity, price or sequence are
                                ' skipped without error; Nome Produto is not checked.
                                If Not (IsDBNull(dtr("Código Produto"))) And Not (IsDBNull(dtr("Quantidade"))) And (Not IsDBNull(dtr("Preço"))) And (Not IsDBNull(dtr("Numero Sequencia"))) Then
                                    ' Each item goes to the (possibly redirected) destination. The
                                    ' first failed insert closes the reader and connection and
                                    ' makes the transfer return False before Transfere_Mesa runs.
                                    If TransferenciaInsertProduto(ConnR, OrigemNumero, NumeroDestino, dtr("Código Produto"), dtr("Quantidade"), dtr("Preço"), dtHora, Periodo, Usuario, Loja, True, dtCaixa, Caixa, dtr("Numero Sequencia"), WEB, UF, ConnL, dtr("Nome Produto"), False, guidVendaGravar) = False Then
                                        dtr.Close()
                                        cnn.Close()
                                        TransfereNumeroMC = False
                                        Exit Function
                                    End If
                                End If
                            End While
                            dtr.Close()
                            cnn.Close()
                            ' The final procedure receives the origin, the final destination, UF
                            ' and the comTempECF flag, and its success alone decides the return
                            ' value.
                            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnR, "Execute Transfere_Mesa " & Conversoes.Converters.crtNumero(OrigemNumero) & "," & Conversoes.Converters.crtNumero(NumeroDestino) & "," & Conversoes.Converters.crtTexto(UF) & "," & Conversoes.Converters.crtBooleano(comTempECF), False, True, False) = True Then
                                TransfereNumeroMC = True
                            Else
                                TransfereNumeroMC = False
                            End If
                            ' Leaves before the message block, so a completed transfer attempt
                            ' never shows a rejection message.
                            Exit Function

                        End If
                    End If
                End If

                ' Interactive mode shows the text for the code. Silent mode stores a fixed-width
                ' short text instead; for example, Msg 4 stores "Ja utilizado!   ".
                If Exibe = True Then
                    Select Case Msg
                        Case 1
                            MsgBox(TelaTP & " sem movimento !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Case 2
                            MsgBox("Informe o destino !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Case 3
                            MsgBox("Destino inválido !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Case 4
                            MsgBox("Transferência inválida, origem igual ao destino !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Case 5
                            MsgBox("Transferência inválida, destino fechado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    End Select
                Else
                    Select Case Msg
                        Case 1
                            MENSAGEM_ERRO = "Nao permitido ! "
                        Case 2
                            MENSAGEM_ERRO = "Nao permitido ! "
                        Case 3
                            MENSAGEM_ERRO = "Bloqueado !     "
                        Case 4
                            MENSAGEM_ERRO = "Ja utilizado!   "
                        Case 5
                            MENSAGEM_ERRO = "Nao gerado!     "
                        Case Else
                            MENSAGEM_ERRO = Nullo
                    End Select
                End If

                ' Reached only after a rejection code was chosen, so that path always returns
                ' False.
                TransfereNumeroMC = False
            Catch ex As Exception
                ' Exceptions are shown only in interactive mode, and the function returns its
                ' default False.
                If Exibe = True Then
                    MsgBox(ex.Message)
                End If
            End Try

        End Function
#End Region

#Region "Verifica Consumo Encerrado"

        ''' <summary>
        ''' Asks Movimentacao_Tem_Movimento whether the number has movement, filtered by the
        ''' Encerrado flag. On success it copies Retorno1 and Retorno2 into NumeroInteiro and
        ''' NumeroSequencia and returns True. The two fields are passed to EmBranco first, so a
        ''' False result does not leave values from an earlier lookup.
        ''' </summary>
        Public Function VerificaConsumoEncerrado(ByVal Conexao As String, ByVal Numero As String, ByVal Encerrado As Boolean) As Boolean
            VerificaConsumoEncerrado = False
            Try
                Call EmBranco(NumeroInteiro)
                Call EmBranco(NumeroSequencia)
                If ProcuraCampoBD1("Contador", Conexao, "Execute Movimentacao_Tem_Movimento " & Conversoes.Converters.crtNumero(Numero) & "," & Conversoes.Converters.crtBooleano(Encerrado), False, True) = False Then
                    VerificaConsumoEncerrado = False
                    Exit Function
                Else
                    VerificaConsumoEncerrado = True
                    NumeroInteiro = Retorno1
                    NumeroSequencia = Retorno2
                End If
            Catch ex As Exception
                ' An exception is shown and the function returns False.
                MsgBox(ex.Message)
            End Try
        End Function

#End Region

#Region "Valida Numero Aberto"
        ''' <summary>
        ''' Loads the highest Contador Inteiros and its Numero Sequencia for a table into
        ''' NumeroInteiro and NumeroSequencia. It returns True when ProcuraCampoBD finds them. The
        ''' database comes from the terminal's offline state rather than from StringConnR.
        ''' </summary>
        Public Function ValidaNumeroAberto(ByVal StringConnR As String, ByVal Numero As String) As Boolean
            Dim strConnRem As String
            ValidaNumeroAberto = False
            Try
                '' verifica conexao local
                If FTPFlexivel.ComCLS.TerminalOffLine = True Then
                    strConnRem = Configuracoes.Config.ConexaoDadosLocal
                Else
                    strConnRem = Configuracoes.Config.ConexaoDados
                End If

                Call EmBranco(NumeroInteiro)
                Call EmBranco(NumeroSequencia)

                ' GROUP BY Numero Sequencia gives one maximum counter per sequence for the table;
                ' C_numCampo turns the number into the SQL literal.
                If ProcuraCampoBD("Contador", "Numero Sequencia", strConnRem, "SELECT MAX([Contador Inteiros]) as [Contador], [Numero Sequencia] FROM [Movimentação] WHERE [Mesa] = " & Conversoes.Converters.C_numCampo(Numero, False) & " GROUP BY [Numero Sequencia]", False) = False Then
                    ValidaNumeroAberto = False
                    Exit Function
                End If
                NumeroInteiro = Retorno1
                NumeroSequencia = Retorno2

                ValidaNumeroAberto = True
            Catch ex As Exception
                ' KeyBloqueado(False) is called before the error is shown.
                Call KeyBloqueado(False)
                MsgBox(ex.Message)
            End Try
        End Function

#End Region

#Region "Valida em agrupamento"


        ''' <summary>
        ''' Returns the principal table of the group that arzMesa belongs to, read from Retorno1
        ''' after Movimentacao_Seleciona_Agrupada_Principal. It returns an empty string when nothing
        ''' is found or an error occurs.
        ''' </summary>
        Public Function ValidaEmAgrupamento(ByVal StringConexao As String, ByVal arzMesa As String) As String
            ValidaEmAgrupamento = ""
            Try
                If ProcuraCampos1("Mesa Principal", StringConexao, "Execute Movimentacao_Seleciona_Agrupada_Principal " & Conversoes.Converters.crtNumero(arzMesa), False) = False Then
                    ValidaEmAgrupamento = ""
                    Exit Function
                End If
                ValidaEmAgrupamento = Retorno1
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

#End Region



        ''' <summary>
        ''' Builds a Bloqueia_Desbloqueia_Conta_Assinada call with customer, store, current date and
        ''' time, operator and the Bloquear flag. It runs the call through InserirAtualizaRegistro
        ''' with the TemWEB setting. It returns True only when that call succeeds; errors are logged
        ''' and give False.
        ''' </summary>
        Public Function BloqueiaContaAssinada_Gerais(ByVal strConn As String, ByVal CodigoCliente As String, ByVal Loja As String, ByVal Operador As String, ByVal Bloquear As Boolean) As Boolean
            Dim Comand As String
            BloqueiaContaAssinada_Gerais = False

            Try
                Comand = "Execute Bloqueia_Desbloqueia_Conta_Assinada "
                Comand &= Conversoes.Converters.Formata_Numerico_Dados(CodigoCliente)
                Comand &= "," & Conversoes.Converters.Formata_Numerico_Dados(Loja)
                ' The stamp comes from this machine's clock at call time.
                Comand &= "," & Conversoes.Converters.Formata_DataHora_Dados_ST(Now)
                Comand &= "," & Conversoes.Converters.Formata_Texto_Dados(Operador)
                Comand &= "," & Conversoes.Converters.Formata_Booelano_Dados(Bloquear)

                If InserirAtualizaRegistro(strConn, Comand, Configuracoes.Config.TemWEB) = True Then
                    BloqueiaContaAssinada_Gerais = True
                Else
                    BloqueiaContaAssinada_Gerais = False
                End If

            Catch ex As Exception
                Call MontaMsgErro(ex.Message, True)
                Call MontaInsertErro(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Lists the machines of this PC's domain with the local PC's name first. It reads the
        ''' domain from WMI's Win32_ComputerSystem and asks GetDomList for its members. On an
        ''' exception it shows the message and returns Nothing.
        ''' </summary>
        Public Function CarregaDominioPC() As ArrayList
            Try
                Dim objWMIService As Object
                Dim objItems As Object
                Dim objItem As Object
                Dim StrComputer As Object = "."
                Dim Domain As String
                ' "." addresses the local computer, and impersonate runs the WMI query with the
                ' caller's identity.
                objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & StrComputer & "\root\cimv2")
                objItems = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")
                ' Domain keeps the value from the last item returned.
                For Each objItem In objItems
                    Domain = objItem.Domain
                Next

                Dim List As New ArrayList
                Dim Items() As String = GetDomList(Domain)
                ' The local name goes first, so index 0 is always this PC, and the loop skips any
                ' entry equal to it to avoid a duplicate.
                List.Add(Configuracoes.Config.ConsultaNomePC())
                For Each Dominio As String In Items
                    If Dominio <> Configuracoes.Config.ConsultaNomePC() Then
                        List.Add(Dominio)
                    End If
                Next

                Return List
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End Function

        ''' <summary>
        ''' Records a discount for a table, order or invoice. Setor picks where the receipt number,
        ''' people count, operator, customer and store come from. A loyalty amount found for the
        ''' account is taken out of Desconto and written as its own row. For example, Desconto 30
        ''' with loyalty 10 gives an ordinary row of 20 and a loyalty row of 10; Desconto 10 with
        ''' loyalty 10 gives only the loyalty row.
        ''' </summary>
        Public Function DescontoInsert(ConnL As String, ConnR As String, Desconto As String, ValorTotal As String, Telefone As String, Periodo As String, mEsa As String, hrOperacao As String, itemLoja As String, dtCaixa As String, Caixa As String, vrCartao As Boolean, Setor As String, expLive As Boolean, Optional TipoDesconto As String = "", Optional CodigoItem As String = "", Optional ByVal guidNFE As String = Nothing, Optional motivoDesconto As String = "", Optional ByVal guidVenda As String = Nothing, Optional ByVal ehDescontoItem As Boolean = False) As Boolean
            Dim NumeroPessoas As String
            Dim ValorDescontoFidelidade As Decimal
            Dim NumeroCupom As String
            Dim OperadorDesconto As String
            Dim TipoDescontoFidelidade As String
            Dim CodigoClienteFidelidade As String
            Dim LojaClienteFidelidade As String
            Dim CupomFidelidade As String
            Try
                ' NFe takes the payment receipt, one person, the current user and ConfigLoja;
                ' customer and loyalty values stay unset.
                If Setor = "NFe" Then
                    NumeroCupom = Configuracoes.Config.CupomPgto
                    NumeroPessoas = 1
                    OperadorDesconto = Configuracoes.Config.ConfigUsuarioNome
                    LojaClienteFidelidade = ConfigLoja
                ElseIf Setor = "PEDIDO DE VENDA" Then

                    ' Reads receipt, operator, customer and store of the local product rows with
                    ' this GuidNfe, then renames Setor to "PEDIDOVENDA" for the procedure.
                    TipoDescontoFidelidade = "DESCONTO ITEM DO PEDIDO DE VENDA"
                    If CampoOptional(ConnL, "SELECT * FROM [Produto Local] WHERE [GuidNfe] = " & Texto.banco(guidNFE, 0, False), False, True, "Nº Cupom", "Operador", "Código Cliente", "Loja",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "") = False Then
                        Return False
                    End If

                    NumeroCupom = Retorno1
                    NumeroPessoas = 1
                    OperadorDesconto = Retorno2
                    CodigoClienteFidelidade = Retorno3
                    LojaClienteFidelidade = Retorno4
                    Setor = "PEDIDOVENDA"
                ElseIf Setor = "PedidoVenda" Or Setor = "PEDIDO DE VENDA" Then
                    If CampoOptional(ConnL, "SELECT * FROM [Produto Local] WHERE [Nº Cupom] = " & Conversoes.Converters.crtNumero(mEsa), False, True, "Operador", "Código Cliente", "Loja",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "") = False Then
                        Return False
                    End If

                    NumeroCupom = Conversoes.Converters.crtNumero(mEsa)
                    NumeroPessoas = 1
                    OperadorDesconto = Retorno1
                    TipoDescontoFidelidade = TipoDesconto
                    CodigoClienteFidelidade = Retorno2
                    LojaClienteFidelidade = Retorno3
                Else
                    ' Every other Setor reads the account's data through
                    ' Desconto_Seleciona_Infos_Conta on ConnR. This is the only branch that
                    ' supplies the loyalty voucher and loyalty value.
                    If CampoOptional(ConnR, "Execute Desconto_Seleciona_Infos_Conta " & Conversoes.Converters.crtNumero(mEsa), False, True, "Nº Cupom", "Nº Pessoas", "Operador Desconto", "Motivo Desconto", "Código Cliente", "Loja Cliente", "Validador Desconto", "ValorDescontoFidelidade",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "", "", "", "", "",
                                     "", "", "", "") = False Then
                        Return False
                    End If

                    NumeroCupom = Retorno1
                    NumeroPessoas = Retorno2
                    OperadorDesconto = Retorno3
                    TipoDescontoFidelidade = Retorno4
                    CodigoClienteFidelidade = Retorno5
                    LojaClienteFidelidade = Retorno6
                    CupomFidelidade = Retorno7
                    ValorDescontoFidelidade = C_decCampo(Retorno8)
                End If

                ' A given reason overrides the discount type from the lookup and credits the
                ' discount to the current user.
                If Not String.IsNullOrEmpty(motivoDesconto) Then
                    TipoDescontoFidelidade = motivoDesconto
                    OperadorDesconto = Configuracoes.Config.ConfigUsuarioNome
                End If

                ' Item discounts keep their full amount; only account-level discounts have the
                ' loyalty part removed.
                If Not ehDescontoItem And ValorDescontoFidelidade > 0 Then
                    Desconto = C_decCampo(Desconto) - ValorDescontoFidelidade
                End If

                Dim Comand As String

                ' The ordinary row is written only when the remaining amount is above zero. Unset
                ' customer or store values go through crtNumeroNullo.
                If C_decCampo(Desconto) > 0 Then
                    Comand = "Execute Desconto_Inserir "
                    Comand &= Conversoes.Converters.crtNumero(Desconto)
                    Comand &= "," & Conversoes.Converters.crtNumero(NumeroCupom)
                    Comand &= "," & Conversoes.Converters.crtTexto(OperadorDesconto)
                    Comand &= "," & Conversoes.Converters.crtNumero(ValorTotal)
                    Comand &= "," & Conversoes.Converters.crtNumero(NumeroPessoas)
                    Comand &= "," & Conversoes.Converters.crtTexto(Telefone)
                    Comand &= "," & Conversoes.Converters.crtNumero(Periodo)
                    Comand &= "," & Conversoes.Converters.crtNumero(mEsa)
                    Comand &= "," & Conversoes.Converters.crtData(hrOperacao)
                    Comand &= "," & Conversoes.Converters.crtNumero(itemLoja)
                    Comand &= "," & Conversoes.Converters.crtData(dtCaixa)
                    Comand &= "," & Conversoes.Converters.crtNumero(Caixa)
                    Comand &= "," & Conversoes.Converters.crtNumeroNullo(CodigoClienteFidelidade)
                    Comand &= "," & Conversoes.Converters.crtBooleano(vrCartao)
                    Comand &= "," & Conversoes.Converters.crtTexto(TipoDescontoFidelidade)
                    Comand &= "," & Conversoes.Converters.crtTexto(Setor)
                    Comand &= "," & Conversoes.Converters.crtNumeroNullo(LojaClienteFidelidade)
                    Comand &= "," & Conversoes.Converters.crtTextoTP(CupomFidelidade, 3, False)
                    Comand &= "," & Conversoes.Converters.crtBooleano(expLive)
                    ' Blank guids are passed as SQL NULL, keeping the procedure's argument count
                    ' fixed.
                    If Not String.IsNullOrWhiteSpace(guidNFE) Then
                        Comand &= "," & Texto.banco(guidNFE.ToString(), 0, False)
                    Else
                        Comand &= ", NULL"
                    End If

                    If Not String.IsNullOrWhiteSpace(guidVenda) Then
                        Comand &= "," & Texto.banco(guidVenda.ToString(), 0, False)
                    Else
                        Comand &= ", NULL"
                    End If

                    ' The last argument False marks the row as an ordinary discount; the loyalty
                    ' row below passes True.
                    Comand &= "," & Conversoes.Converters.crtBooleano(False)
                    ' Both inserts go to the local connection ConnL, even when the account data
                    ' came from ConnR.
                    If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, Comand, False, True, False) = True Then
                        DescontoInsert = True
                    Else
                        Return False
                    End If
                End If

                ' When this block runs, its result is what the function returns; a failed ordinary
                ' insert above has already returned False. If neither insert runs, the function returns
                ' False.
                If ValorDescontoFidelidade > 0 And Not ehDescontoItem Then
                    ' A loyalty row always carries an operator, falling back to the current user.
                    If OperadorDesconto = "" Then
                        OperadorDesconto = Configuracoes.Config.ConfigUsuarioNome
                    End If
                    Comand = "Execute Desconto_Inserir "
                    Comand &= Conversoes.Converters.crtNumero(ValorDescontoFidelidade)
                    Comand &= "," & Conversoes.Converters.crtNumero(NumeroCupom)
                    Comand &= "," & Conversoes.Converters.crtTexto(OperadorDesconto)
                    Comand &= "," & Conversoes.Converters.crtNumero(ValorTotal)
                    Comand &= "," & Conversoes.Converters.crtNumero(NumeroPessoas)
                    Comand &= "," & Conversoes.Converters.crtTexto(Telefone)
                    Comand &= "," & Conversoes.Converters.crtNumero(Periodo)
                    Comand &= "," & Conversoes.Converters.crtNumero(mEsa)
                    Comand &= "," & Conversoes.Converters.crtData(hrOperacao)
                    Comand &= "," & Conversoes.Converters.crtNumero(itemLoja)
                    Comand &= "," & Conversoes.Converters.crtData(dtCaixa)
                    Comand &= "," & Conversoes.Converters.crtNumero(Caixa)
                    Comand &= "," & Conversoes.Converters.crtNumeroNullo(CodigoClienteFidelidade)
                    Comand &= "," & Conversoes.Converters.crtBooleano(vrCartao)
                    ' The loyalty row uses this fixed type text instead of the looked-up or given
                    ' reason.
                    Comand &= "," & Conversoes.Converters.crtTexto("[DESCONTO FIDELIDADE WEB]")
                    Comand &= "," & Conversoes.Converters.crtTexto(Setor)
                    Comand &= "," & Conversoes.Converters.crtNumeroNullo(LojaClienteFidelidade)
                    Comand &= "," & Conversoes.Converters.crtTextoTP(CupomFidelidade, 3, False)
                    Comand &= "," & Conversoes.Converters.crtBooleano(expLive)
                    If Not String.IsNullOrWhiteSpace(guidNFE) Then
                        Comand &= "," & Texto.banco(guidNFE.ToString(), 0, False)
                    Else
                        Comand &= ", NULL"
                    End If

                    If Not String.IsNullOrWhiteSpace(guidVenda) Then
                        Comand &= "," & Texto.banco(guidVenda.ToString(), 0, False)
                    Else
                        Comand &= ", NULL"
                    End If

                    Comand &= "," & Conversoes.Converters.crtBooleano(True)
                    If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ConnL, Comand, False, True, False) = True Then
                        Return True
                    Else
                        Return False
                    End If
                End If

            Catch ex As Exception
                ' An exception shows its message, and the result is whatever value was set before
                ' it.
                MsgBox(ex.Message)
            End Try
        End Function
    End Class
End Namespace
