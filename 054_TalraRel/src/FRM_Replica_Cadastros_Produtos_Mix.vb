' Lets the user tick store models or individual stores in a grid, then runs a stored procedure for
' each ticked row to add the product in ProdutoReplicacao to that target's mix. view_modelos
' decides which of two grids is shown and queried. ExibeGrade flips it, and ControlePreenche
' reloads the chosen grid and resets arraySelectedRows to one False per row. Each grid's check
' column is unbound, so its values live only in arraySelectedRows, read and written through the
' CustomUnboundColumnData handlers. ValidaSelecao gathers the ticked keys into arraySelecao, and
' Finaliza sends one procedure call per key.
Imports DevExpress.XtraGrid.Views.Base
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Public Class FRM_Replica_Cadastros_Produtos_Mix

    ''' <summary>
    ''' Starts True, but LoadFrm calls ExibeGrade before the first fill, which flips it, so the form
    ''' opens on the stores grid.
    ''' </summary>
    Private view_modelos As Boolean = True
    ''' <summary>
    ''' Product code added to every procedure call, so callers set ProdutoReplicacao before the user
    ''' confirms.
    ''' </summary>
    Private codprod_replicar As Long
    ''' <summary>
    ''' One Boolean per data-source row of the grid currently shown, indexed by list source row
    ''' rather than by visible position.
    ''' </summary>
    Private arraySelectedRows As ArrayList = New ArrayList


    Public Property ProdutoReplicacao() As Long
        Get
            Return codprod_replicar
        End Get
        Set(ByVal value As Long)
            codprod_replicar = value
        End Set
    End Property
    Private Sub FRM_Replica_Cadastros_Produtos_Mix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Errors are already logged and shown inside LoadFrm, so a False result just closes
            ' the form.
            If LoadFrm() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            ' Must run before ControlePreenche, because the flag it toggles decides which query
            ' and grid are used.
            ExibeGrade()

            If ControlePreenche() = False Then
                LoadFrm = False
                Exit Function
            End If
            LoadFrm = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
            MsgBox(ex.Message, MsgBoxStyle.Critical, Paf_nome)
        End Try
    End Function

    Private Function ControlePreenche() As Boolean
        ControlePreenche = False
        Dim strSQL As String
        Dim resultados As DataSet
        Try

            resultados = New DataSet
            strSQL = String.Empty
            If view_modelos = True Then
                strSQL = "SELECT ID_MODELOLOJA, MODELOLOJA FROM MODELO_LOJA"
            Else
                ' Lists at most Licenca_Multilojas_QTDE stores and leaves out the current store
                ' ConfigLoja; with a value of 5, only five other stores appear.
                strSQL = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja] , [Cidade], [Estado], [Telefone], [DDD]" & _
                 " FROM [Lojas]" & _
                 " WHERE [Código Loja] <> " & C_numCampo(ConfigLoja, False) & _
                 " ORDER BY [Código Loja]"
            End If
            resultados = ComCLS.RetornaDataSet(ConexaoDados, strSQL, TemWEB, True)
            ' The old flags are dropped and one False is inserted per loaded row; for 3 rows
            ' nRowCount is 2 and the loop runs 0..2. An empty result gives -1, and the loop does
            ' not run.
            arraySelectedRows.Clear()
            Dim nRowCount As Integer = 0
            If view_modelos = True Then
                Me.gcModelos.DataSource = resultados.Tables(0)
                nRowCount = grdViewModelos.RowCount - 1
            Else
                Me.gcLojas.DataSource = resultados.Tables(0)
                nRowCount = grdViewLojas.RowCount - 1
            End If
            Dim n As Integer = 0
            For n = 0 To nRowCount
                arraySelectedRows.Insert(n, False)
            Next
            ControlePreenche = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
            MsgBox(ex.Message, MsgBoxStyle.Critical, Paf_nome)
        End Try
    End Function

    Private Function ValidaSelecao() As Boolean
        ValidaSelecao = True
        Dim i As Integer

        arraySelecao = New ArrayList
        pcGrids.Focus()

        If view_modelos Then
            For i = 0 To grdViewModelos.DataRowCount - 1
                ' Visible row i is turned into its data-source index before the flag lookup, so
                ' sorting or filtering the grid does not mix up which rows are ticked.
                If arraySelectedRows.Item(grdViewModelos.GetDataSourceRowIndex(i)) = True Then
                    arraySelecao.Add(Me.grdViewModelos.GetRowCellDisplayText(i, "ID_MODELOLOJA"))
                End If
            Next
        Else
            For i = 0 To grdViewLojas.DataRowCount - 1
                If arraySelectedRows.Item(grdViewLojas.GetDataSourceRowIndex(i)) = True Then
                    arraySelecao.Add(Me.grdViewLojas.GetRowCellDisplayText(i, "Código Loja"))
                End If
            Next
        End If
        'Valida vetor de retorno
        If arraySelecao.Count = 0 Then
            ' With nothing ticked, the message names the kind of target being shown and the caller
            ' gets False.
            Dim strTexto As String = String.Empty
            If view_modelos Then
                strTexto = "Escolha algum modelo!"
            Else
                strTexto = "Escolha alguma loja!"
            End If
            MsgBox(strTexto, MsgBoxStyle.Exclamation, Paf_nome)
            ValidaSelecao = False
        End If
    End Function

    ''' <summary>
    ''' Returns True only if the selection is valid and every call succeeds. It stops at the first
    ''' failed insert, so earlier targets keep their rows: with three keys and a failing second, the
    ''' first is inserted and the third is never tried.
    ''' </summary>
    Private Function Finaliza() As Boolean
        Finaliza = True
        Dim strSQL As String
        Dim i As Integer
        Try
            If Me.ValidaSelecao Then
                strSQL = String.Empty

                For i = 0 To arraySelecao.Count - 1
                    ' Rebuilt for each key; with ConfigLoja 1, model 4 and product 1020 it reads
                    ' "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir] @COD_CENTRAL = 1, @COD_MODELO = 4,
                    ' @CODPRODUTO = 1020".
                    strSQL = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir]"
                    strSQL = strSQL & " @COD_CENTRAL = " & ConfigLoja
                    If view_modelos Then
                        strSQL = strSQL & ", @COD_MODELO = " & Convert.ToString(arraySelecao.Item(i))
                    Else
                        strSQL = strSQL & ", @COD_LOJA = " & Convert.ToString(arraySelecao.Item(i))
                    End If
                    strSQL = strSQL & ", @CODPRODUTO = " & Me.ProdutoReplicacao.ToString()
                    If InserirAtualizaRegistro(ConexaoDados, strSQL, TemWEB) = False Then
                        Finaliza = False
                        Exit Function
                    End If
                Next
            Else
                Finaliza = False
                Exit Function
            End If
        Catch ex As Exception
            Finaliza = False
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
            MsgBox(ex.Message, MsgBoxStyle.Critical, Paf_nome)
        End Try
    End Function

    ''' <summary>
    ''' Writes through SetRowCellValue on the unbound column, which the grid hands to
    ''' CustomUnboundColumnData, updating arraySelectedRows. It walks only the rows the view
    ''' currently holds, and the check column is named differently in each grid.
    ''' </summary>
    Private Sub MarcarTodas(ByVal opcao As Boolean)
        Dim i As Integer
        Try
            If view_modelos Then
                For i = 0 To Me.grdViewModelos.DataRowCount - 1
                    Me.grdViewModelos.SetRowCellValue(i, "colCheck", opcao)
                Next i
            Else
                For i = 0 To Me.grdViewLojas.DataRowCount - 1
                    Me.grdViewLojas.SetRowCellValue(i, "Marcar", opcao)
                Next i
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
            MsgBox(ex.Message, MsgBoxStyle.Critical, Paf_nome)
        End Try
    End Sub

    Private Sub BbSelecionar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbSelecionar.ItemClick
        Try
            If Finaliza() Then
                ' The form stays open unless the user answers Yes, so more targets can be added.
                If MsgBox("Processo finalizado com sucesso! Encerrar a tela?", MsgBoxStyle.YesNo, "Informativo") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
        End Try
    End Sub

    Private Sub BbSelecionarTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbSelecionarTodas.ItemClick
        Try
            MarcarTodas(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbDesmarcarTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbDesmarcarTodas.ItemClick
        Try
            MarcarTodas(False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Replica Cadastro de Produtos", False)
        End Try
    End Sub

    Private Sub BbMudarVisualizacao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMudarVisualizacao.ItemClick
        ' Toggles the grid, then reloads it, which also discards all ticks made in the previous
        ' view.
        ExibeGrade()
        ControlePreenche()
    End Sub

    Private Sub ExibeGrade()
        If view_modelos = True Then
            view_modelos = False
            Me.gcLojas.Visible = True
            Me.gcModelos.Visible = False
            ' The hidden grid's data source is cleared, because arraySelectedRows will only match
            ' the grid loaded next.
            Me.gcModelos.DataSource = Nothing
        Else
            view_modelos = True
            Me.gcLojas.Visible = False
            Me.gcLojas.DataSource = Nothing
            Me.gcModelos.Visible = True
        End If
    End Sub

    Private Sub BarButtonItem9_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads and writes the store tick flags by list source row. A read outside arraySelectedRows
    ''' shows as False, and a write outside it is dropped.
    ''' </summary>
    Private Sub grdViewLojas_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdViewLojas.CustomUnboundColumnData
        If e.Column.Name = "Marcar" Then
            If e.IsGetData Then
                Try
                    e.Value = Me.arraySelectedRows(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If

            If e.IsSetData Then
                Try
                    Me.arraySelectedRows(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same bridge for the models grid, keyed on the colCheck column instead of Marcar.
    ''' </summary>
    Private Sub grdViewModelos_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdViewModelos.CustomUnboundColumnData
        If e.Column.Name = "colCheck" Then
            If e.IsGetData Then
                Try
                    e.Value = Me.arraySelectedRows(e.ListSourceRowIndex)
                Catch ex As Exception
                    e.Value = False
                End Try
            End If

            If e.IsSetData Then
                Try
                    Me.arraySelectedRows(e.ListSourceRowIndex) = e.Value
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
End Class
