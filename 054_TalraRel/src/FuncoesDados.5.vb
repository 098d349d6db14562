' Helpers shared by the forms of a Windows Forms front end, working over a SQL Server database
' through the ComCLS and DBUtil helpers and the connection strings in Config. Most functions fill
' combo boxes, lookups and list views from query results, check numeric text, or open a picker
' form and copy its choice into ComCLS.Retorno1 to Retorno8 for the caller to read. AjusteProduto
' applies scheduled stock changes in two passes over the Estoque table, logging each row before
' updating it and driving the shared FRM_pBar progress form. Many routines catch every exception,
' report it and return False rather than rethrowing.
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Web
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports RenroNex
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports System.Data


Partial Module FuncoesDados


#Region "TalraRel"

#Region "Combo"
    ''' <summary>
    ''' Binds the first table of the query result to the combo, reading from the local connection
    ''' when ComCLS.TerminalOffLine is set and from the main one otherwise. Returns True only when
    ''' the whole binding succeeds.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As ComboBox, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean

        PreencheComboBox = False

        Try

            Dim conDados As String

            ' Only this overload checks the offline flag; the other fill routines always use a
            ' fixed connection string.
            If Not ComCLS.TerminalOffLine Then
                conDados = ClassesDraveDex.Configuracoes.Config.ConexaoDados
            Else
                conDados = ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal
            End If


            Controle.DataSource = ComCLS.CarregaGridTotal(conDados, Selecao, Config.TemWEB).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            ' Any failure, such as a bad query or a display or value column missing from the
            ' result, is reported and logged here, and the function returns the False set at its
            ' start.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Same binding as the first overload, but always against Config.ConexaoDados, with an optional
    ''' empty first entry.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As ComboBox, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String, ByVal incluirItemEmBranco As Boolean) As Boolean

        PreencheComboBox = False

        Try

            Dim Tabela As DataTable = ComCLS.CarregaGridTotal(Config.ConexaoDados, Selecao, Config.TemWEB).Tables(0)

            If incluirItemEmBranco Then

                ' The blank row comes from NewRow, so it has the table's schema; any other columns
                ' keep their defaults.
                Dim linhaEmBranco As DataRow = Tabela.NewRow

                linhaEmBranco.Item(ChaveGeralDisplay) = ""
                ' The blank entry gets value 0, so the value column must accept a number; a text
                ' or date column makes this assignment throw, and the function returns False.
                linhaEmBranco.Item(ChaveGeralValor) = 0

                ' Inserting at index 0 makes the blank entry the first item in the list, ahead of
                ' every row the query returned.
                Tabela.Rows.InsertAt(linhaEmBranco, 0)

            End If

            Controle.DataSource = Tabela
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Overload for a DevExpress LookUpEdit, whose binding sits on Controle.Properties rather than
    ''' on the control itself.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As DevExpress.XtraEditors.LookUpEdit,
                                     ByVal Selecao As String,
                                     ByVal ChaveGeralDisplay As String,
                                     ByVal ChaveGeralValor As String) As Boolean

        PreencheComboBox = False

        Try
            Controle.Properties.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, Selecao, Config.TemWEB).Tables(0)
            Controle.Properties.DisplayMember = ChaveGeralDisplay
            Controle.Properties.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Controle is typed Object, so the calls below are late-bound: any control that exposes
    ''' DataSource and DisplayMember works. No ValueMember is set.
    ''' </summary>
    Public Function PreencheComboBoxDislpay(ByVal Controle As Object,
                                     ByVal Selecao As String,
                                     ByVal ChaveGeralDisplay As String) As Boolean

        PreencheComboBoxDislpay = False

        Try
            Controle.DataSource = ComCLS.CarregaGridTotal(Config.ConexaoDados, Selecao, Config.TemWEB).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            PreencheComboBoxDislpay = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Binds like the other overloads but uses ConexaoFuncoesDados and stores the first row's
    ''' Desconto column in the control's Tag.
    ''' </summary>
    Public Function PreencheComboBox_Tag(ByVal Controle As ComboBox, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean

        PreencheComboBox_Tag = False

        Try
            Dim ds As New Data.DataSet
            ds = ComCLS.CarregaGridTotal(ConexaoFuncoesDados, Selecao, Config.TemWEB)
            Controle.DataSource = ds.Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            ' Needs at least one row and a Desconto column; an empty result throws here, after the
            ' DataSource has already been set, and the function returns False.
            Controle.Tag = ds.Tables(0).Rows(0).Item("Desconto")
            PreencheComboBox_Tag = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Late-bound: sets BackColor to white on whatever object is passed; a failure is only shown in
    ''' a message box, not logged.
    ''' </summary>
    Public Function MudaCorFundoTxt(ByVal Obj As Object) As String

        Try
            Obj.BackColor = Color.White

        Catch OBJException2 As Exception
            MsgBox(OBJException2.Message)
        End Try

    End Function

    ''' <summary>
    ''' Writes PreencherCom into the control's Text only when Text is empty, so text the user
    ''' already typed is kept.
    ''' </summary>
    Public Function PreencheComValorPadrao(ByVal Obj As Object, ByVal PreencherCom As String) As String

        Try

            If Obj.Text = "" Then
                Obj.Text = PreencherCom
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Applies scheduled stock changes in two passes: first pending prices whose change date has
    ''' arrived, then pending menu-visibility flags. Each row is logged through ComCLS before its
    ''' Estoque row is updated. Returns True only if both passes finish.
    ''' </summary>
    Public Function AjusteProduto() As Boolean

        AjusteProduto = False

        Dim DataHora As String
        ' Tracks whether the progress form was shown, so the Finally block hides it only in that
        ' case.
        Dim hint As Boolean = False

        ' One timestamp is taken before both passes, so every log row written in this run carries
        ' the same DataHora.
        DataHora = Now

        Try
            Dim Dr As Data.DataSet

            '===================
            'Data e Hora de Alteração do Preço
            '===================
            Dim Controle As Integer = 0

            Dr = New Data.DataSet
            ' Picks rows whose price change date is now or earlier and that still have a Novo
            ' Preço. Ordering by Loja and then product makes the updates run in a stable order.
            Dr = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Atualizacao Preço] <= " & crtData(Now()) & " AND [Novo Preço] IS NOT NULL ORDER BY [Loja], [Código Produto]", Config.TemWEB, True)

            If Dr.Tables(0).Rows.Count <> 0 Then

                hint = True

                FRM_pBar.Text = "  Aguarde...ajustando preço"
                FRM_pBar.pBar.Value = 0
                FRM_pBar.GbProporcao.Text = " Produtos - Preço"

                FRM_pBar.Show()
                FrmEvento()

            End If

            ' With zero rows the loop body never runs and the progress form stays hidden.
            For Controle = 0 To Dr.Tables(0).Rows.Count - 1

                ' Rows missing a product code or store are skipped. They stay pending, so the same
                ' query selects them again on the next run.
                If Not IsDBNull(Dr.Tables(0).Rows(Controle).Item("Código Produto")) And Not IsDBNull(Dr.Tables(0).Rows(Controle).Item("Loja")) Then

                    ' The log insert comes before the update because the update clears Novo Preço;
                    ' the old and new prices are read from this row before that happens. A Preço
                    ' Venda of DBNull makes CStr throw, and the Catch returns False.
                    If Not ComCLS.AjustePrecoInsert(Config.ConexaoDados,
                                                          DataHora,
                                                          CStr(Dr.Tables(0).Rows(Controle).Item("Código Produto")),
                                                          CStr(Dr.Tables(0).Rows(Controle).Item("Loja")),
                                                          CStr(Dr.Tables(0).Rows(Controle).Item("Preço Venda")),
                                                          CStr(Dr.Tables(0).Rows(Controle).Item("Novo Preço")),
                                                          Config.TemWEB) Then
                        ' Returning here stops the run; rows already processed stay updated, and
                        ' the Finally block still hides the progress form.
                        Return False
                    End If

                    ' Copies Novo Preço into Preço Venda and clears both pending columns, which
                    ' takes the row out of the selection on the next run.
                    If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados,
                                                 "UPDATE [Estoque] SET " &
                                                 "[Preço Venda] = [Novo Preço], " &
                                                 "[Atualizacao Preço] = NULL, " &
                                                 "[Novo Preço] = NULL " &
                                                 "WHERE [Código Produto] = " & crtNumero(CStr(Dr.Tables(0).Rows(Controle).Item("Código Produto"))) & " AND [Loja] = " & crtNumero(CStr(Dr.Tables(0).Rows(Controle).Item("Loja"))), Config.TemWEB, True, False) Then
                        Return False
                    End If

                    ' Controle + 1 never exceeds the row count, so this test holds for every row.
                    ' With 4 rows, the third row (Controle 2) sets the bar to CInt(100 * 3 / 4) =
                    ' 75.
                    If ((CDbl(Controle + 1) / CDbl(Dr.Tables(0).Rows.Count)) * 100) <= 100 Then
                        FRM_pBar.pBar.Value = CInt(100 * ((CDbl(Controle + 1)) / CDbl(Dr.Tables(0).Rows.Count)))
                        FrmEvento()
                    End If

                End If

            Next

            If Not IsNothing(Dr) Then
                Dr.Dispose()
            End If

            '===================
            'Produto não Exibir no cardapio e exibir no cardapio
            '===================
            Dr = New Data.DataSet
            ' Second pass: rows whose scheduled menu-visibility change date has arrived, ordered
            ' the same way as the price pass.
            Dr = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Data Atualização Não Exibir no Cardápio] <= " & crtData(Now()) & " ORDER BY [Loja], [Código Produto]", Config.TemWEB, True)

            If Dr.Tables(0).Rows.Count <> 0 Then

                hint = True

                ' The same FRM_pBar instance is reused, so the caption and bar are reset before
                ' this pass starts.
                FRM_pBar.Text = "  Aguarde...ajustando Não Exibir no Cardápio"
                FRM_pBar.pBar.Value = 0
                FRM_pBar.GbProporcao.Text = " Produtos - Não Exibir no Cardápio"

                FRM_pBar.Show()
                FrmEvento()

            End If

            For Controle = 0 To Dr.Tables(0).Rows.Count - 1

                If Not IsDBNull(Dr.Tables(0).Rows(Controle).Item("Código Produto")) And Not IsDBNull(Dr.Tables(0).Rows(Controle).Item("Loja")) Then

                    ' Logs the current flag and the scheduled one before the update overwrites the
                    ' current flag.
                    If Not ComCLS.AjusteNaoExibirnocardapioInsert(Config.ConexaoDados,
                                                                     DataHora,
                                                                     CStr(Dr.Tables(0).Rows(Controle).Item("Código Produto")),
                                                                     CStr(Dr.Tables(0).Rows(Controle).Item("Loja")),
                                                                     CStr(Dr.Tables(0).Rows(Controle).Item("Não Exibir no Cardápio")),
                                                                     CStr(Dr.Tables(0).Rows(Controle).Item("Atualização não Exibir no Cardápio")),
                                                                     Config.TemWEB) Then

                        Return False

                    End If

                    ' Moves the scheduled value into Não Exibir no Cardápio and clears the date,
                    ' so the row is not picked up again.
                    If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados,
                                                 "UPDATE [Estoque] SET " &
                                                 "[Não Exibir no Cardápio] = [Atualização não Exibir no Cardápio], " &
                                                 "[Data Atualização não Exibir no Cardápio] = NULL " &
                                                 "WHERE [Código Produto] = " & crtNumero(CStr(Dr.Tables(0).Rows(Controle).Item("Código Produto"))) & " AND [Loja] = " & crtNumero(CStr(Dr.Tables(0).Rows(Controle).Item("Loja"))), Config.TemWEB, True, False) Then
                        Return False
                    End If

                    If ((CDbl(Controle + 1) / CDbl(Dr.Tables(0).Rows.Count)) * 100) <= 100 Then
                        FRM_pBar.pBar.Value = CInt(100 * ((CDbl(Controle + 1)) / CDbl(Dr.Tables(0).Rows.Count)))
                        FrmEvento()
                    End If

                End If

            Next

            If Not IsNothing(Dr) Then
                Dr.Dispose()
            End If

            AjusteProduto = True
        Catch ex As Exception
            ' Errors in either pass are shown in a message box, and the function returns False.
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early Return False paths, so the progress form
            ' never stays open after a failure.
            If hint Then FRM_pBar.Hide()
        End Try

    End Function


    ''' <summary>
    ''' Adds list-view rows for tables grouped under MesaPrincipal. If MesaAgrupada is given, only
    ''' that one table is added. Otherwise a stored procedure lists the grouped tables and each row
    ''' is added in turn. When ListaSimples is False, each table's consumption details are read
    ''' first.
    ''' </summary>
    Public Function SelecionaListaAgrupados_Agrupamento(ByVal Controle As ListView, ByVal MesaPrincipal As String, ByVal MesaAgrupada As String, ByVal IndiceImagem As Integer, ByVal ListaSimples As Boolean) As Boolean

        SelecionaListaAgrupados_Agrupamento = False
        Dim Conexao As SqlConnection
        Dim Leitor As SqlDataReader
        Dim Comando As SqlCommand

        Try

            Dim PegarProximoItem As Boolean
            PegarProximoItem = True

            ' A given MesaAgrupada means one pass with no reader; Conexao stays Nothing, which the
            ' Finally block allows for.
            If MesaAgrupada <> "" Then
                PegarProximoItem = False
            Else
                Conexao = New SqlConnection(ConexaoFuncoesDados)
                ' MesaPrincipal is formatted by Formata_Numerico_Dados and concatenated into the
                ' Execute text.
                Comando = New SqlCommand("Execute Vendas_Seleciona_Mesa_Agrupada " & Formata_Numerico_Dados(MesaPrincipal), Conexao)

                Conexao.Open()
                Leitor = Comando.ExecuteReader()
            End If

' Loop head reached through GoTo. In reader mode each pass takes the next row's first column as
' the grouped table; when Read returns False, control jumps to Sair and returns True.
Repetir:

            If PegarProximoItem Then

                If Leitor.Read() Then
                    MesaAgrupada = CStr(Leitor.Item(0))
                Else
                    GoTo Sair
                End If

            End If

            If Not ListaSimples Then
                Dim Sql As String = "Execute Vendas_Seleciona_Infos_Cartao_Gerado " & Formata_Numerico_Dados(MesaAgrupada)
                ' Loads five fields into ComCLS.Retorno1 to Retorno5, in this order: male minimum,
                ' female minimum, amount consumed, the Homem flag and the VIP flag. If the lookup
                ' fails the function exits with False, and the Finally block still closes the
                ' connection.
                If Not ComCLS.ProcuraCampos("Valor Consumação Homem", "Valor Consumação Mulher", "Consumido", "Homem", "VIP", "", "", "", "", "", ConexaoFuncoesDados, Sql, False) Then
                    Exit Function
                End If
            Else
                ' Simple lists do not use the details, but clearing the returns keeps values from
                ' an earlier call out of the arguments below.
                ComCLS.ZeraRetornos10()
            End If

            ' Retorno4 and Retorno5 go through CBoolMister to become the sex and VIP flags that
            ' choose which columns the row shows.
            If Not AdicionaListaAgrupados_Agrupamento(Controle, ListaSimples, MesaAgrupada, IndiceImagem, MesaPrincipal, ComCLS.Retorno1, ComCLS.Retorno2, ComCLS.Retorno3, CBoolMister(ComCLS.Retorno4), CBoolMister(ComCLS.Retorno5)) Then
                Return False
            End If

            ' Only reader mode loops; with a given MesaAgrupada the function falls through to Sair
            ' after one row.
            If PegarProximoItem Then
                GoTo Repetir
            End If

Sair:
            Return True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Try
                ' Close errors are swallowed, so they cannot replace the result already set in the
                ' Try block.
                If Conexao IsNot Nothing Then
                    Conexao.Close()
                End If
            Catch ex As Exception

            End Try
        End Try

    End Function

    ''' <summary>
    ''' Builds one list-view row: the grouped table with its image, then the main table. Non-simple
    ''' lists add three more columns: minimum consumption, sex and VIP. The new row is then scrolled
    ''' into view and selected.
    ''' </summary>
    Public Function AdicionaListaAgrupados_Agrupamento(ByVal Controle As ListView, ByVal ListaSimples As Boolean, ByVal MesaAgrupada As String, ByVal IndiceImagem As Integer, ByVal MesaPrincipal As String, ByVal ConsumoMinimoLista_H As String, ByVal ConsumoMinimoLista_M As String, ByVal ValorConsumidoLista As String, ByVal SexoLista As Boolean, ByVal VIPLista As Boolean) As Boolean

        AdicionaListaAgrupados_Agrupamento = False

        Try

            Dim ListItem As ListViewItem = New ListViewItem(MesaAgrupada, IndiceImagem)
            ListItem.SubItems.Add(MesaPrincipal)

            If Not ListaSimples Then

                ' True means Homem, so the male minimum is shown; otherwise the female minimum and
                ' "Mulher". ValorConsumidoLista is not shown.
                If SexoLista Then
                    ListItem.SubItems.Add(FormataPreco(ConsumoMinimoLista_H))
                    ListItem.SubItems.Add("Homem")
                Else
                    ListItem.SubItems.Add(FormataPreco(ConsumoMinimoLista_M))
                    ListItem.SubItems.Add("Mulher")
                End If

                If VIPLista Then
                    ' VIP shows as "X". Others get a single space, so the column still has a
                    ' subitem and every row keeps the same column count.
                    ListItem.SubItems.Add("X")
                Else
                    ListItem.SubItems.Add(" ")
                End If

            End If

            Controle.Items.Add(ListItem)
            ' Scrolls to and selects the newly added last item, so after a batch the last grouped
            ' table added stays visible and selected.
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True
            AdicionaListaAgrupados_Agrupamento = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Quiet check with no message: True only for non-empty numeric text no longer than
    ''' Comprimento, above zero, or zero or above when AceitaZero is set.
    ''' </summary>
    Public Function ChecaTxtNumerico(ByVal texto As String, ByVal Comprimento As Integer, ByVal AceitaZero As Boolean) As Boolean
        Try
            If texto = "" Then
                Return False
            End If

            ' Length counts characters, not digits: "007" passes with Comprimento 3, and "-5" is
            ' two characters.
            If texto.Length > Comprimento Then
                Return False
            End If

            If Not IsNumeric(texto) Then
                Return False
            End If

            If Not AceitaZero Then
                ' Without AceitaZero, "0" and "0,00" are rejected here; with it, only negative
                ' values fail.
                If CDbl(texto) <= 0 Then
                    Return False
                End If
            Else
                If CDbl(texto) < 0 Then
                    Return False
                End If
            End If

            Return True

        Catch Exception1 As Exception
            ' Any conversion error counts as invalid instead of reaching the caller.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same rules as ChecaTxtNumerico, but length, zero and negative failures show a message titled
    ''' with Config.paf_nome. Empty or non-numeric text fails without a message.
    ''' </summary>
    Public Function ChecaTxtNumerico2(ByVal Texto As String, ByVal Comprimento As Integer, Optional ByVal AceitaZero As Boolean = False) As Boolean

        Try
            'se estiver vazio sai da função false
            If Texto = "" Then
                Return False
            End If

            'verifica se passa do máximo permitido definido no cadastro <> comprimento
            If Texto.Length > Comprimento Then
                MsgBox("Número de caracteres maior que o permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                ' Exit Function returns the Boolean default, False, the same result as the Return
                ' False lines.
                Exit Function
            End If

            If Not IsNumeric(Texto) Then
                Return False
            End If

            If Not AceitaZero Then
                If CDbl(Texto) <= 0 Then
                    MsgBox("Zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            Else
                If CDbl(Texto) < 0 Then
                    MsgBox("Não são permitidos valores menores que zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            Return True

        Catch OBJException2 As Exception
            ' After the message the function ends and returns False.
            MsgBox(OBJException2.Message)
        End Try

    End Function

    ''' <summary>
    ''' Opens the item picker for TipoTela and passes the choice back through Controle.Text and
    ''' ComCLS.Retorno1 to Retorno8. Returns True only when something was chosen.
    ''' </summary>
    Public Function TelaEscolheItem(ByVal TipoTela As String, ByVal Controle As Object, Optional ByVal Filtro As String = "", Optional ByVal CriterioMultiloja As Boolean = True, Optional ByVal codigoCliente As String = "", Optional ByVal codigoLojaCliente As String = "") As Boolean

        TelaEscolheItem = False

        Try

            Dim FRM_Busca_Cliente As FRM_Lista_de_Itens_Cadastrados

            ' CriterioMultiloja goes to the form as the string "True" or "False", and the client
            ' code and store are converted to integers through C_numCampo.
            FRM_Busca_Cliente = New FRM_Lista_de_Itens_Cadastrados(TipoTela, CStr(CriterioMultiloja), CInt(C_numCampo(codigoCliente, False)), CInt(C_numCampo(codigoLojaCliente, False)), Filtro)
            ' PageLoad runs before the dialog is shown, and its abrirTela result decides whether
            ' the dialog is shown at all. When it is not shown, TextoSelecionado holds whatever
            ' PageLoad set.
            Call FRM_Busca_Cliente.PageLoad()

            If FRM_Busca_Cliente.abrirTela Then
                FRM_Busca_Cliente.ShowDialog()
            End If

            ' No choice clears all eight returns, so callers never read a previous selection, and
            ' returns False.
            If FRM_Busca_Cliente.TextoSelecionado = "" Then
                ComCLS.Retorno1 = ""
                ComCLS.Retorno2 = ""
                ComCLS.Retorno3 = ""
                ComCLS.Retorno4 = ""
                ComCLS.Retorno5 = ""
                ComCLS.Retorno6 = ""
                ComCLS.Retorno7 = ""
                ComCLS.Retorno8 = ""

                ' Focus goes back to the control only when carregarTela is set and a control was
                ' passed.
                If FRM_Busca_Cliente.carregarTela AndAlso Not IsNothing(Controle) Then
                    Controle.focus()
                End If

                FRM_Busca_Cliente.Dispose()
                Exit Function
            End If


            If FRM_Busca_Cliente.TextoSelecionado <> "" Then

                If Not IsNothing(Controle) Then
                    ' Controle is late-bound, so any object with a Text property can receive the
                    ' first selected value.
                    Controle.Text = FRM_Busca_Cliente.TextoSelecionado

                End If

                ComCLS.Retorno1 = FRM_Busca_Cliente.TextoSelecionado
                ComCLS.Retorno2 = FRM_Busca_Cliente.TextoSelecionado2
                ComCLS.Retorno3 = FRM_Busca_Cliente.TextoSelecionado3
                ComCLS.Retorno4 = FRM_Busca_Cliente.TextoSelecionado4
                ComCLS.Retorno5 = FRM_Busca_Cliente.TextoSelecionado5
                ComCLS.Retorno6 = FRM_Busca_Cliente.TextoSelecionado6
                ComCLS.Retorno7 = FRM_Busca_Cliente.TextoSelecionado7
                ComCLS.Retorno8 = FRM_Busca_Cliente.TextoSelecionado8

                TelaEscolheItem = True
                FRM_Busca_Cliente.Dispose()
                Exit Function
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Outras"

    ''' <summary>
    ''' Shows a message box whose style comes from Botao (1 to 9) and returns the MsgBoxResult as a
    ''' number in text, e.g. "6" for Yes and "7" for No. Any other Botao shows nothing and returns
    ''' Nothing.
    ''' </summary>
    Public Function MontaMsgBox(ByVal Prompt As String, ByVal Botao As Integer, ByVal Titulo As String) As String

        Try
            Dim r As Integer
            ' Processes pending window messages first so the screen repaints before the modal box
            ' opens.
            System.Windows.Forms.Application.DoEvents()

            Select Case Botao

                Case 1
                    r = MsgBox(Prompt, MsgBoxStyle.Information, Titulo)
                    Return CStr(r)

                Case 2
                    r = MsgBox(Prompt, MsgBoxStyle.Exclamation, Titulo)
                    Return CStr(r)

                Case 3
                    r = MsgBox(Prompt, MsgBoxStyle.Critical, Titulo)
                    Return CStr(r)

                Case 4
                    r = MsgBox(Prompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Titulo)
                    Return CStr(r)

                Case 5
                    ' Same Yes/No box as case 4, but DefaultButton2 makes No the default, so
                    ' pressing Enter returns "7".
                    r = MsgBox(Prompt, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Titulo)
                    Return CStr(r)

                Case 6
                    r = MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question, Titulo)
                    Return CStr(r)

                Case 7
                    r = MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Titulo)
                    Return CStr(r)

                Case 8
                    r = MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Titulo)
                    Return CStr(r)

                Case 9
                    r = MsgBox(Prompt, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton3, Titulo)

                    Return CStr(r)

            End Select

        Catch ex As Exception
            ' Errors are reported and logged, and the function returns Nothing.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

End Module
