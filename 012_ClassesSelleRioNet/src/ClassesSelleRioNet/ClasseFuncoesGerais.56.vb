' Brings the inventory sheet tables up to date in two ways. One routine walks each store and
' product and inserts a sheet record for every day missing between the product's last record and
' today, then stores the run date in a config file so a later call on the same day returns at
' once. The other drains the local movement table into the main sheet. Each movement kind is
' flagged, summed per product, date and store (and cost for entries), posted through its update
' routine and then deleted locally. One progress form is shared by every step, and the importer
' check runs between steps.
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Metodos
Imports System.Math
Imports System
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.SqlClient
Imports ClassesSelleRioNet
Imports System.Runtime.InteropServices
Imports ClassesSelleRioNet.classeEntradaProduto
Imports System.Data.OleDb
Imports Classessellerionet.ElroTor

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Returns True both when it has nothing to do and when it finishes, and returns False only
    ''' when an exception is caught. Callers cannot tell a skipped run from a completed one.
    ''' </summary>
    Public Function Folha_Inventario_Update_Geral_Antigo(Optional ByVal cnn As String = "") As Boolean
        Dim dr, dr_Produo As System.Data.DataSet
        Folha_Inventario_Update_Geral_Antigo = False
        Dim FRM_pBar As New FRM_Barra_Proporcao
        Dim codigo_Produto, Loja, sql, Data_Ultima_Folha As String
        Dim i, ii As Integer
        Try
            ' Skipping on FLI happens before the form is shown, which is why the Finally block
            ' closes the form only when FLI is set.
            If Not FLI Then
                Folha_Inventario_Update_Geral_Antigo = True
                Exit Function
            End If
            ' An empty connection string skips the whole update, reported as success.
            If cnn.Trim = "" Then
                Folha_Inventario_Update_Geral_Antigo = True
                Exit Function
            End If
            ' A failed importer check only shows a message and the update carries on; the same
            ' applies at every later check.
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            If Not FLI_Update_Geral Then
                Folha_Inventario_Update_Geral_Antigo = True
                Exit Function
            End If

            ' Falls back to a date in 1900 when the key is missing, so the first run on a machine
            ' always proceeds.
            Data_Ultima_Folha = ReadConfig("Inventario", "Data Ultima Folha Inventario", "01/01/1900", "C:\ms\sellerionet\sellerionet.ini")

            ' Once a run has stored today's date, any later call on the same day exits here
            ' without touching the database.
            If CDate(Util.Data.formato(Data_Ultima_Folha)) = Now.Date Then
                Folha_Inventario_Update_Geral_Antigo = True
                Exit Function
            End If

            FRM_pBar.Text = "  Aguarde...ajustando folha inventário"
            FRM_pBar.pBar.Value = 0
            FRM_pBar.GbProporcao.Text = " Iniciando..."
            FRM_pBar.Show()


            sql = " SELECT "
            sql &= "    DISTINCT([Loja]) 'Loja'"
            sql &= " FROM "
            sql &= "    [Estoque] "
            ' With web mode on, only the configured store is processed; otherwise every distinct
            ' store found in Estoque is processed, in ascending order.
            If Config.TemWEB Then
                sql &= " Where "
                sql &= "    [Loja]= " & Util.Conversoes.Converters.crtNumero(ConfigLoja)
            End If
            sql &= " ORDER BY "
            sql &= "    [Loja] "
            dr = RetornaDataSet(cnn, sql, Config.TemWEB, True)
            For i = 0 To dr.Tables(0).Rows.Count - 1
                If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                    MsgBox("Erro ao validar atividades do importador")
                End If
                Loja = dr.Tables(0).Rows(i)("Loja")
                FRM_pBar.GbProporcao.Text = "  Aguarde...ajustando folha inventário Loja: " + Loja
                Application.DoEvents()
                ' The store value goes straight into the procedure call text through
                ' Util.Numero.banco, so it must be numeric.
                sql = "EXECUTE Folha_Inventario_Seleciona_Produtos " & Util.Numero.banco(Loja)
                ' Disposes the previous store's product list before it is replaced, so only one
                ' product DataSet is held at a time.
                If IsNothing(dr_Produo) = False Then
                    dr_Produo.Dispose()
                End If
                dr_Produo = RetornaDataSet(cnn, sql, Config.TemWEB, True)
                For ii = 0 To dr_Produo.Tables(0).Rows.Count - 1
                    If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                        MsgBox("Erro ao validar atividades do importador")
                    End If
                    codigo_Produto = dr_Produo.Tables(0).Rows(ii)("Código Produto")
                    'verificar a data do ultimo inventário
                    sql = "EXECUTE Folha_Inventario_Seleciona_ultimo_registro " & Util.Numero.banco(codigo_Produto) & "," & Util.Numero.banco(Loja)
                    ' When no last record is found, the product gets a single record for today and
                    ' no back-fill. Otherwise Retorno1, read after CampoOptional succeeds,
                    ' supplies the last recorded date.
                    If CampoOptional(cnn, sql, Config.TemWEB, False, "data") = False Then
                        ' caso não tenha registro , inseri registro no dia de hoje
                        Me.Insere_Registro_Folha_Inventario(Now.Date, codigo_Produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, False, Nothing)
                    Else
                        Dim DataFim As Date = Retorno1
                        ' Fills every day after the last record up to and including today. For
                        ' example, a last record three days ago inserts records for two days ago,
                        ' yesterday and today, in three passes. A last record dated today or later
                        ' inserts nothing.
                        Do While DataFim < Now.Date
                            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                                MsgBox("Erro ao validar atividades do importador")
                            End If
                            DataFim = DateAdd(DateInterval.Day, 1, DataFim)
                            Insere_Registro_Folha_Inventario(DataFim, codigo_Produto, Loja, cnn, "", "", "", "", "", "", "", "", "", "", False, False, Nothing)
                        Loop
                    End If
                    ' The bar shows the share of this store's products done. For example, after
                    ' the 2nd of 4 products the value is 100 * 2 / 4 = 50. It restarts from low
                    ' values for each store.
                    If ((ii + 1) / dr_Produo.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = 100 * ((ii + 1) / dr_Produo.Tables(0).Rows.Count)
                        Application.DoEvents()
                    End If
                Next
            Next
            ' Reached only when every store and product finished without an exception, so a failed
            ' run is retried on the next call.
            WriteConfig("Inventario", "Data Ultima Folha Inventario", Now.Date, "C:\ms\sellerionet\sellerionet.ini")
            Folha_Inventario_Update_Geral_Antigo = True
        Catch ex As Exception
            ' A duplicate-key error means the records were already inserted elsewhere, so today's
            ' date is stored just as on success. The function still returns False from this
            ' branch.
            If InStr(ex.Message, "Cannot insert duplicate key in object") > 0 Then
                'marcar que todas as folha de inventário foram atualizadas
                WriteConfig("Inventario", "Data Ultima Folha Inventario", Now.Date, "C:\ms\sellerionet\sellerionet.ini")
                MsgBox("Folha de Inventário já atualizada por outro computador !", MsgBoxStyle.Information, Config.paf_nome)
            Else

                ' Any other error leaves the stored date unchanged, so the next call repeats the
                ' whole walk.
                MsgBox(ex.Message)
            End If
        Finally
            If FLI Then
                FRM_pBar.Close()
            End If
            FRM_pBar.Dispose()
            FRM_pBar = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Runs the local-to-main copy steps in a fixed order: sales, entries, warehouse issues, waste,
    ''' outgoing and incoming store transfers, then counts. Each step's Boolean result is ignored.
    ''' The shown steps catch their own errors and return False, so a failing step shows its message
    ''' and the sequence continues. True is returned unless something outside the steps throws.
    ''' </summary>
    Public Function CopiaFLI() As Boolean
        Dim FRM_pBar As New FRM_Barra_Proporcao
        Try
            FRM_pBar.Text = "  Aguarde...Ajustando folha inventário Local"
            FRM_pBar.pBar.Value = 0
            FRM_pBar.GbProporcao.Text = " Iniciando..."
            FRM_pBar.Show()
            Dim sql As String
            Dim db As Util.Banco
            ' Turns null inventariado values into 0 in the main sheet before any step runs.
            sql = "Update [folha_Inventario] SET inventariado=0 where inventariado is null"

            db = New Util.Banco(Config.ConexaoDados)
            db.execute(sql)

            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            ' Each step hides the form in its Finally block and shows it again at its start, so
            ' the shared form reappears for the next step.
            CopiaFLI_Venda(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            CopiaFLI_entrada(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            CopiaFLI_Saida_Almoxarifado(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            CopiaFLI_Desperdicio(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If

            CopiaFLI_Saida_Transferencia_Loja(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            CopiaFLI_Entrada_Transferencia_Loja(FRM_pBar)
            If Folha_Inventario_Valida_Importador(FRM_pBar) = False Then
                MsgBox("Erro ao validar atividades do importador")
            End If
            ' The last step is not followed by an importer check.
            CopiaFLI_Inventario(FRM_pBar)
            CopiaFLI = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The form is released here, after all steps, because the steps only hide it.
            FRM_pBar.Hide()
            FRM_pBar.Close()
            FRM_pBar.Dispose()
            FRM_pBar = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Moves summed sales from the local table into the main sheet, one call per product, date and
    ''' store. The local rows are then removed.
    ''' </summary>
    Private Function CopiaFLI_Venda(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_Venda = False

        Try
            Dim codigo_Produto As String
            Dim Data As String
            Dim loja As String
            Dim venda As String
            Dim cmdtext As String

            ' Sales rows still flagged deletar=1 from an earlier step that stopped partway are
            ' picked up by this select as well.
            cmdtext = "Update [folha_Inventario_Local] SET deletar=1 Where venda > 0"

            ' The flag is set before the select runs, so only rows present at this moment are
            ' posted and deleted. Sales rows written to the local table later keep their own
            ' deletar value and wait for a later run.
            Dim db As New Util.Banco(Config.ConexaoDados)
            db.execute(cmdtext)

            FRM_pBar.GbProporcao.Text = "  Aguarde...Selecionando Registros de VENDAS "
            FRM_pBar.Show()

            ' Groups flagged sales so each key is posted once. For example, two local rows for
            ' product 10, store 1, same date, with sales 2 and 3, become one row with Venda 5.
            cmdtext = " SELECT " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja, " & vbCrLf
            cmdtext &= "    SUM(Venda) 'Venda' " & vbCrLf
            cmdtext &= " FROM " & vbCrLf
            cmdtext &= "    [folha_Inventario_Local] " & vbCrLf
            cmdtext &= " WHERE " & vbCrLf
            cmdtext &= "    deletar=1 AND venda > 0 " & vbCrLf
            cmdtext &= " GROUP BY " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja " & vbCrLf
            cmdtext &= " ORDER BY " & vbCrLf
            cmdtext &= "    Loja, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    codigo_produto " & vbCrLf
            db = New Util.Banco(Config.ConexaoDados)

            Dim dr As DataSet = db.ds(cmdtext)
            ' With no flagged rows the step does nothing and still returns True.
            If dr.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dr.Tables(0).Rows.Count - 1
                    Dim r As DataRow = dr.Tables(0).Rows(i)
                    FRM_pBar.GbProporcao.Text = " Ajustando registro (" & i + 1 & ") de (" & dr.Tables(0).Rows.Count & ")..."
                    Application.DoEvents()

                    codigo_Produto = r("codigo_produto")
                    Data = r("data")
                    loja = r("loja")
                    venda = r("venda")
                    ' Posting happens before the delete. If posting throws, the delete for that
                    ' key is skipped, the loop stops, and the rows stay flagged for the next run.
                    Folha_Inventario_Update_Venda(codigo_Produto, venda, Data, loja, False, Config.ConexaoDados, "", "", "")
                    ' Deletes only the rows that were summed: same key, still flagged, with sales
                    ' above zero. Other movement kinds stored in the same table are left alone.
                    cmdtext = " DELETE "
                    cmdtext &= "    folha_Inventario_Local "
                    cmdtext &= " WHERE "
                    cmdtext &= "    codigo_produto= " & Util.Numero.banco(codigo_Produto) & " AND "
                    cmdtext &= "    data= " & Util.Data.banco(Data) & " AND "
                    cmdtext &= "    loja= " & Util.Numero.banco(loja) & " AND "
                    cmdtext &= "    deletar=1 AND venda > 0"

                    db = New Util.Banco(Config.ConexaoDados)
                    db.execute(cmdtext)
                    If ((i + 1) / dr.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = 100 * ((i + 1) / dr.Tables(0).Rows.Count)
                        Application.DoEvents()
                    End If
                Next
            End If
            ' True means the loop reached its end; any exception leaves False and shows its
            ' message instead.
            CopiaFLI_Venda = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The form is hidden rather than closed because CopiaFLI still owns it and the next
            ' step shows it again.
            FRM_pBar.Hide()
        End Try
    End Function
    ''' <summary>
    ''' Same flag, sum, post and delete cycle as the sales step, applied to stock entries and split
    ''' also by cost.
    ''' </summary>
    Private Function CopiaFLI_entrada(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_entrada = False

        Try
            Dim codigo_Produto As String
            Dim Data As String
            Dim loja As String
            Dim entrada As String
            Dim Custo As String
            Dim cmdtext As String

            ' Flags every entry row now in the local table, so later inserts are left for the next
            ' run.
            cmdtext = "Update [folha_Inventario_Local] SET deletar=1 Where Entrada > 0"

            Dim db As New Util.Banco(Config.ConexaoDados)
            db.execute(cmdtext)

            FRM_pBar.GbProporcao.Text = "  Aguarde...Selecionando Registros de ENTRADAS "
            FRM_pBar.Show()

            cmdtext = " SELECT " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja, " & vbCrLf
            ' Grouping by cost keeps entries with different costs apart. For example, 5 and 3
            ' units at cost 2.50 plus 4 units at 3.00 become two posts: 8 at 2.50 and 4 at 3.00.
            cmdtext &= "    Custo, " & vbCrLf
            cmdtext &= "    SUM(Entrada) 'Entrada' " & vbCrLf
            cmdtext &= " FROM " & vbCrLf
            cmdtext &= "    [folha_Inventario_Local] " & vbCrLf
            cmdtext &= " WHERE " & vbCrLf
            cmdtext &= "    deletar=1 AND Entrada > 0 " & vbCrLf
            cmdtext &= " GROUP BY " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja, " & vbCrLf
            cmdtext &= "    Custo " & vbCrLf
            cmdtext &= " ORDER BY " & vbCrLf
            cmdtext &= "    Loja, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    codigo_produto " & vbCrLf
            db = New Util.Banco(Config.ConexaoDados)

            Dim dr As DataSet = db.ds(cmdtext)
            If dr.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dr.Tables(0).Rows.Count - 1
                    Dim r As DataRow = dr.Tables(0).Rows(i)
                    FRM_pBar.GbProporcao.Text = " Ajustando registro (" & i + 1 & ") de (" & dr.Tables(0).Rows.Count & ")..."
                    Application.DoEvents()

                    codigo_Produto = r("codigo_produto")
                    Data = r("data")
                    loja = r("loja")
                    entrada = r("Entrada")
                    Custo = r("Custo")
                    ' The summed quantity and its cost are passed together so each cost group is
                    ' posted separately.
                    Folha_Inventario_Update_Entrada(codigo_Produto, entrada, Custo, Data, loja, False, Config.ConexaoDados, Nothing)
                    cmdtext = " DELETE "
                    cmdtext &= "    folha_Inventario_Local "
                    cmdtext &= " WHERE "
                    cmdtext &= "    codigo_produto= " & Util.Numero.banco(codigo_Produto) & " AND "
                    cmdtext &= "    data= " & Util.Data.banco(Data) & " AND "
                    cmdtext &= "    loja= " & Util.Numero.banco(loja) & " AND "
                    ' The delete also filters on cost, so it removes only the rows of the cost
                    ' group just posted.
                    cmdtext &= "    Custo= " & Util.Numero.banco(Custo) & " AND "
                    cmdtext &= "    deletar=1 AND Entrada > 0 "
                    db = New Util.Banco(Config.ConexaoDados)
                    db.execute(cmdtext)
                    If ((i + 1) / dr.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = 100 * ((i + 1) / dr.Tables(0).Rows.Count)
                        Application.DoEvents()
                    End If
                Next
            End If
            ' Reached only if every group was posted and deleted without an exception.
            CopiaFLI_entrada = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FRM_pBar.Hide()
        End Try
    End Function
    ''' <summary>
    ''' Same cycle as the sales step, applied to warehouse issue quantities.
    ''' </summary>
    Private Function CopiaFLI_Saida_Almoxarifado(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_Saida_Almoxarifado = False

        Try
            Dim codigo_Produto As String
            Dim Data As String
            Dim loja As String
            Dim saida_Almoxarifado As String
            Dim cmdtext As String

            ' Flags only rows with a positive warehouse issue; zero or negative quantities are
            ' never selected or deleted here.
            cmdtext = "Update [folha_Inventario_Local] SET deletar=1 Where saida_almoxarifado > 0"

            Dim db As New Util.Banco(Config.ConexaoDados)
            db.execute(cmdtext)

            FRM_pBar.GbProporcao.Text = "  Aguarde...Selecionando Registros de SAIDA ALMOXARIFADO "
            FRM_pBar.Show()

            cmdtext = " SELECT " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja, " & vbCrLf
            cmdtext &= "    SUM(saida_almoxarifado) 'saida_almoxarifado' " & vbCrLf
            cmdtext &= " FROM " & vbCrLf
            cmdtext &= "    [folha_Inventario_Local] " & vbCrLf
            cmdtext &= " WHERE " & vbCrLf
            cmdtext &= "    deletar=1 AND saida_almoxarifado > 0 " & vbCrLf
            cmdtext &= " GROUP BY " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja " & vbCrLf
            cmdtext &= " ORDER BY " & vbCrLf
            cmdtext &= "    Loja, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    codigo_produto " & vbCrLf
            db = New Util.Banco(Config.ConexaoDados)

            ' Each result row is one product, date and store, with its warehouse issue quantities
            ' summed.
            Dim dr As DataSet = db.ds(cmdtext)
            If dr.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dr.Tables(0).Rows.Count - 1
                    Dim r As DataRow = dr.Tables(0).Rows(i)
                    FRM_pBar.GbProporcao.Text = " Ajustando registro (" & i + 1 & ") de (" & dr.Tables(0).Rows.Count & ")..."
                    Application.DoEvents()

                    codigo_Produto = r("codigo_produto")
                    Data = r("data")
                    loja = r("loja")
                    saida_Almoxarifado = r("saida_almoxarifado")
                    ' The summed quantity is posted once per key, before its local rows are
                    ' deleted.
                    Folha_Inventario_Update_saida_almoxarifado(codigo_Produto, saida_Almoxarifado, Data, loja, False, Config.ConexaoDados)
                    cmdtext = " DELETE "
                    cmdtext &= "    folha_Inventario_Local "
                    cmdtext &= " WHERE "
                    cmdtext &= "    codigo_produto= " & Util.Numero.banco(codigo_Produto) & " AND "
                    cmdtext &= "    data= " & Util.Data.banco(Data) & " AND "
                    cmdtext &= "    loja= " & Util.Numero.banco(loja) & " AND "
                    ' Limits the delete to flagged rows with a positive warehouse issue, matching
                    ' the select above.
                    cmdtext &= "    deletar=1 AND saida_almoxarifado > 0"

                    db = New Util.Banco(Config.ConexaoDados)
                    db.execute(cmdtext)
                    If ((i + 1) / dr.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = 100 * ((i + 1) / dr.Tables(0).Rows.Count)
                        Application.DoEvents()
                    End If
                Next
            End If
            ' False stays the result if any post or delete threw; the rows not yet deleted remain
            ' flagged.
            CopiaFLI_Saida_Almoxarifado = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FRM_pBar.Hide()
        End Try
    End Function
    ''' <summary>
    ''' Same cycle as the sales step, applied to waste quantities.
    ''' </summary>
    Private Function CopiaFLI_Desperdicio(ByVal FRM_pBar As FRM_Barra_Proporcao) As Boolean
        CopiaFLI_Desperdicio = False

        Try
            Dim codigo_Produto As String
            Dim Data As String
            Dim loja As String
            Dim desperdicio As String
            Dim cmdtext As String

            ' Flags only rows with positive waste; those rows are then summed, posted and deleted.
            cmdtext = "Update [folha_Inventario_Local] SET deletar=1 Where desperdicio > 0"

            Dim db As New Util.Banco(Config.ConexaoDados)
            db.execute(cmdtext)

            FRM_pBar.GbProporcao.Text = "  Aguarde...Selecionando Registros de DESPERDICIO "
            FRM_pBar.Show()

            cmdtext = " SELECT " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja, " & vbCrLf
            cmdtext &= "    SUM(desperdicio) 'desperdicio' " & vbCrLf
            cmdtext &= " FROM " & vbCrLf
            cmdtext &= "    [folha_Inventario_Local] " & vbCrLf
            cmdtext &= " WHERE " & vbCrLf
            cmdtext &= "    deletar=1 AND desperdicio > 0 " & vbCrLf
            cmdtext &= " GROUP BY " & vbCrLf
            cmdtext &= "    codigo_produto, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    loja " & vbCrLf
            cmdtext &= " ORDER BY " & vbCrLf
            cmdtext &= "    Loja, " & vbCrLf
            cmdtext &= "    data, " & vbCrLf
            cmdtext &= "    codigo_produto " & vbCrLf
            db = New Util.Banco(Config.ConexaoDados)

            ' Each result row is one product, date and store, with its waste summed. For example,
            ' waste of 1 and 2 for the same key is posted as 3.
            Dim dr As DataSet = db.ds(cmdtext)
            If dr.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To dr.Tables(0).Rows.Count - 1
                    Dim r As DataRow = dr.Tables(0).Rows(i)
                    FRM_pBar.GbProporcao.Text = " Ajustando registro (" & i + 1 & ") de (" & dr.Tables(0).Rows.Count & ")..."
                    Application.DoEvents()

                    codigo_Produto = r("codigo_produto")
                    Data = r("data")
                    loja = r("loja")
                    desperdicio = r("desperdicio")
                    ' Posts the summed waste for this key before its local rows are deleted.
                    Folha_Inventario_Update_Despedicio(codigo_Produto, desperdicio, Data, loja, False, Config.ConexaoDados)
                    cmdtext = " DELETE "
                    cmdtext &= "    folha_Inventario_Local "
                    cmdtext &= " WHERE "
                    cmdtext &= "    codigo_produto= " & Util.Numero.banco(codigo_Produto) & " AND "
                    cmdtext &= "    data= " & Util.Data.banco(Data) & " AND "
                    cmdtext &= "    loja= " & Util.Numero.banco(loja) & " AND "
                    ' Limits the delete to flagged rows with positive waste for this key, so rows
                    ' with other movement kinds stay in place.
                    cmdtext &= "    deletar=1 AND desperdicio > 0"

                    db = New Util.Banco(Config.ConexaoDados)
                    db.execute(cmdtext)
                    If ((i + 1) / dr.Tables(0).Rows.Count) * 100 <= 100 Then
                        FRM_pBar.pBar.Value = 100 * ((i + 1) / dr.Tables(0).Rows.Count)
                        Application.DoEvents()
                    End If
                Next
            End If
            ' Reached only when every waste group was posted and deleted without an exception.
            CopiaFLI_Desperdicio = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Hides the form for the caller, which shows it again for the transfer steps.
            FRM_pBar.Hide()
        End Try
    End Function

End Class
End Namespace
