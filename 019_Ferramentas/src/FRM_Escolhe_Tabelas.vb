' Lets the user pick tables of the local SQL Server database in a checkbox grid and passes the
' names they tick on to the shared TabelaEscolhida list. On load, PageLoad calls
' ModoCarregamentoGrade. That method builds an in-memory table with a Boolean Marcar column and a
' String NAME column, fills it from sysobjects and binds it to the grid. Any failure during this
' makes PageLoad return False, and the form then closes. The menu buttons tick or untick every
' row. Continua copies the ticked names and closes the form. Escape and btnFim close it through
' CloseFRM, which first calls LimpaArrayTabelas.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Escolhe_Tabelas
    ''' <summary>
    ''' DS_Tabela and DT_Tabela end up as the same grid table: DT_Tabela receives the columns and is
    ''' then added as DS_Tabela.Tables(0), through which rows are added.
    ''' </summary>
    Dim DS_Tabela As DataSet
    Dim DT_Tabela As DataTable
    Dim ItemDataRow As DataRow
    ''' <summary>
    ''' Must be set by the caller before the form loads; the value "Juncao" limits the list to a
    ''' fixed set of table names, and any other value lists every user table.
    ''' </summary>
    Public OpTelaSuporte As String

    Private UsarFuncoesInternet As New ClassesInternet

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the skin assembly before the form's controls are shown.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            ' A False result covers both a failed query and a failed row insert, and in either
            ' case the form is closed instead of showing an empty or partial grid.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False

        Try

            ' Sets the program and form context first, so the error helpers called in the catch
            ' blocks below run with these values already set.
            ClasseFuncoesGerais.FormularioProgramaErro = "Seletor de Tabelas do BD"
            ClasseFuncoesGerais.ExeProgramaErro = "Ferramentas.exe"

            If Not ModoCarregamentoGrade() Then
                PageLoad = False
                Exit Function
            End If

            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            Cursor = Cursors.WaitCursor

            DS_Tabela = New DataSet
            DT_Tabela = New DataTable

            ' The columns must exist on DT_Tabela before it joins the DataSet, because
            ' AdicionaItemLista addresses it as Tables(0) and writes to both column names.
            DS_Tabela.Tables.Clear()
            DT_Tabela.TableName = "Pedido"

            AdicionaColuna("Marcar", 4)
            AdicionaColuna("NAME", 2)
            DS_Tabela.Tables.Add(DT_Tabela)

            Dim sSQL As String

            ' In sysobjects, type 'U' selects user tables only; the comparison is case sensitive,
            ' so "juncao" falls into the Else branch and lists all tables.
            If OpTelaSuporte = "Juncao" Then
                sSQL = "SELECT NAME FROM sysobjects WHERE type='U' AND NAME IN ("
                sSQL = sSQL + "'Caixa',"
                sSQL = sSQL + "'Cartões Crédito',"
                sSQL = sSQL + "'Cartões Ocorrencias',"
                sSQL = sSQL + "'Cartões Pagos',"
                sSQL = sSQL + "'CEP',"
                sSQL = sSQL + "'Clientes',"
                sSQL = sSQL + "'Comissões',"
                sSQL = sSQL + "'Composições',"
                sSQL = sSQL + "'Conciliação de Caixa',"
                sSQL = sSQL + "'Conta Corrente Assinada',"
                sSQL = sSQL + "'Contas a Pagar',"
                sSQL = sSQL + "'Contas Canceladas',"
                sSQL = sSQL + "'Contas Financeiras',"
                sSQL = sSQL + "'Contas Reimpressas',"
                sSQL = sSQL + "'Contra Vales Emitidos',"
                sSQL = sSQL + "'Cotação Lojas',"
                sSQL = sSQL + "'Cupons Cancelados',"
                sSQL = sSQL + "'Descontos',"
                sSQL = sSQL + "'Diferenças de Caixa',"
                sSQL = sSQL + "'Estoque',"
                sSQL = sSQL + "'Estoque Auxiliar',"
                sSQL = sSQL + "'Estoque Cadastro',"
                sSQL = sSQL + "'Estoque Terminais',"
                sSQL = sSQL + "'Folha_Inventario',"
                sSQL = sSQL + "'Folha_Inventario_Log',"
                sSQL = sSQL + "'Formas de Pagamento',"
                sSQL = sSQL + "'Funcionários',"
                sSQL = sSQL + "'Funcionários Acesso',"
                sSQL = sSQL + "'Grupo Subgrupo',"
                sSQL = sSQL + "'Inventario',"
                sSQL = sSQL + "'Liberação',"
                sSQL = sSQL + "'Livro Caixa',"
                sSQL = sSQL + "'Modo Preparo',"
                sSQL = sSQL + "'Pedidos Cancelados',"
                sSQL = sSQL + "'Pedidos Compras',"
                sSQL = sSQL + "'Pedidos Compras Entregues',"
                sSQL = sSQL + "'Penduras',"
                sSQL = sSQL + "'Plano de Contas',"
                sSQL = sSQL + "'Produto',"
                sSQL = sSQL + "'Produto Composições',"
                sSQL = sSQL + "'Produto Marketing',"
                sSQL = sSQL + "'Recebimentos',"
                sSQL = sSQL + "'Tickets',"
                sSQL = sSQL + "'Fornecedores',"
                sSQL = sSQL + "'Observações'"

                ' The closing parenthesis must follow the last name, which is why 'Observações'
                ' has no trailing comma.
                sSQL = sSQL + ") ORDER BY NAME"
            Else
                sSQL = "SELECT NAME FROM sysobjects WHERE type='U' ORDER BY NAME"
            End If

            Dim DTS_Tabelas_BD As DataSet
            DTS_Tabelas_BD = New DataSet
            DTS_Tabelas_BD = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, sSQL, False, True)

            Dim Ind As Integer
            ' Each returned name becomes an unticked row; an empty result leaves the grid empty
            ' but still counts as success.
            For Ind = 0 To DTS_Tabelas_BD.Tables(0).Rows.Count - 1
                ' Stops at the first row that fails to add, and the grid is then never bound.
                If AdicionaItemLista(False, DTS_Tabelas_BD.Tables(0).Rows(Ind).Item("NAME")) = False Then
                    ModoCarregamentoGrade = False
                    Exit Function
                End If
            Next

            'comando para vincular o DataTable criado ao objeto DataGrid.
            GridControlLojas.DataSource = DS_Tabela.Tables(0)

            Cursor = Cursors.Default
            ModoCarregamentoGrade = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tipo codes: 1 Decimal, 2 String, 3 DateTime, 4 Boolean; any other code leaves the column
    ''' with DataColumn's default String type. A duplicate column name throws, which is reported and
    ''' returns False.
    ''' </summary>
    Private Function AdicionaColuna(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AdicionaColuna = False
        Try
            Dim DataColuna As DataColumn
            DataColuna = New DataColumn
            DataColuna.ColumnName = Coluna

            Select Case Tipo
                Case 1 : DataColuna.DataType = Type.GetType("System.Decimal")
                Case 2 : DataColuna.DataType = Type.GetType("System.String")
                Case 3 : DataColuna.DataType = Type.GetType("System.DateTime")
                Case 4 : DataColuna.DataType = Type.GetType("System.Boolean")
            End Select

            DT_Tabela.Columns.Add(DataColuna)
            AdicionaColuna = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function AdicionaItemLista(ByVal Checkado As Boolean, ByVal Tabela As String) As Boolean
        AdicionaItemLista = False
        Try
            'Adiciona linha no DataTable
            ItemDataRow = DS_Tabela.Tables(0).NewRow

            ItemDataRow.Item("Marcar") = Checkado
            ItemDataRow.Item("NAME") = Tabela

            DS_Tabela.Tables(0).Rows.Add(ItemDataRow)

            AdicionaItemLista = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only Escape is acted on; every other key passes through untouched.
            Select Case e.KeyCode
                Case Keys.Escape
                    CloseFRM()
                    e.Handled = False
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike Continua, this closing path runs LimpaArrayTabelas before closing.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            LimpaArrayTabelas()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Counts the ticked rows first, so nothing is written to TabelaEscolhida when no row is
    ''' ticked. In that case a message is shown, the form stays open and the method returns False.
    ''' </summary>
    Private Function Continua() As Boolean
        Continua = False
        Try
            'Rotina para contar quantas Tabelas foram marcadas
            Dim Contador As Integer
            Contador = 0

            Dim Ind As Integer
            For Ind = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(Ind, "Marcar") = True Then
                    Contador = Contador + 1
                End If
            Next Ind

            If Contador = 0 Then
                MontaMsgBoxLocal("Seleciona alguma Tabela !", 2, Config.paf_nome)
                Exit Function
            End If

            'Rotina para instanciar as Tabelas do GridView

            Dim Ind2 As Integer
            ' Indexing into TabelaEscolhida starts at 1. For example, if grid rows 0 and 3 are
            ' ticked, their names go to TabelaEscolhida(1) and TabelaEscolhida(2).
            Ind2 = 1
            For Ind = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(Ind, "Marcar") = True Then

                    ' Reads the displayed text of NAME, which for this String column is the table
                    ' name as loaded.
                    TabelaEscolhida(Ind2).Tabela = GridView5.GetRowCellDisplayText(Ind, "NAME")

                    Ind2 = Ind2 + 1
                End If
            Next Ind

            Me.Close()
            Continua = True
        Catch ex As Exception

        End Try
    End Function

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' Pushes the checkbox value into the bound row at once, so Continua's reads of Marcar
            ' see the tick even while the cell is still being edited.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            ' The returned Boolean is ignored here; on a failed selection the form simply stays
            ' open.
            Continua()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMarcarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            Dim Ind As Integer
            ' DataRowCount covers only the rows the view currently shows, so rows hidden by a grid
            ' filter keep their old tick.
            For Ind = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Ind, "Marcar", True)
            Next Ind

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuDesmarcaTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcaTodas.ItemClick
        Try
            Dim Ind As Integer
            For Ind = 0 To GridView5.DataRowCount - 1
                ' Mirrors the tick-all loop and is likewise limited to the rows the view shows.
                GridView5.SetRowCellValue(Ind, "Marcar", False)
            Next Ind

        Catch ex As Exception

        End Try
    End Sub
End Class
