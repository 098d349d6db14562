' Maintenance tools for the form: importing street and postal-code rows from an Access file into
' the CEP table, importing clients from a dBase Brclient.dbf file, setting the next closing-file
' number a store's register expects, and setting an ECF printer's line-feed count. The import
' routines run on the UI thread, so they keep refreshing btnAguarde's text with
' Application.DoEvents to show progress. Each routine validates its input and asks for
' confirmation before it changes data, then reports through MontaMsgBoxLocal. The Boolean routines
' return False on any early exit or exception.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Configuracoes.Config
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports System.ServiceProcess
Imports System.Net.Mail
Imports Controles.Imagens
Imports System.Data.Odbc
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Funcoes_Seguranca
Imports System.Data.OleDb
Imports ClassesSelleRioNet.Classe_Mensagem_Sistema
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.Conversoes
Imports System.Drawing.Drawing2D
Imports Util.Cls_CriptoGrafia
Imports ClassesSelleRioNet.Funcoes_Arquivos

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True after a full import, and also when the file dialog returns a blank path, since
    ''' that path skips straight to Retorno = True.
    ''' </summary>
    Private Function ImportaRuaCEP() As Boolean
        Dim Retorno As Boolean = False

        ' Set only after the linked server is created, so the Finally block knows which link to
        ' drop; it stays Nothing if the run stops earlier.
        Dim Ultimo_Arquivo_Linked_Criado As String = Nothing
        Try

            Dim caminho As String

            caminho = ProcuraArquivoSalvar("CEP", "C:\Ms\SelleRioNet\Dados", "Microsoft Office Access (*.mdb)|*.mdb")

            If Trim(caminho) <> "" Then

                Dim FIL As New FileInfo(caminho)

                ' The extension is uppercased before the comparison, so ".mdb" and ".Mdb" both
                ' pass.
                If UCase(FIL.Extension) <> ".MDB" Then
                    MontaMsgBoxLocal("Esse arquivo não é um banco de dados em access !", 2, "Ferramentas.net")
                    Exit Function
                End If


                ' DoEvents lets the button repaint before the long synchronous steps that follow.
                btnAguarde.Visible = True
                Application.DoEvents()

                ' The backup runs before anything is deleted, so a failed backup stops the run
                ' with the CEP table untouched.
                If BackupDataBase("Importacao de CEP") = False Then
                    MontaMsgBoxLocal("Erro ao fazer backup do banco SELLERIONET !", 3, "Ferramentas.net")
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, criando link com arquivo..."
                Application.DoEvents()

                ' Drops any leftover link with the same name first, so the insert below does not
                ' collide. Errors are ignored because usually no such link exists. This call uses
                ' ConexaoMDB, while the insert uses ConexaoDados.
                Try
                    LinkedServer.linkedDelete(FIL.Name, ConexaoMDB, False)
                Catch ex As Exception
                End Try


                ' The link is named after the file, e.g. "CEP.mdb". A failed insert returns False
                ' and shows no message.
                If LinkedServer.linkedMdbInsert(ConexaoDados, FIL.Name, FIL.FullName) = True Then

                    Ultimo_Arquivo_Linked_Criado = FIL.Name

                Else
                    Retorno = False
                    Exit Function
                End If


                btnAguarde.Text = "Aguarde, carregando dados do arquivo..."
                Application.DoEvents()

                ' The result is either a field list from the Access CEP table or the literal text
                ' "não encontrou a tabela".
                Dim Associacao_Campos As String = ComCLS.PreparaCamposInsertAccess(FIL.FullName, "CEP")

                If Associacao_Campos = "não encontrou a tabela" Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui uma tabela chamada [CEP] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "BAIRRO") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [BAIRRO] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "CEP") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [CEP] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "NOME_RUA") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [NOME_RUA] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "CIDADE") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [CIDADE] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "TIPO") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [TIPO] !", 2, "Ferramentas.net")
                    Exit Function
                ElseIf InStr(Associacao_Campos.ToUpper(), "UF") = 0 Then
                    MontaMsgBoxLocal("Erro: esse banco de dados não possui um campo chamado [UF] !", 2, "Ferramentas.net")
                    Exit Function
                End If

                btnAguarde.Text = "Aguarde, limpando tabela de CEP..."
                Application.DoEvents()
                ' CEP is emptied only after the source table and its columns pass the checks above.
                If DBUtil.QueryExecuteBD(ConexaoDados, "DELETE FROM CEP", False, True, False) = False Then
                    Retorno = False
                    Exit Function
                End If


                Dim SQL As String

                ' Rows are read in postal-code order, so they are inserted in that order too.
                SQL = "SELECT * FROM CEP ORDER BY [CEP]"

                Dim SQL_Conecta As String
                ' The Jet 4.0 provider reads the .mdb file directly, separately from the linked
                ' server created above.
                SQL_Conecta = "Provider=Microsoft.jet.oledb.4.0;Data Source=" + FIL.FullName

                Dim DataSet_Importa As New System.Data.DataSet

                DataSet_Importa = ComCLS.RetornaDataSetAccess(SQL_Conecta, SQL)

                ' One SqlConnection is opened and reused for every insert, and the inner Finally
                ' closes it. If an insert throws, the outer Catch takes over; the CEP table has
                ' already been emptied and holds only the rows inserted so far.
                Dim Conexao_Importa As New SqlClient.SqlConnection(ConexaoDados)

                Conexao_Importa.Open()

                Try
                For i = 0 To DataSet_Importa.Tables(0).Rows.Count - 1

                    Try
                        ' For the first of 500 rows this shows "Importando registro 1 de 500". A
                        ' failure to update the label is ignored.
                        btnAguarde.Text = "Importando registro " & i + 1 & " de " & DataSet_Importa.Tables(0).Rows.Count
                    Catch ex As Exception
                    End Try

                    Try
                        Application.DoEvents()
                    Catch ex As Exception
                    End Try

                    ' The target table is qualified with the database name in Config.BancoDados.
                    ' Each value is quoted by C_Texto and concatenated into the SQL text.
                    SQL = "INSERT INTO [" + Config.BancoDados + "].[dbo].[CEP] "
                    SQL = SQL & vbTab & " ([BAIRRO],"
                    SQL = SQL & vbTab & " [CEP],"
                    SQL = SQL & vbTab & " [NOME_RUA],"
                    SQL = SQL & vbTab & " [CIDADE],"
                    SQL = SQL & vbTab & " [TIPO],"
                    SQL = SQL & vbTab & " [UF],"
                    SQL = SQL & vbTab & " [Taxa de Entrega],"
                    SQL = SQL & vbTab & " [Observação],"
                    SQL = SQL & vbTab & " [Operador],"
                    SQL = SQL & vbTab & " [Atualizado]) "
                    SQL = SQL & "VALUES "

                    ' A DBNull source value becomes an empty string '' rather than SQL NULL. The
                    ' same applies to all six columns read from the file.
                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("BAIRRO")) Then
                        SQL = SQL & vbTab & "('',"
                    Else
                        SQL += vbTab & "(" + C_Texto(DataSet_Importa.Tables(0).Rows(i)("BAIRRO")) & ","
                    End If

                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("CEP")) Then
                        SQL += vbTab & " '',"
                    Else
                        SQL += vbTab & " " + C_Texto(DataSet_Importa.Tables(0).Rows(i)("CEP")) & ","
                    End If

                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("NOME_RUA")) Then
                        SQL += vbTab & " '',"
                    Else
                        SQL += vbTab & " " + C_Texto(DataSet_Importa.Tables(0).Rows(i)("NOME_RUA")) & ","
                    End If

                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("CIDADE")) Then
                        SQL += vbTab & " '',"
                    Else
                        SQL += vbTab & " " + C_Texto(DataSet_Importa.Tables(0).Rows(i)("CIDADE")) & ","
                    End If

                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("TIPO")) Then
                        SQL += vbTab & " '',"
                    Else
                        SQL += vbTab & " " + C_Texto(DataSet_Importa.Tables(0).Rows(i)("TIPO")) & ","
                    End If

                    If IsDBNull(DataSet_Importa.Tables(0).Rows(i)("UF")) Then
                        SQL += vbTab & " '',"
                    Else
                        SQL += vbTab & " " + C_Texto(DataSet_Importa.Tables(0).Rows(i)("UF")) & ","
                    End If

                    ' The source file has no values for the last four columns, so they are fixed:
                    ' Taxa de Entrega 0, Observação '', Operador 'FERRAMENTAS', Atualizado 0.
                    SQL += vbTab & " 0,"
                    SQL += vbTab & " '',"
                    SQL += vbTab & " 'FERRAMENTAS',"
                    SQL += vbTab & " 0)"


                    Using CMD_Importa As New SqlCommand(SQL, Conexao_Importa)
                        CMD_Importa.ExecuteNonQuery()
                    End Using

                Next

                Finally
                Try
                    ' Errors on closing are swallowed, so they cannot replace an exception already
                    ' raised by the loop.
                    Conexao_Importa.Close()
                Catch ex As Exception
                End Try
                End Try

                btnAguarde.Visible = False
                Application.DoEvents()
                MontaMsgBoxLocal("CEP importado com sucesso !", 1, "Ferramentas.net")

            End If


            Retorno = True


        Catch ex As Exception
            ' Any exception is shown to the user, and Retorno stays False.
            MsgBox(ex.Message)

        Finally

            Try
                ' Runs on every path, including the early Exit Function calls. When no link was
                ' created, the name is Nothing and any resulting error is swallowed.
                LinkedServer.linkedDelete(Ultimo_Arquivo_Linked_Criado, ConexaoMDB, False)
            Catch ex As Exception
            End Try

            btnAguarde.Visible = False

        End Try

        Return Retorno


    End Function

    ''' <summary>
    ''' Replaces the local Clientes table with rows from a dBase Brclient.dbf file, calling the
    ''' Clientes_Inserir_Registro procedure once per row that has a phone number. It then clears the
    ''' Novo flag on every client and, when Config_Geral_CIB is on, blanks address and fee columns
    ''' on every client.
    ''' </summary>
    Private Function ImportaClientesColibriDOS() As Boolean
        Dim Retorno As Boolean = False


        Try

            ' The import runs only after two confirmations, and a No from either stops it before
            ' anything is changed.
            If MontaMsgBoxLocal("Importar os Clientes do Colibri DOS?", 4, "Ferramentas.net") = MsgBoxResult.No Then
                Return False
            End If

            If MontaMsgBoxLocal("Essa rotina apaga os Clientes que já estão cadastrados!" + Chr(13) + "Continuar assim mesmo?", 5, "Ferramentas.net") = MsgBoxResult.No Then
                Return False
            End If


            Dim Path_Clientes As String

            ' The counter is declared as String. VB converts it on each addition, so "0" + 1 is
            ' stored back as "1".
            Dim Cont_Total_Clientes As String = 0

            Me.Cursor = Cursors.WaitCursor

            btnAguarde.Visible = True

            Application.DoEvents()

            ' The dialog reopens until the chosen path contains "brclient.dbf" in any letter case.
            ' A blank path leaves the function; the Finally block still hides the button and
            ' restores the cursor.
            Do

                Path_Clientes = ProcuraArquivoSalvar("Brclient.dbf", "C:\MS\SelleRioNet\", "Bancos DBase (*.dbf)|*.dbf")

                Try

                    If Path_Clientes = "" Then Exit Function


                    If InStr(UCase(Path_Clientes), UCase("brclient.dbf")) = 0 Then
                        MsgBox("Escolha um arquivo Brclient.dbf", MsgBoxStyle.Exclamation, "Ferramentas")
                        Continue Do
                    End If

                    ' The Jet dBase provider takes the folder as Data Source and the file as the
                    ' table, so the file name is stripped. For example,
                    ' "c:\ms\sellerionet\brclient.dbf" becomes "C:\MS\SELLERIONET". Uppercasing
                    ' first makes the Replace match regardless of case.
                    Path_Clientes = UCase(Path_Clientes)

                    Path_Clientes = Replace(Path_Clientes, "\BRCLIENT.DBF", "")

                    Exit Do

                Catch ex As Exception
                    ' An exception while checking the path leaves the loop and keeps the path as
                    ' it is.
                    Exit Do
                End Try

            Loop

            Dim SQL_Conexao_Cliente As String


            SQL_Conexao_Cliente = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Path_Clientes + ";Extended Properties=dBase III"


            ' Every existing client is deleted before the source file is opened. If the open or
            ' read fails, the table stays empty.
            If DBUtil.QueryExecuteBD(ConexaoDadosLocal, "DELETE FROM [Clientes]", False, True, False) = False Then
                Retorno = False
                Exit Function
            End If


            Dim Conexao_Cliente As New System.Data.OleDb.OleDbConnection(SQL_Conexao_Cliente)

            ' With the dBase provider, the file name serves as the table name.
            Dim Command_Cliente As New System.Data.OleDb.OleDbCommand("Select * from BRClient.DBF ", Conexao_Cliente)

            Dim leader As OleDbDataReader = Nothing

            Try

            Conexao_Cliente.Open()

            leader = Command_Cliente.ExecuteReader()

            While leader.Read()

                ' The arguments are positional, so their order must match the procedure's
                ' parameter list. Adding or dropping a value shifts every argument after it.
                Dim SQL As String = "Execute Clientes_Inserir_Registro "


                ' Only rows with a non-null Fone are inserted and counted. Rows without one are
                ' skipped, but the progress text is still refreshed for them.
                If IsDBNull(leader("Fone")) = False Then

                    If IsDBNull(leader("Nome")) = False Then            'Campo1
                        SQL += C_Texto(leader("Nome"))
                    Else
                        SQL += C_Texto("")
                    End If

                    SQL += "," & C_Texto("FERRAMENTAS")                 'Campo2

                    If IsDBNull(leader("ENDERECO")) = False Then        'Campo3
                        SQL += "," & C_Texto(leader("ENDERECO"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    SQL += "," & C_Texto("")                            'Campo4

                    If IsDBNull(leader("CIDADE")) = False Then          'Campo5
                        SQL += "," & C_Texto(leader("CIDADE"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    If IsDBNull(leader("ESTADO")) = False Then          'Campo6
                        SQL += "," & C_Texto(leader("ESTADO"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    If IsDBNull(leader("CEP")) = False Then             'Campo7
                        SQL += "," & C_Texto(leader("CEP"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    SQL += "," & C_Texto("")                            'Campo8

                    If IsDBNull(leader("Fone")) = False Then            'Campo9
                        SQL += "," & C_Texto(leader("Fone"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    If IsDBNull(leader("FAX")) = False Then         'Campo10
                        SQL += "," & C_Texto(leader("FAX"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    SQL += "," & C_Texto("")                        'Campo11

                    SQL += "," & C_Texto("")                        'Campo12

                    SQL += "," & C_Texto("")                        'Campo13

                    SQL += "," & C_Texto("")                        'Campo14

                    SQL += "," & C_Texto("")                        'Campo15

                    SQL += "," & crtBooleano(False)                 'Campo16

                    SQL += "," & crtData("")                        'Campo17

                    SQL += "," & crtData("")                        'Campo18

                    SQL += "," & crtBooleano(True)                  'Campo19

                    If IsDBNull(leader("REFERENCIA")) = False Then  'Campo20
                        SQL += "," & C_Texto(leader("REFERENCIA"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    ' Two booleans are passed here in a row. The first is always False; the second
                    ' is True only when SEXO equals "1".
                    SQL += "," & crtBooleano(False)                 'Campo21 Sexo Homem/Mulher

                    If IsDBNull(leader("SEXO")) = False Then
                        If leader("SEXO") = "1" Then
                            SQL += "," & crtBooleano(True)          'Campo21 Feminino 
                        Else
                            SQL += "," & crtBooleano(False)         'Campo21 Masculino 
                        End If
                    Else
                        SQL += "," & crtBooleano(False)             'Campo21 Sexo
                    End If

                    SQL += "," & crtBooleano(True)                  'Campo22

                    SQL += "," & crtNumero(0)                       'Campo23

                    SQL += "," & C_Texto("")                        'Campo24

                    SQL += "," & crtNumero(0)                       'Campo25

                    SQL += "," & crtNumero(0)                       'Campo26

                    ' Each imported client is tagged with the configured store number.
                    SQL += "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)        'Campo27

                    SQL += "," & C_Texto("")                        'Campo28

                    SQL += "," & C_Texto("")

                    ' Each client gets a freshly generated GUID string.
                    SQL += "," & C_Texto(Guid.NewGuid().ToString())

                    If IsDBNull(leader("Num_Wyse")) = False Then
                        SQL += "," & C_Texto(leader("Num_Wyse"))
                    Else
                        SQL += "," & C_Texto("")
                    End If

                    SQL += "," & C_Texto("")

                    SQL += "," & crtBooleano(False) 'IsentoCreditoUtilizado
                    SQL += "," & crtBooleano(False) 'CreditoUtilizado
                    SQL += "," & C_Texto("") 'Endereço
                    SQL += "," & C_Texto("") 'codigo do endereço
                    SQL += "," & C_Texto("") 'Numero
                    SQL += "," & C_Texto("") 'CodigoCidade
                    SQL += "," & C_Texto("") 'Complemento
                    SQL += "," & crtNumero("") 'TaxaEntrega
                    SQL += "," & crtBooleano(False) 'IsentoTaxaEntrega
                    SQL += "," & crtBooleano(False) 'TemEntrega
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")


                    ' Passed as an unquoted SQL null, unlike the quoted empty strings around it.
                    SQL += ",null" 'DataValidadeTelFixo 

                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")
                    SQL += "," & C_Texto("")

                    Try
                        ' Errors from a single insert are ignored, and the counter is still
                        ' incremented, so the reported total counts rows attempted rather than
                        ' rows actually stored.
                        DBUtil.QueryExecuteBD(ConexaoDadosLocal, SQL, False, True, False)
                    Catch ex As Exception
                    End Try

                    Cont_Total_Clientes = Cont_Total_Clientes + 1

                End If

                btnAguarde.Text = "Total de Clientes: " & Cont_Total_Clientes

                Application.DoEvents()

            End While

            Finally
                ' Closes the reader before its connection, whether the loop finished or threw.
                If leader IsNot Nothing Then leader.Close()
                Conexao_Cliente.Close()
            End Try

            ' Clears Novo on every client in the table, now holding only the imported rows.
            If DBUtil.QueryExecuteBD(ConexaoDadosLocal, "UPDATE [Clientes] SET [Novo] = 0", False, True, False) = False Then
                Retorno = False
                Exit Function
            End If

            ' With Config_Geral_CIB on, address, delivery fee, CEP, city, state and neighborhood
            ' are set to NULL for every client.
            If Config_Geral_CIB = True Then

                btnAguarde.Text = "Config CIB Ativada, Limpando Endereços e Taxas"

                Application.DoEvents()

                If DBUtil.QueryExecuteBD(ConexaoDadosLocal, "Update clientes set " & _
                        "endereço =null,[taxa entrega]=null,cep=null,cidade=null,estado=null,bairro=null", False, True, False) = False Then
                    Retorno = False
                    Exit Function
                End If


            End If

            Me.Cursor = Cursors.Default

            MontaMsgBoxLocal(Cont_Total_Clientes & " Cliente(s) importado(s) com sucesso!", 1, "Ferramentas.net")

            If Config_Geral_CIB = True Then
                MontaMsgBoxLocal("Endereços e taxas zerados com sucesso!", 1, "Ferramentas.net")
            End If


            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            btnAguarde.Visible = False
            ' Puts the button's default text back so the next tool starts with the standard wait
            ' message.
            btnAguarde.Text = "Executando processo, aguarde..."
            Application.DoEvents()
            Me.Cursor = Cursors.Default
        End Try

        Return Retorno

    End Function


    ''' <summary>
    ''' Asks for a store (only with a multi-store license), a register number and the next
    ''' closing-file number. It then stores that number minus one through CaixaMaximoUpdate. Any
    ''' Cancel, zero entry or No answer returns False.
    ''' </summary>
    Private Function AjustaNumeroFechamento() As Boolean
        Dim Retorno As Boolean = False

        Try


            If Licenca_Multilojas = False Then

                ' Without a multi-store license, the configured store is placed in arzLoja(1), the
                ' slot that the confirmation message and the update below read.
                arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja

            Else

                If MontaMsgBoxLocal("Escolha a loja que deseja ajustar a numeração !", 7, "Ferramentas.net") = MsgBoxResult.Cancel Then Exit Function

                If TelaEscolheLoja() = False Then Exit Function

            End If

            If MontaMsgBoxLocal("Escolha o caixa que deseja ajustar a numeração !", 7, "Ferramentas.net") = MsgBoxResult.Cancel Then Exit Function

            Dim CaixaOK As String
            CaixaOK = Nothing

            ' After a True return, VarRetorno holds the number typed in the selector.
            If TelaSeletorValor(Controles.TextoNumerico.TipoFormatacao.Decimal0) = True Then CaixaOK = VarRetorno Else Exit Function

            ' Zero is rejected both for the register and for the closing number below.
            If CDbl2(CaixaOK) = 0 Then
                MontaMsgBoxLocal("Caixa zero não é aceito !", 2, "Ferramentas.net")
                Exit Function
            End If

            Dim Fechamento As String
            Fechamento = Nothing

            If MontaMsgBoxLocal("Agora informe o número do próximo arquivo de fechamento do caixa " & CaixaOK & " a ser importado !", 7, "Ferramentas.net") = MsgBoxResult.Cancel Then Exit Function

            If TelaSeletorValor(Controles.TextoNumerico.TipoFormatacao.Decimal0) = True Then Fechamento = VarRetorno Else Exit Function

            If CDbl2(Fechamento) = 0 Then
                MontaMsgBoxLocal("Zero não é aceito !", 2, "Ferramentas.net")
                Exit Function
            End If

            ' 7 is the numeric value of MsgBoxResult.No, so answering No stops here.
            If MontaMsgBoxLocal("Ajustar o caixa " & CaixaOK & _
                                " da loja " & arzLoja(1).Numero & " para receber o" & _
                                " fechamento de número " & Fechamento & " ?", 5, "Ferramentas.net") = 7 Then Exit Function

            ' One is subtracted from the entered number. Entering 150 stores 149, so the next
            ' closing file accepted for that register is 150.
            If ComCLS.CaixaMaximoUpdate(Config.ConexaoDados, arzLoja(1).Numero, CaixaOK, (CDbl2(Fechamento) - 1), False) = True Then
                MontaMsgBoxLocal("Ajuste realizado com sucesso !", 1, "Ferramentas.net")
            Else
                Exit Function
            End If


            Retorno = True

        Catch ex As Exception
            ' On an exception the message is shown and Retorno stays False.
            MsgBox(ex.Message)
        End Try
        Return Retorno

    End Function

    ''' <summary>
    ''' The printer model is fixed to "BEMATECH" here. Any exception escaping ConfiguraLinhaECF is
    ''' swallowed.
    ''' </summary>
    Private Sub PbMenuECFConfiguraAvancoLinhaBematech_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ConfiguraLinhaECF("BEMATECH")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the line count from an input box and confirms it with the user. It then passes CInt of
    ''' the answer and the model name to UsarECF.ConfiguraAvancoLinha. A False result from that call
    ''' shows no message; exceptions are shown with MsgBox.
    ''' </summary>
    Private Sub ConfiguraLinhaECF(ByVal Modelo As String)
        Try

            If ComCLS.TelaInputBoxPadrao("Quantidade de linhas de avanço ?", "ECF", 12, 99) = False Then
                Exit Sub
            End If

            If MontaMsgBoxLocal("Configurar o numero de linhas de avanço para " & ComCLS.RespostaInputBox & " ?", 4, "Ferramentas.net") = MsgBoxResult.No Then Exit Sub

            ' Success is reported only when the printer call returns True. The user is asked to
            ' print a receipt to check the result.
            If UsarECF.ConfiguraAvancoLinha(Modelo, CInt(ComCLS.RespostaInputBox)) = True Then
                MontaMsgBoxLocal("Operação realizada com sucesso, verifique o resultado emitindo um cupom no ECF !", 1, "Ferramentas.net")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
