' Lets the user pick stores from a grid filled from the Lojas table, then records the choice in
' three places: the Marcado column of each store row, the shared TextoSelecaoLojas filter text,
' and the LojasEscolhidas array starting at index 1. On load, LoadFrm runs ControlePreenche, which
' queries with the caller-set WHERE text, and the form closes itself if that fails. The close
' button and Escape both call ArrayLojaZera before closing. The continue button runs Finaliza
' instead. The check editor handler commits each tick to the grid right away, so Finaliza reads
' current values.
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraEditors

Public Class FRM_Escolhe_Lojas
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Appended directly after "FROM [Lojas]", so the caller sets it before the form loads, either
    ''' empty or starting with "WHERE".
    ''' </summary>
    Public WHERE As String
    Public arzTudo As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' False here means the query failed, and ControlePreenche has already shown the error
            ' message.
            If LoadFrm() = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        Dim bln As Boolean = False
        Try

            If ControlePreenche() = False Then
                bln = False
                Exit Function
            End If

            bln = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bln
    End Function

    Private Function ControlePreenche() As Boolean
        Dim bln As Boolean = False
        Dim Sql As String
        Dim dt As DataSet
        Try
            dt = New DataSet
            ' Marcado is aliased Marcar, the column name every grid read and write below uses. TOP
            ' caps the rows at Licenca_Multilojas_QTDE; with 3, only the three lowest store codes
            ' appear.
            Sql = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja], [Marcado] AS 'Marcar' , [Cidade], [Estado], [Telefone], [DDD] FROM [Lojas] " & WHERE & _
            " ORDER BY [Código Loja]"

            dt = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)

            gcLoja.DataSource = dt.Tables(0)

            bln = True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
        Return bln
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                CloseFrm()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            ' ArrayLojaZera runs on every cancel path, while Finaliza is the only path that fills
            ' LojasEscolhidas.
            ArrayLojaZera()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuContinuar.Click
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    Private Function Finaliza() As Boolean
        Dim bln As Boolean = False
        Dim Qtde As Integer
        Dim x As Integer
        Dim Marcado As Boolean
        Dim Posicao As Integer


        Try

            Qtde = 0
            ' First pass counts rows whose Marcar value is True. With zero, a warning is shown,
            ' nothing is written and the form stays open.
            For x = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(x, "Marcar") = True Then
                    Qtde = Qtde + 1
                End If
            Next
            If CDbl2(CStr(Qtde)) = 0 Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Second pass builds the filter by appending to whatever TextoSelecaoLojas already
            ' holds. Example: starting empty with stores 2 and 5 ticked gives "([Loja] = 2 OR
            ' [Loja] = 5", and the ")" is added below.
            For x = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                    If Trim(TextoSelecaoLojas) = "" Then
                        TextoSelecaoLojas = "([Loja] = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                    Else
                        TextoSelecaoLojas = TextoSelecaoLojas & " OR [Loja] = " & GridView5.GetRowCellDisplayText(x, "Código Loja")
                    End If
                    Marcado = True
                Else
                    Marcado = False
                End If

                ' Every row, ticked or not, is written back, so the next load shows this selection
                ' in the Marcar column.
                UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "UPDATE [lojas] SET [Marcado] = " & CStr(crtBooleano(Marcado)) & _
                " WHERE [Código Loja]=" & crtNumero(GridView5.GetRowCellDisplayText(x, "Código Loja")), UsarCLS.TemWEB)

            Next

            If Trim(TextoSelecaoLojas) = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                TextoSelecaoLojas = TextoSelecaoLojas & ")"
            End If

            ' Posicao starts at 1, so the first ticked store lands in LojasEscolhidas(1). The
            ' array needs at least as many slots above index 0 as there are ticked rows.
            Posicao = 1
            For x = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(x, "Marcar") = True Then
                    LojasEscolhidas(Posicao).CodigoLoja = GridView5.GetRowCellDisplayText(x, "Código Loja")
                    Posicao = Posicao + 1
                End If
            Next

            ' Closes only after the table, the filter text and the array have all been set.
            Me.Close()

            bln = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bln
    End Function

    Private Sub PbMenuMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuMarcarTodos.Click
        Try
            CampoTickado(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuDesmarcaTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcaTodas.Click
        Try
            CampoTickado(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CampoTickado(ByVal Tickado As Boolean)
        Dim x As Integer
        Try

            For x = 0 To GridView5.DataRowCount - 1
                ' Changes only the grid data. The Lojas table is updated later, when Finaliza
                ' runs.
                GridView5.SetRowCellValue(x, "Marcar", Tickado)
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' PostEditor pushes the in-place check value into the row, and UpdateCurrentRow
            ' commits it. Without this, a tick made just before clicking continue could be missed
            ' by Finaliza.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub
End Class
