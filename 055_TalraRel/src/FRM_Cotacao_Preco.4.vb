' Manages up to four supplier slots on a price quotation grid. Each slot is a checkbox, a supplier
' combo box and a GridView2 column. Switching a slot on loads the combo from the Fornecedores
' table, shows its column at the right end of the grid and titles it with the chosen supplier;
' switching it off empties the combo and hides the column. Slot changes and every new combo
' selection end in AtualizaDatasetFornecedores, which rebuilds the shared DataSet_Fornecedores and
' DataTable_Fornecedores fields feeding RepositoryItemLookUpEdit1 from the checked slots.
' RecalculaLinhasLojas fills the Valor column from a store column and a supplier column, and
' AtualizaTotaisGrade refreshes the summaries.
Imports Microsoft.Win32
Imports vb = Microsoft.VisualBasic
Imports ClassesMisterChefNet


Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


#Region "Habilita controles 2,3,4"
    ''' <summary>
    ''' Shows or hides supplier slot 2. If the combo cannot be filled, or the table has no supplier,
    ''' the checkbox is cleared and the method leaves early, skipping the lookup refresh at the end.
    ''' Otherwise both branches finish by rebuilding the lookup table from whichever slots are now
    ''' checked.
    ''' </summary>
    Private Sub HabilitaFornecedor2()
        Try
            If chkFornecedor2.Checked = True Then
                ' A False result means the combo could not be loaded, so the slot is switched back
                ' off.
                If PreencheComboBox(cbFornecedor2, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores  order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") = False Then
                    chkFornecedor2.Checked = False
                    Exit Sub
                End If
                If cbFornecedor2.Items.Count = 0 Then
                    ' An empty Fornecedores table leaves nothing to pick, so the user is told and
                    ' the slot reverts to unchecked.
                    FuncoesDados.MontaMsgBox("Nenhum fornecedor cadastrado!", 1, UsarCLS.paf_nome)
                    chkFornecedor2.Checked = False
                    Exit Sub
                End If
                cbFornecedor2.Enabled = True
                ColFornecedor2.Visible = True
                ' VisibleColumns.Count + 1 is beyond the last visible position, so the column
                ' lands after all others; with 5 visible columns it is given index 6.
                ColFornecedor2.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ' The title is copied from the combo's current text here and is updated again by
                ' the combo's SelectedIndexChanged handler whenever the selection changes.
                ColFornecedor2.Caption = cbFornecedor2.Text
                cbFornecedor2.SelectedIndex = 0
            Else
                ' Detaching the data source empties the list; AtualizaDatasetFornecedores reads
                ' only checked slots, so this supplier drops out of the lookup table.
                cbFornecedor2.DataSource = Nothing
                cbFornecedor2.Enabled = False
                ColFornecedor2.Visible = False
                ColFornecedor2.Caption = "Forn 1"
            End If

            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When HabilitaFornecedor3 clears the checkbox itself after a failed load, this handler fires
    ''' again and runs the unchecked branch, which hides the column and refreshes the lookup table.
    ''' </summary>
    Private Sub chkFornecedor3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor3.CheckedChanged
        Try
            HabilitaFornecedor3()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as HabilitaFornecedor2, applied to cbFornecedor3 and ColFornecedor3.
    ''' </summary>
    Private Sub HabilitaFornecedor3()
        Try
            If chkFornecedor3.Checked = True Then
                If PreencheComboBox(cbFornecedor3, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores  order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") = False Then
                    chkFornecedor3.Checked = False
                    Exit Sub
                End If
                If cbFornecedor3.Items.Count = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum fornecedor cadastrado!", 1, UsarCLS.paf_nome)
                    chkFornecedor3.Checked = False
                    Exit Sub
                End If
                cbFornecedor3.Enabled = True
                ColFornecedor3.Visible = True
                ColFornecedor3.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ColFornecedor3.Caption = cbFornecedor3.Text
                cbFornecedor3.SelectedIndex = 0
            Else
                cbFornecedor3.DataSource = Nothing
                cbFornecedor3.Enabled = False
                ColFornecedor3.Visible = False
                ColFornecedor3.Caption = "Forn 1"
            End If

            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Routes slot 4 changes to HabilitaFornecedor4, re-entering it when that method unchecks the
    ''' box itself.
    ''' </summary>
    Private Sub chkFornecedor4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor4.CheckedChanged
        Try
            HabilitaFornecedor4()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same steps as HabilitaFornecedor2, applied to cbFornecedor4 and ColFornecedor4.
    ''' </summary>
    Private Sub HabilitaFornecedor4()
        Try
            If chkFornecedor4.Checked = True Then
                If PreencheComboBox(cbFornecedor4, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores  order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") = False Then
                    chkFornecedor4.Checked = False
                    Exit Sub
                End If
                If cbFornecedor4.Items.Count = 0 Then
                    FuncoesDados.MontaMsgBox("Nenhum fornecedor cadastrado!", 1, UsarCLS.paf_nome)
                    chkFornecedor4.Checked = False
                    Exit Sub
                End If
                cbFornecedor4.Enabled = True
                ColFornecedor4.Visible = True
                ColFornecedor4.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ColFornecedor4.Caption = cbFornecedor4.Text
                cbFornecedor4.SelectedIndex = 0
            Else
                cbFornecedor4.DataSource = Nothing
                cbFornecedor4.Enabled = False
                ColFornecedor4.Visible = False
                ColFornecedor4.Caption = "Forn 1"
            End If

            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try

    End Sub

#End Region



#Region "Seleciona Fornecedor"

    ''' <summary>
    ''' Moves combo 1 off any supplier already selected in combos 2, 3 or 4 by stepping its
    ''' selection one place forward. The checks run in that order, so each later check compares the
    ''' value left by the earlier ones. When the list is too short to step, the user is warned and
    ''' slot 1 is unchecked instead.
    ''' </summary>
    Private Sub EscolheFornecedor1()
        Try
            If cbFornecedor1.SelectedValue = cbFornecedor2.SelectedValue Then
                ' With a single item, stepping forward would land on the same supplier again.
                If cbFornecedor1.Items.Count > 1 Then
                    ' Wraps to the start: with 5 items and SelectedIndex 4, (4 + 1) Mod 5 = 0
                    ' selects the first supplier. The change raises SelectedIndexChanged, which
                    ' retitles column 1 and rebuilds the lookup table.
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else

                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, UsarCLS.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If

            If cbFornecedor1.SelectedValue = cbFornecedor3.SelectedValue Then
                ' The item threshold rises by one per other slot compared so far: more than 1,
                ' then 2, then 3.
                If cbFornecedor1.Items.Count > 2 Then
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If

            If cbFornecedor1.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor1.Items.Count > 3 Then
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same stepping rule as EscolheFornecedor1 for combo 2, compared against combos 1, 3 and 4 in
    ''' that order.
    ''' </summary>
    Private Sub EscolheFornecedor2()
        Try
            If cbFornecedor2.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor2.Items.Count > 1 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, UsarCLS.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If

            If cbFornecedor2.SelectedValue = cbFornecedor3.SelectedValue Then
                If cbFornecedor2.Items.Count > 2 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If
            If cbFornecedor2.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor2.Items.Count > 3 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same stepping rule for combo 3, compared against combos 1, 2 and 4.
    ''' </summary>
    Private Sub EscolheFornecedor3()
        Try
            If cbFornecedor3.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor3.Items.Count > 1 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, UsarCLS.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If

            If cbFornecedor3.SelectedValue = cbFornecedor2.SelectedValue Then
                If cbFornecedor3.Items.Count > 2 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If
            If cbFornecedor3.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor3.Items.Count > 3 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same stepping rule for combo 4, compared against combos 1, 2 and 3.
    ''' </summary>
    Private Sub EscolheFornecedor4()
        Try
            If cbFornecedor4.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor4.Items.Count > 1 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else

                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, UsarCLS.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If

            If cbFornecedor4.SelectedValue = cbFornecedor2.SelectedValue Then
                If cbFornecedor4.Items.Count > 2 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If
            If cbFornecedor4.SelectedValue = cbFornecedor3.SelectedValue Then
                If cbFornecedor4.Items.Count > 3 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, UsarCLS.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Lista Fornecedores"

    ''' <summary>
    ''' Reloads each checked combo with only the suppliers whose code is not selected in any of the
    ''' other three combos. Combos are refilled in order 1 to 4, and each query reads the others'
    ''' SelectedValue at that moment, so a combo refilled earlier already contributes its new
    ''' selection to the later queries. The PreencheComboBox result is not checked here.
    ''' </summary>
    Private Sub ListaFornecedores()
        Try
            Dim StrFornedor As String
            If chkFornecedor1.Checked = True Then
                StrFornedor = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                ' The other selections are read whether or not their slots are checked, and each
                ' becomes a quoted literal through TextoSql.
                StrFornedor = StrFornedor + "WHERE [Código Fornecedor] NOT IN ('" & TextoSql(cbFornecedor2.SelectedValue) & "','" & TextoSql(cbFornecedor3.SelectedValue) & "','" & TextoSql(cbFornecedor4.SelectedValue) & "')"
                FuncoesDados.PreencheComboBox(cbFornecedor1, StrFornedor, "Nome Fornecedor", "Código Fornecedor")
            End If
            If chkFornecedor2.Checked = True Then
                StrFornedor = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                StrFornedor = StrFornedor + "WHERE [Código Fornecedor] NOT IN ('" & TextoSql(cbFornecedor1.SelectedValue) & "','" & TextoSql(cbFornecedor3.SelectedValue) & "','" & TextoSql(cbFornecedor4.SelectedValue) & "')"
                FuncoesDados.PreencheComboBox(cbFornecedor2, StrFornedor, "Nome Fornecedor", "Código Fornecedor")
            End If

            If chkFornecedor3.Checked = True Then
                StrFornedor = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                StrFornedor = StrFornedor + "WHERE [Código Fornecedor] NOT IN ('" & TextoSql(cbFornecedor1.SelectedValue) & "','" & TextoSql(cbFornecedor2.SelectedValue) & "','" & TextoSql(cbFornecedor4.SelectedValue) & "')"
                FuncoesDados.PreencheComboBox(cbFornecedor3, StrFornedor, "Nome Fornecedor", "Código Fornecedor")
            End If
            If chkFornecedor4.Checked = True Then
                StrFornedor = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                StrFornedor = StrFornedor + "WHERE [Código Fornecedor] NOT IN ('" & TextoSql(cbFornecedor1.SelectedValue) & "','" & TextoSql(cbFornecedor2.SelectedValue) & "','" & TextoSql(cbFornecedor3.SelectedValue) & "')"
                FuncoesDados.PreencheComboBox(cbFornecedor4, StrFornedor, "Nome Fornecedor", "Código Fornecedor")
            End If



        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns any value into text for a SQL string literal: concatenating with "" turns Nothing into
    ''' an empty string, and each apostrophe is doubled, so a'b is written as a''b.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As Object) As String
        Return Replace("" & Valor, "'", "''")
    End Function

#End Region

#Region "Combos Itens de pedidos"
    ''' <summary>
    ''' Rebuilds the supplier list behind RepositoryItemLookUpEdit1 from scratch. New DataSet and
    ''' DataTable objects replace the ones held in the form's fields. A first row with code "0" and
    ''' an empty name is added, then one row for each checked slot whose combo shows a name. With
    ''' slots 1 and 3 checked on codes 12 and 40, the table holds rows 0, 12 and 40 in that order.
    ''' </summary>
    Private Sub AtualizaDatasetFornecedores()





        ' Names the routine for error reports; AdicionaFornecedor appends to it, so it is reset
        ' here on every rebuild.
        UsarCLS.RotinaErro = "AtualizaDatasetFornecedores"

        Try


            ' New objects on every call, so rows from an earlier rebuild never carry over into the
            ' lookup.
            DataSet_Fornecedores = New DataSet
            DataTable_Fornecedores = New DataTable

            'Limpando datatable e dataset pois tem muitos objetos.  necessario pois meu datatable 
            'e temporario somente para adicionar itens ao repository maior
            DataSet_Fornecedores.Tables.Clear()

            'Verticais
            DataTable_Fornecedores.TableName = "Tabela"
            ' These names must match the ones AdicionaFornecedor writes and the DisplayMember set
            ' below.
            DataTable_Fornecedores.Columns.Add("Código Fornecedor")
            DataTable_Fornecedores.Columns.Add("Fornecedor")


            Dim FornecedorAdicionado As Boolean
            FornecedorAdicionado = False

            ' Added before any slot is read, so the table always has this row first.
            AdicionaFornecedor("0", "")
            FornecedorAdicionado = True


            '_________________________________________________________________________________________________________________________
            If chkFornecedor1.Checked = True Then
                ' A checked slot whose combo text is empty adds no row.
                If cbFornecedor1.Text <> "" Then
                    ' SelectedValue is converted to String on the call, since AdicionaFornecedor
                    ' takes the code as a String.
                    AdicionaFornecedor(cbFornecedor1.SelectedValue, cbFornecedor1.Text)
                    FornecedorAdicionado = True
                End If
            End If

            If chkFornecedor2.Checked = True Then
                If cbFornecedor2.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor2.SelectedValue, cbFornecedor2.Text)
                    FornecedorAdicionado = True
                End If

            End If

            If chkFornecedor3.Checked = True Then
                If cbFornecedor3.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor3.SelectedValue, cbFornecedor3.Text)
                    FornecedorAdicionado = True
                End If
            End If

            If chkFornecedor4.Checked = True Then
                If cbFornecedor4.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor4.SelectedValue, cbFornecedor4.Text)
                    FornecedorAdicionado = True
                End If

            End If

            If FornecedorAdicionado = True Then
                'ADICIONANDO DATATABLE PRONTO AO DATASET
                DataSet_Fornecedores.Tables.Add(Me.DataTable_Fornecedores)

                'Observação1 :soh adiciono o postaga no dataset depois do datatable estar completo
                'Observação2: no meu repositoryitem, o datamember sempre é 0, eu pego o datasource como dataset inteiro, pois desta forma
                'o repositoryitem associa cada datatable corretamente ao seu campo. Como só possui um datatable, sempre será o indice 0
                RepositoryItemLookUpEdit1.DataSource = DataSet_Fornecedores.Tables(0)

                'Observação3: Aqui estas definindo qual campo será mostrado dentro do datatable
                RepositoryItemLookUpEdit1.DisplayMember = "Fornecedor"

            Else

                RepositoryItemLookUpEdit1.DataSource = Nothing

            End If

        Catch ex As Exception
            ' Unlike the silent handlers elsewhere in this file, failures here are shown to the
            ' user and also recorded.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one code and name row to DataTable_Fornecedores through the shared ItemDataRow
    ''' field. It returns True only when the row was added; on failure it reports the error and
    ''' returns False. AtualizaDatasetFornecedores creates the table and both columns before calling
    ''' this, and it ignores the result.
    ''' </summary>
    Private Function AdicionaFornecedor(ByVal CodigoFornecedor As String, ByVal NomeFornecedor As String) As Boolean
        AdicionaFornecedor = False
        ' Accumulates across calls: after two additions in one rebuild it reads
        ' AtualizaDatasetFornecedores_AdicionaFornecedor_AdicionaFornecedor.
        UsarCLS.RotinaErro = UsarCLS.RotinaErro & "_AdicionaFornecedor"
        Try

            ItemDataRow = DataTable_Fornecedores.NewRow
            ItemDataRow("Código Fornecedor") = CodigoFornecedor
            ItemDataRow("Fornecedor") = NomeFornecedor
            DataTable_Fornecedores.Rows.Add(ItemDataRow)

            AdicionaFornecedor = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Keeps column 1's title equal to the chosen supplier name and rebuilds the lookup table so
    ''' the grid offers the new choice.
    ''' </summary>
    Private Sub cbFornecedor1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor1.SelectedIndexChanged
        Try
            ColFornecedor1.Caption = cbFornecedor1.Text

            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same title and lookup refresh for slot 2.
    ''' </summary>
    Private Sub cbFornecedor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor2.SelectedIndexChanged
        Try
            ColFornecedor2.Caption = cbFornecedor2.Text
            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same title and lookup refresh for slot 3.
    ''' </summary>
    Private Sub cbFornecedor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor3.SelectedIndexChanged
        Try
            ColFornecedor3.Caption = cbFornecedor3.Text
            AtualizaDatasetFornecedores()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same title and lookup refresh for slot 4.
    ''' </summary>
    Private Sub cbFornecedor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor4.SelectedIndexChanged
        Try
            ColFornecedor4.Caption = cbFornecedor4.Text
            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes into the Valor column of each data row the product of two cells: the one in the
    ''' column named by LojaEscolhida and the one in the column named by ColunaFornecedor. Both are
    ''' read as display text and converted with CDblMister, so the result depends on how the grid
    ''' formats those cells. With no data rows it returns at once.
    ''' </summary>
    Private Sub RecalculaLinhasLojas(ByVal LojaEscolhida As String, ByVal ColunaFornecedor As String)

        UsarCLS.RotinaErro = "RecalculaLinhasLojas"
        Try
            If GridView2.DataRowCount = 0 Then Exit Sub
            Dim ValorLoja As String
            Dim ValorTotal As Decimal

            ValorTotal = 0
            Dim i As Integer


            ' Handles 0 to DataRowCount - 1 address data rows only, so group rows are not visited.
            For i = 0 To GridView2.DataRowCount - 1
                ValorLoja = GridView2.GetRowCellDisplayText(i, LojaEscolhida)
                ' A blank store cell counts as zero, giving Valor 0 for that row. If CDblMister
                ' reads "3" and "2.50" as 3 and 2.5, Valor becomes 7.5.
                If ValorLoja = "" Then
                    ValorLoja = "0"
                End If
                GridView2.SetRowCellValue(i, "Valor", UsarCLS.CDblMister(ValorLoja) * UsarCLS.CDblMister(GridView2.GetRowCellDisplayText(i, ColunaFornecedor)))

            Next



        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Forces GridView2 to recompute its group and total summaries, for example after Valor cells
    ''' change; any error is swallowed.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception

        End Try
    End Sub


End Class
