' Holds helpers for several register screens: a discount taken from product subgroups, moving one
' item from one number to another, building the zipped cash-closing export, an XML backup and the
' bairros registration screen. Most state is shared through UsarCLS, and many of its calls hand
' results back in Retorno1 to Retorno3, which the next lines read. Screens that need a password
' follow a fixed order: UsuarioArmazenaLogado saves the user, UsuarioTrocaLogado swaps in the
' provisional one, and VoltaUsuarioLogado restores the saved one after the dialog. An item
' transfer runs in three stages. TransfereProdutoA picks the row, TransfereProdutoB validates and
' updates the ECF, and TransfereProdutoC writes to the database.
Imports System
Imports System.IO
Imports PowerPacker.Const
Imports PowerPacker.Api
Imports System.Runtime.InteropServices

Imports Microsoft.Win32

Imports TalraRel.NomeComponentes
Imports Vintasoft.Twain
Imports System.Windows.Forms

Partial Module FuncoesDados
    'Info Nescessário

#Region "##### CONFIGURAÇÕES #####"
    ''' <summary>
    ''' Returns True only when UsarCLS.DescontoObtido, read after the modal dialog closes, converts
    ''' to more than zero. A zero or negative discount, or an exception shown in a message box,
    ''' leaves False.
    ''' </summary>
    Public Function TelaValorDesconto(ByVal ValorConta As String) As Boolean
        TelaValorDesconto = False

        Try

            Dim FRM_Desconto As New FRM_Desconto

            FRM_Desconto.txtValorConta.Text = ValorConta

            FRM_Desconto.ShowDialog()

            ' The dialog gives no return value here, so the result is taken from the shared
            ' DescontoObtido field.
            If CDbl2(UsarCLS.DescontoObtido) > 0 Then

                TelaValorDesconto = True

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sums quantity times price of the movement rows for the given mesa and store whose product
    ''' subgroup belongs to the discount code. It then sets DescontoObtido to that total times
    ''' UsarCLS.ValorDesconto percent. For example, a total of 200 with ValorDesconto 10 gives 200 *
    ''' (10 / 100) = 20. ValorDesconto and NomeDesconto must already be set in UsarCLS before the
    ''' call.
    ''' </summary>
    Public Function ValidaSubgrupoDesconto(ByVal mEsa As String, ByVal CodigoDesconto As String, ByVal arzLoja As String) As Boolean
        Dim SQLSubgrupo As String, SubgrupoSel As String

        ValidaSubgrupoDesconto = False

        Try
            Dim IndexAux As Integer = 0
            Dim IndexAux2 As Integer = 0

            Dim DataSetAux As New DataSet

            ' The discount code goes through CrtNumero before it is appended to the stored
            ' procedure call.
            DataSetAux = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "Execute Subgrupos_Desconto_Carrega_Grade " & CrtNumero(CodigoDesconto), False)

            For IndexAux = 0 To DataSetAux.Tables(0).Rows.Count - 1

                ' The first non-null row opens the quoted list and later rows add ", 'x'". Two
                ' subgroups A and B give 'A', 'B' for the IN clause.
                If SubgrupoSel = Nothing Then

                    ' Null subgroup values are skipped, so a result made only of nulls leaves
                    ' SubgrupoSel unset and ends in the zero-discount exit below.
                    If Not IsDBNull(DataSetAux.Tables(0).Rows(IndexAux).Item("Subgrupo")) Then

                        SubgrupoSel = "'" & Convert.ToString(DataSetAux.Tables(0).Rows(IndexAux).Item("Subgrupo")) & "'"

                    End If

                Else

                    If Not IsDBNull(DataSetAux.Tables(0).Rows(IndexAux).Item("Subgrupo")) Then

                        SubgrupoSel = SubgrupoSel & ", " & "'" & Convert.ToString(DataSetAux.Tables(0).Rows(IndexAux).Item("Subgrupo")) & "'"

                    End If

                End If

            Next IndexAux

            If Not DataSetAux Is Nothing Then
                DataSetAux.Dispose()
            End If


            ' With no subgroup, the discount is reset to 0 and False is returned, so the IN clause
            ' is never built with an empty list.
            If SubgrupoSel = Nothing Then
                UsarCLS.DescontoObtido = 0
                Exit Function
            End If

            If Trim(SubgrupoSel) = "" Then
                UsarCLS.DescontoObtido = 0
                Exit Function
            End If


            ' SQLSubgrupo starts unassigned, and in VB concatenating Nothing with text yields just
            ' the text.
            SQLSubgrupo = SQLSubgrupo & "SELECT " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "    SUM(M.[Quantidade] * M.[Preço]) as [Total] " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "FROM " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "    [Movimentação] M " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "INNER JOIN " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "    [Estoque] E " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "ON " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "    M.[Código Produto] = E.[Código Produto] " & vbCrLf
            SQLSubgrupo = SQLSubgrupo & "WHERE " & vbCrLf
            ' Mesa and Loja are passed through CrtNumero, while the subgroup list goes in exactly
            ' as quoted in the loop above.
            SQLSubgrupo = SQLSubgrupo & "    M.[Mesa] = " & CrtNumero(mEsa) & " AND E.[Subgrupo] IN (" & SubgrupoSel & ")" & " AND E.[Loja] = " & CrtNumero(arzLoja)

            ' CampoOptional runs the query and reads column Total, and the long run of empty
            ' strings fills its remaining optional arguments. When it fails, False is returned and
            ' DescontoObtido is not changed; on success the sum is read from Retorno1.
            If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, SQLSubgrupo, False, True, "Total", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") Then

                ValidaSubgrupoDesconto = False

                Exit Function

            End If

            UsarCLS.DescontoObtido = (CDbl2(UsarCLS.Retorno1) * (CDbl2(UsarCLS.ValorDesconto) / 100))
            ' The explanation text carries the discount name already held in UsarCLS.NomeDesconto.
            UsarCLS.ExpliqueDesconto = "DESCONTO CADASTRADO (" & UsarCLS.NomeDesconto & ")"

            ValidaSubgrupoDesconto = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Copies the current user code and name into the Original fields so VoltaUsuarioLogado can put
    ''' them back. It must run before UsuarioTrocaLogado, and any exception is swallowed, giving
    ''' False.
    ''' </summary>
    Public Function UsuarioArmazenaLogado() As Boolean
        UsuarioArmazenaLogado = False
        Try
            UsarCLS.ConfigUsuarioCodigoOriginal = UsarCLS.ConfigUsuarioCodigo
            UsarCLS.ConfigUsuarioNomeOriginal = UsarCLS.ConfigUsuarioNome

            UsuarioArmazenaLogado = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Restores code and name from the Original fields. Without an earlier UsuarioArmazenaLogado it
    ''' copies whatever those fields hold.
    ''' </summary>
    Public Function VoltaUsuarioLogado() As Boolean
        VoltaUsuarioLogado = False
        Try
            UsarCLS.ConfigUsuarioCodigo = UsarCLS.ConfigUsuarioCodigoOriginal
            UsarCLS.ConfigUsuarioNome = UsarCLS.ConfigUsuarioNomeOriginal

            VoltaUsuarioLogado = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Makes the provisional user the current one. The Provisorio fields must be filled outside
    ''' this module before the call.
    ''' </summary>
    Public Function UsuarioTrocaLogado() As Boolean
        UsuarioTrocaLogado = False
        Try
            UsarCLS.ConfigUsuarioCodigo = UsarCLS.ConfigUsuarioCodigoProvisorio
            UsarCLS.ConfigUsuarioNome = UsarCLS.ConfigUsuarioNomeProvisorio

            UsuarioTrocaLogado = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' RotinaErro names this routine for MontaMsgErro and MontaInsertErro if the launch throws.
    ''' </summary>
    Public Function TelaConfiguracoesGeral() As Boolean
        TelaConfiguracoesGeral = False
        UsarCLS.RotinaErro = "TelaConfiguracoesGeral"
        Try

            ' Wait True with timeout -1 blocks this thread until the external configuration
            ' program exits.
            Shell("C:\Ms\MisterChefNet\Configuracoes.exe", AppWinStyle.NormalFocus, True, -1)

            TelaConfiguracoesGeral = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Saves the user first. When the logged user lacks the access right, it asks for a password
    ''' and acts as the provisional user, then shows the search form and restores the saved user.
    ''' </summary>
    Public Function TelaProcuraCartaoPortaria() As Boolean
        TelaProcuraCartaoPortaria = False
        UsarCLS.RotinaErro = "TelaProcuraCartoesPortaria"
        Try
            If Not UsuarioArmazenaLogado() Then
                TelaProcuraCartaoPortaria = False
                Exit Function
            End If

            ' The password and user swap are needed only when this access check fails. Otherwise
            ' the form opens under the current user.
            If Not UsarCLS.ChecaDireitoAcesso("PROCURA CARTÕES PORTARIA", UsarCLS.ConfigUsuarioCodigo, Nothing, "0", "0", "0", "1") Then
                If Not TelaPassword(False, "PROCURA CARTÕES PORTARIA", "Visualizar", True) Then
                    TelaProcuraCartaoPortaria = False
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then
                    TelaProcuraCartaoPortaria = False
                    Exit Function
                End If
            End If

            FRM_Procura_Cartao.ShowDialog()

            ' The restore runs on both the right-granted and password paths, so the saved user is
            ' current again afterwards.
            If Not VoltaUsuarioLogado() Then
                TelaProcuraCartaoPortaria = False
                Exit Function
            End If

            TelaProcuraCartaoPortaria = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies subitem 6 of the first selected row into the module-level arzNumeroInteiroTransfere,
    ''' which later stages read. It returns True only when that text is numeric and any password
    ''' required by configuration was given.
    ''' </summary>
    Public Function TransfereProdutoA(ByVal Controle As System.Windows.Forms.ListView) As Boolean
        Dim ContadorAux As Integer

        TransfereProdutoA = False

        Try

            ' Cleared first so a value from a previous call cannot survive when no row is
            ' selected.
            arzNumeroInteiroTransfere = Nullo

            If Controle.Items.Count = 0 Then

                TransfereProdutoA = False

                Exit Function

            End If

            For ContadorAux = 0 To Controle.Items.Count - 1

                If Controle.Items.Item(ContadorAux).Selected Then

                    ' Index 6 is read directly, so a row with fewer than seven subitems throws and
                    ' ends in the message box. Exit For keeps only the first selected row.
                    arzNumeroInteiroTransfere = Controle.Items.Item(ContadorAux).SubItems(6).Text.ToString

                    Exit For

                End If

            Next ContadorAux

            If Not IsNumeric(arzNumeroInteiroTransfere) Then

                TransfereProdutoA = False

                Exit Function

            End If

            If UsarCLS.Config_Vendas_Pedir_Senha_Transferencia_Item Then

                If Not TelaPassword(False, "TRANSFERÊNCIA DE ITEM", "Visualizar", True) Then

                    TransfereProdutoA = False

                    Exit Function

                End If

            End If

            TransfereProdutoA = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' When ComVLD is True, it checks the destination and jumps to Avisos with a code from 1 to 4
    ''' on failure. Next it updates the ECF if configured, then delegates the database work to
    ''' TransfereProdutoC. Exibe chooses between a message box and setting MENSAGEM_ERRO for callers
    ''' without a screen.
    ''' </summary>
    Public Function TransfereProdutoB(ByVal OrigemNumero As String, ByVal NumeroDestino As String, ByVal ItemNumero As String, ByVal ConnR As String, ByVal Exibe As Boolean, ByVal Periodo As String, ByVal Usuario As String, ByVal Loja As String, ByVal dtCaixa As String, ByVal Caixa As String, ByVal dtHora As String, ByVal WEB As Boolean, ByVal UF As String, ByVal TelaTP As String, ByVal ConnL As String, ByVal ComVLD As Boolean) As Boolean
        Dim ExibeAVISO As Double

        TransfereProdutoB = False

        Try

            ' With ComVLD False, every destination check is skipped, so the caller must already
            ' have validated the destination.
            If ComVLD = True Then

                If NumeroDestino = "" Then
                    ExibeAVISO = 1
                    GoTo Avisos
                End If

                If CDbl2(NumeroDestino) = 0 Then
                    ExibeAVISO = 2
                    GoTo Avisos
                End If

                ' The comparison is numeric, so an origin of "05" and a destination of "5" count
                ' as equal and give code 3.
                If CDbl2(OrigemNumero) = CDbl2(NumeroDestino) Then
                    ExibeAVISO = 3
                    GoTo Avisos
                End If

                ' This failure exits without an Avisos code, so neither a message nor
                ' MENSAGEM_ERRO is produced here.
                If Not UsarCLS.ValidaNumeroMC(NumeroDestino, True, TelaTP) Then

                    TransfereProdutoB = False

                    Exit Function

                End If

                ' A grouped destination is replaced by the number returned in Retorno1, so the
                ' item goes to that number instead of the one typed.
                If Trim(UsarCLS.ValidaNumeroAgrupada(ConnR, NumeroDestino)) <> "" Then
                    NumeroDestino = UsarCLS.Retorno1
                    FrmEvento()             'Aqui pode ser colocado mensagem de erro, pois o destino encontra-se agrupado, e o número que foi guardado no cartão é o negócio principal
                End If

                ' Runs after the group redirect, so the closed check applies to the number that
                ' will actually receive the item.
                If UsarCLS.ValidaNumeroFechado(ConnR, NumeroDestino) Then
                    ExibeAVISO = 4
                    GoTo Avisos
                End If
            End If

            ' The ECF transfer happens before any database change, so an ECF failure stops the
            ' transfer with the tables untouched. It runs only with restaurant ECF on, the special
            ' regime off and UsandoECF set.
            If UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Vendas_Regime_Especial = False Then
                If UsarCLS.UsandoECF Then
                    If Not UsarECF.TransfereMesaItemECFRestaurante(UsarCLS.Config_Perifericos_Modelo_ECF, OrigemNumero, NumeroDestino, UsarCLS.ConfigLoja, ItemNumero, False, Nullo) Then
                        TransfereProdutoB = False
                        Exit Function
                    End If
                End If
            End If

            If TransfereProdutoC(ConnR, OrigemNumero, NumeroDestino, ItemNumero, Periodo, Usuario, Loja, dtCaixa, Caixa, dtHora, WEB, UF, ConnL) Then

                TransfereProdutoB = True

            Else

                TransfereProdutoB = False

            End If

            ' Keeps the success and failure results of TransfereProdutoC from falling into the
            ' Avisos block.
            Exit Function

' Reached only through GoTo with codes 1 to 4 in this method. Every MENSAGEM_ERRO text is padded
' with spaces to 16 characters, for example "Bloqueado !" plus five spaces.
Avisos:

            ' MENSAGENS DE ERRO DO TRANSFERE PRODUTO B

            Select Case ExibeAVISO
                Case 1

                    If Exibe Then
                        MsgBox("Informe o destino !", vbExclamation, UsarCLS.paf_nome)
                    Else
                        MENSAGEM_ERRO = "Nao permitido ! "
                    End If

                Case 2

                    If Exibe Then
                        MsgBox("Destino inválido !", vbExclamation, UsarCLS.paf_nome)
                    Else
                        MENSAGEM_ERRO = "Nao permitido ! "
                    End If

                Case 3
                    If Exibe Then
                        MsgBox("Transferência inválida, origem igual ao destino !", vbExclamation, UsarCLS.paf_nome)
                    Else
                        MENSAGEM_ERRO = "Bloqueado !     "
                    End If

                Case 4
                    If Exibe Then
                        MsgBox("Transferência inválida, destino fechado !", vbExclamation, UsarCLS.paf_nome)
                    Else
                        MENSAGEM_ERRO = "Ja utilizado!   "
                    End If

                Case 5
                    If Not Exibe Then
                        MENSAGEM_ERRO = "Nao gerado!     "
                    End If

                Case Else

                    If Not Exibe Then
                        MENSAGEM_ERRO = Nullo
                    End If


            End Select


            ' Every path through Avisos returns False, whichever message was chosen.
            TransfereProdutoB = False

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Checks that the destination is open and then branches on UsarCLS.NumeroInteiro. It copies
    ''' the item's rows to the destination one by one and runs Transfere_Item. It then checks the
    ''' origin again and, on the path the closing message calls empty, removes the origin's
    ''' grouping.
    ''' </summary>
    Public Function TransfereProdutoC(ByVal StringConexaoR As String, ByVal OrigemNumero As String, ByVal NumeroDestino As String, ByVal ItemNumero As String, ByVal Periodo As String, ByVal Usuario As String, ByVal Loja As String, ByVal dtCaixa As String, ByVal Caixa As String, ByVal dtHora As String, ByVal TemWEB As Boolean, ByVal UF As String, ByVal StringConexaoL As String) As Boolean
        Dim cmAux As SqlClient.SqlCommand, SQLTransferencia As String
        Dim drAux As SqlClient.SqlDataReader
        Dim cnAux As SqlClient.SqlConnection

        TransfereProdutoC = False

        Try

            If Not UsarCLS.ValidaNumeroAberto(StringConexaoR, NumeroDestino) Then
                TransfereProdutoC = False
                Exit Function
            End If

            ' The branch reads NumeroInteiro as left after the ValidaNumeroAberto call. At zero a
            ' new Numero Sequencia is fetched; otherwise the origin item is moved to counter 9999,
            ' and ItemNumero follows so the select below finds the row under that counter.
            If CDbl2(UsarCLS.NumeroInteiro) = 0 Then

                If Not UsarCLS.ProcuraCampos1("Numero Sequencia", StringConexaoR, "Execute Vendas_Inserir_Produto_Seleciona_Sequencia", TemWEB) Then
                    TransfereProdutoC = False
                    Exit Function
                End If

                UsarCLS.NumeroSequencia = UsarCLS.Retorno1

            Else

                If Not UsarCLS.ItemContadorUpdateUm(StringConexaoR, OrigemNumero, ItemNumero, "9999", "0") Then
                    TransfereProdutoC = False
                    Exit Function
                End If

                ItemNumero = "9999"

            End If

            cnAux = New SqlClient.SqlConnection(StringConexaoR)

            ' The origin and the item counter pass through CrtNumero. Only rows with that exact
            ' counter are read.
            cmAux = New SqlClient.SqlCommand("SELECT [Código Produto], [Quantidade], [Preço], [Numero Sequencia], [Nome Produto] FROM [Movimentação] WHERE [Mesa] = " & CrtNumero(OrigemNumero) & " AND [Contador Inteiros] = " & CrtNumero(ItemNumero) & " ORDER BY [Contador Inteiros]", cnAux)

            cnAux.Open()

            drAux = cmAux.ExecuteReader

            While drAux.Read

                ' Rows with a null product, quantity, price or sequence are skipped. Nome Produto
                ' is passed without a null check.
                If Not IsDBNull(drAux("Código Produto")) And Not IsDBNull(drAux("Quantidade")) And Not IsDBNull(drAux("Preço")) And Not IsDBNull(drAux("Numero Sequencia")) Then

                    ' The first failed insert returns False at once, and the Finally block closes
                    ' the reader and the connection.
                    If Not UsarCLS.TransferenciaInsertProduto(StringConexaoR, OrigemNumero, NumeroDestino, drAux("Código Produto"), drAux("Quantidade"), drAux("Preço"), dtHora, Periodo, Usuario, Loja, True, dtCaixa, Caixa, drAux("Numero Sequencia"), TemWEB, UF, StringConexaoL, drAux("Nome Produto"), False) Then

                        TransfereProdutoC = False

                        Exit Function

                    End If

                End If

            End While

            SQLTransferencia = "Execute Transfere_Item "

            SQLTransferencia = SQLTransferencia & UsarCLS.C_numCampo(OrigemNumero, False)
            SQLTransferencia = SQLTransferencia & "," & UsarCLS.C_numCampo(NumeroDestino, False)
            SQLTransferencia = SQLTransferencia & "," & UsarCLS.C_numCampo(ItemNumero, False)
            ' The fourth argument is NumeroInteiro plus one; for example, a NumeroInteiro of 3
            ' passes 4.
            SQLTransferencia = SQLTransferencia & "," & UsarCLS.C_numCampo(CStr(C_dblCampo(UsarCLS.NumeroInteiro) + 1), False)
            SQLTransferencia = SQLTransferencia & "," & UsarCLS.C_numCampo(UsarCLS.NumeroSequencia, False)

            If Not UsarCLS.QueryExecuteBD(StringConexaoR, SQLTransferencia, TemWEB) Then

                TransfereProdutoC = False

                Exit Function

            End If

            ' The origin is checked again after the move. A nonzero NumeroInteiro ends here with
            ' True, and the zero path is the one the message below describes as having no product
            ' left at the origin.
            If Not UsarCLS.ValidaNumeroAberto(StringConexaoR, OrigemNumero) Then
                TransfereProdutoC = False
                Exit Function
            End If

            If CDbl2(UsarCLS.NumeroInteiro) <> 0 Then

                TransfereProdutoC = True

                Exit Function

            End If

            ' An origin that is not part of a grouping is finished, and only grouped origins reach
            ' NumeroGroupDeleta.
            If Not UsarCLS.ValidaNumeroAgrupamento(StringConexaoR, OrigemNumero, False) Then

                TransfereProdutoC = True

                Exit Function

            End If

            If Not UsarCLS.NumeroGroupDeleta(OrigemNumero, StringConexaoR, False) Then

                TransfereProdutoC = False

                Exit Function

            End If

            MsgBox("Nenhum produto sobrou na origem, o agrupamento foi desfeito !", vbInformation, UsarCLS.paf_nome)

            TransfereProdutoC = True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            ' Finally also runs on the Exit Function paths inside Try, so the reader and the
            ' connection are closed on every return.
            If Not drAux Is Nothing Then drAux.Close()
            If Not cnAux Is Nothing Then cnAux.Close()

        End Try

    End Function

    ''' <summary>
    ''' Copies the EnvioCaixa.mdb template to a name unique to the store, register, opening day,
    ''' closing and period, and fills it with the register and client tables. It zips the copy,
    ''' optionally queues the zip in Pendentes and deletes the unzipped copy. Any step that fails
    ''' returns False.
    ''' </summary>
    Public Function GerarEnvioCaixa(ByVal Controle As Object, ByVal Loja As String, ByVal Caixa As String, ByVal dtAbertura As String, ByVal Fechamento As String, ByVal Periodo As String) As Boolean
        Dim ArquivoEnvioCaixa As String, Origem As String, Destino As String, NomeArquivoZIP As String
        Dim DiretorioEnviados As String, DiretorioPendentes As String

        GerarEnvioCaixa = False

        Try

            If Not UsarCLS.VerificaDiretorioFechamento() Then
                GerarEnvioCaixa = False
                Exit Function
            End If

            ' A missing template in Fechamentos is restored from the Original folder. When both
            ' are missing, the function returns False.
            If Not File.Exists("C:\Ms\MisterChefNet\Dados\Fechamentos\EnvioCaixa.mdb") Then
                If File.Exists("C:\Ms\MisterChefNet\Dados\Original\EnvioCaixa.mdb") Then
                    File.Copy("C:\Ms\MisterChefNet\Dados\Original\EnvioCaixa.mdb", "C:\Ms\MisterChefNet\Dados\Fechamentos\EnvioCaixa.mdb")
                Else
                    MsgBox("O arquivo base de envio de caixa não existe, reinstale o sistema para que este seja criado !", vbCritical, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            ' The name follows LJ<loja>CX<caixa>DT<day><month><year>No<fechamento>Per<periodo>,
            ' with widths 5, 3, 2, 2, 4, 4 and 2 passed to crtNumeroFixo. The same base serves the
            ' .zip and the .mdb.
            ArquivoEnvioCaixa = "LJ" & UsarCLS.crtNumeroFixo(Loja, 5, 0)
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & "CX" & UsarCLS.crtNumeroFixo(Caixa, 3, 0)
            ' CDate parses dtAbertura with the current culture; text it cannot parse throws and
            ' ends in the message box.
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & "DT" & UsarCLS.crtNumeroFixo(CDate(dtAbertura).Day, 2, 0)
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & UsarCLS.crtNumeroFixo(CDate(dtAbertura).Month, 2, 0)
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & UsarCLS.crtNumeroFixo(CDate(dtAbertura).Year, 4, 0)
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & "No" & UsarCLS.crtNumeroFixo(Fechamento, 4, 0)
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & "Per" & UsarCLS.crtNumeroFixo(Periodo, 2, 0)

            NomeArquivoZIP = ArquivoEnvioCaixa & ".zip"
            ArquivoEnvioCaixa = ArquivoEnvioCaixa & ".mdb"

            Destino = "C:\Ms\MisterChefNet\Dados\Fechamentos\"
            DiretorioPendentes = "C:\Ms\MisterChefNet\Dados\Fechamentos\Pendentes\"
            DiretorioEnviados = "C:\Ms\MisterChefNet\Dados\Fechamentos\Enviados\"

            'Copia o envio de caixa para o computador local
            If File.Exists(DiretorioPendentes & ArquivoEnvioCaixa) Then
                File.Delete(DiretorioPendentes & ArquivoEnvioCaixa)
            End If
            ' Same-named files are removed from Pendentes, Enviados and Fechamentos because the
            ' two-argument File.Copy below throws when the target already exists.
            If File.Exists(DiretorioEnviados & ArquivoEnvioCaixa) Then
                File.Delete(DiretorioEnviados & ArquivoEnvioCaixa)
            End If
            If File.Exists(Destino & ArquivoEnvioCaixa) Then
                File.Delete(Destino & ArquivoEnvioCaixa)
            End If
            If File.Exists(Destino & "EnvioCaixa.mdb") Then
                File.Copy(Destino & "EnvioCaixa.mdb", Destino & ArquivoEnvioCaixa)
            Else
                MsgBox("Arquivo base para o fechamento de caixa nao encontrado !", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Deleta a Conexão caso Exista
            If UsarCLS.CampoRetornoINI("Rede MDB", "Novo", "1", UsarCLS.arqConfig) = "0" Then
                ' The three link steps (remove old, create new, final removal) run only when the
                ' Rede MDB/Novo INI value reads "0".
                UsarCLS.linkedDelete(ArquivoEnvioCaixa, UsarCLS.ConexaoMDB, False)
            End If

            ' Cria um novo elo entre o  Bco Dados  e o EnvioCaixa
            If UsarCLS.CampoRetornoINI("Rede MDB", "Novo", "1", UsarCLS.arqConfig) = "0" Then

                If UsarCLS.linkedMdbInsert(UsarCLS.ConexaoMDB, ArquivoEnvioCaixa, Destino & ArquivoEnvioCaixa) = False Then

                    GerarEnvioCaixa = False

                    Exit Function

                End If

            End If

            ' The register tables and then the client tables are written through the named file,
            ' both keyed by Fechamento.
            If Not UsarCLS.TabelasCaixaInsertALL(Fechamento, ArquivoEnvioCaixa, True, UsarCLS.CaixaNumero, UsarCLS.ConexaoMDB, UsarCLS.ConexaoDados, UsarCLS.ConfigCxUnificado) Then

                GerarEnvioCaixa = False

                Exit Function

            End If

            If Not UsarCLS.TabelasClientesInsert(UsarCLS.ConexaoMDB, UsarCLS.ConexaoDados, Fechamento, ArquivoEnvioCaixa, True) Then

                GerarEnvioCaixa = False

                Exit Function

            End If

            'PARA COLOCAR SENHA MANUAL, mudar o parâmetro na chamada de cima,
            'No arquivo FuncoesPAF , vamos alterar a chamada do " ZipaArquivo " criado
            'nessa rotina temos um parâmetro de senha de compactação do arquivo,
            'este passa a Variável Senha em um programa de encriptação e criptografação
            'do PowerPacker , neste local alteramos a senha " Criptografada " que contem
            'hoje a senha numérica para uma senha alfanumérica diretamente no código fonte,
            'basta alterar esta senha caso o cliente solicite , pois verificando o Cod Fonte
            '', pois este é o único local que esta passagem de parâmetro ocorre.           

            If Not ZipaArquivo(Controle, Destino, NomeArquivoZIP, Destino, ArquivoEnvioCaixa, CStr(ConfigSenhaZip)) Then

                GerarEnvioCaixa = False
                Exit Function

            End If

            ' With FTP sending on, a copy of the zip is placed in Pendentes and the original stays
            ' in Fechamentos.
            If UsarCLS.Config_Caixa_Fechamento_Arquivo_FTP = True Then
                If File.Exists(DiretorioPendentes & NomeArquivoZIP) Then
                    File.Delete(DiretorioPendentes & NomeArquivoZIP)
                End If
                File.Copy(Destino & NomeArquivoZIP, DiretorioPendentes & NomeArquivoZIP)
            End If

            If UsarCLS.CampoRetornoINI("Rede MDB", "Novo", "1", UsarCLS.arqConfig) = "0" Then

                ' Deleta a conexao EnvioCaixa com o Bco Dados
                UsarCLS.linkedDelete(ArquivoEnvioCaixa, UsarCLS.ConexaoMDB, False)

            End If

            ' Only the unzipped .mdb is deleted, so the zip remains in Fechamentos.
            If File.Exists(Destino & ArquivoEnvioCaixa) Then

                File.Delete(Destino & ArquivoEnvioCaixa)

            End If

            GerarEnvioCaixa = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Directory.CreateDirectory also creates any missing parent folders. Errors are shown in a
    ''' message box and not raised to the caller.
    ''' </summary>
    Public Sub VerificaDiretorio(ByVal Caminho As String)
        Try

            If Not Directory.Exists(Caminho) Then

                Directory.CreateDirectory(Caminho)

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs Comando through RetornaDataSet and writes the result as XML to Caminho &amp; NomeArq.
    ''' Caminho must end with a separator, since the two are joined as-is; for example, "C:\Bkp\"
    ''' &amp; "a.xml". Any failure leaves the default False.
    ''' </summary>
    Public Function BackupBDSegurancaEmXML(ByVal Caminho As String, ByVal NomeArq As String, ByVal Comando As String) As Boolean
        Try

            ' This calls UsarCLS.VerificaDiretorio, not the Sub of the same name in this module.
            If Not UsarCLS.VerificaDiretorio(Caminho) Then

                MsgBox("Erro ao efetuar backup dos dados", vbCritical, UsarCLS.paf_nome)
                Exit Function

            End If

            Dim DataSetTemp As DataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)
            ' WriteXml creates the file, or overwrites one already at that path.
            DataSetTemp.WriteXml(Caminho & NomeArq)

            If Not DataSetTemp Is Nothing Then
                DataSetTemp.Dispose()
            End If

            BackupBDSegurancaEmXML = True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)

        End Try
    End Function

#End Region

#Region " BAIRROS "

    ''' <summary>
    ''' Wraps the bairros dialog in paired save and restore steps for the user, the TemWEB flag and
    ''' the store. The three access flags become the form's Inserir, Gravar and Excluir.
    ''' </summary>
    Public Function TelaCadastroBairros(ByVal PedeSenha As Boolean, ByVal WebS As Boolean) As Boolean
        TelaCadastroBairros = False
        UsarCLS.RotinaErro = "TelaCadastroClientes"
        Try
            If Not UsuarioArmazenaLogado() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            ' With PedeSenha, the access check below runs against the provisional user who gave
            ' the password.
            If PedeSenha Then
                If Not TelaPassword(False, "CADASTRO DE BAIRROS", "Visualizar", True) Then
                    TelaCadastroBairros = False
                    Exit Function
                End If
                If Not UsuarioTrocaLogado() Then
                    TelaCadastroBairros = False
                    Exit Function
                End If
            End If

            ' On denial the saved user is restored and the function returns False.
            If Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE BAIRROS", UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                Exit Function
            End If

            ' Paired with VoltaTemOriginalWEB after the dialog, around the change of
            ' UsarCLS.TemWEB to WebS.
            If Not ValorTemOriginalWEB() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            UsarCLS.TemWEB = WebS

            ' TrocaLojaPadrao is called on both sides of the dialog.
            If Not TrocaLojaPadrao() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            Dim FRM_Cadastro_Bairros As New FRM_Cadastro_Bairros()

            ' DIREITOS para o frmBairros
            FRM_Cadastro_Bairros.Inserir = CBool(UsarCLS.Retorno1)
            FRM_Cadastro_Bairros.Gravar = CBool(UsarCLS.Retorno2)
            FRM_Cadastro_Bairros.Excluir = CBool(UsarCLS.Retorno3)

            FRM_Cadastro_Bairros.ShowDialog()

            If Not TrocaLojaPadrao() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            If Not VoltaTemOriginalWEB() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            If Not VoltaUsuarioLogado() Then
                TelaCadastroBairros = False
                Exit Function
            End If

            TelaCadastroBairros = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

End Module
