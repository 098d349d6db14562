' Lets the user pick one or more stores from the [Lojas] table and passes the choice back through
' shared state. On load, every store's [Marcado] flag is cleared and the grid is filled with the
' listed stores. Finaliza then builds an OR filter in TextoSelecaoLojas, writes each row's
' checkbox state back to [Marcado], and copies the checked store codes into LojasEscolhidas.
' Closing through Escape or btnFim goes through CloseFrm instead, which calls ArrayLojaZera before
' closing.
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Escolhe_Lojas
    ''' <summary>
    ''' Appended as-is between FROM [Lojas] and ORDER BY, so it must be empty or a full clause
    ''' beginning with WHERE. It has to be set before the form loads.
    ''' </summary>
    Public WHERE As String
    Public arzTudo As Boolean

#Region "Load"

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            ' A False result means the grid could not be filled, so the form closes instead of
            ' showing an empty list.
            If LoadFrm() = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False
        Try
            If ControlePreenche() = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Private"

    Private Function ControlePreenche() As Boolean
        ControlePreenche = False
        Try
            ' Clears every store's flag first, so the grid always opens with nothing checked.
            ' Finaliza later writes the new choice back.
            ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [lojas] SET [Marcado] = 0 WHERE [Marcado] = 1", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True, False)
            Dim Quey As String
            Dim DS As New DataSet

            ' The TOP limit caps how many stores the user can see and pick. The [Marcado] column
            ' is aliased as Marcar, which is the column name the grid code reads and writes.
            Quey = "SELECT Top " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja], [Marcado] AS 'Marcar' , [Cidade], [Estado], [Telefone], [DDD] FROM [Lojas] " & WHERE & " ORDER BY [Código Loja]"

            DS = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Quey, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
            gcLoja.DataSource = DS.Tables(0)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#Region "Fechar"

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFrm()
                e.Handled = False
                Exit Sub
            End If
        Catch x As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared exit for Escape and btnFim. It calls ArrayLojaZera before closing, unlike the close
    ''' at the end of Finaliza.
    ''' </summary>
    Private Sub CloseFrm()
        Try
            ArrayLojaZera()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Seleciona as Lojas"

    Private Function Finaliza() As Boolean
        Finaliza = False
        Try
            Dim lngY As Integer = 0
            ' Counts only rows whose Marcar value is True, treating DBNull or Nothing as
            ' unchecked. With no checked rows, Finaliza warns the user and returns False, leaving
            ' the form open.
            For X = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(X, "Marcar") Is DBNull.Value Or GridView5.GetRowCellValue(X, "Marcar") Is Nothing Then
                ElseIf GridView5.GetRowCellValue(X, "Marcar") = True Then
                    lngY = lngY + 1
                End If
            Next

            If CDbl2(lngY) = 0 Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Dim Marcado As Boolean

            For X = 0 To GridView5.DataRowCount - 1
                ' Builds a filter from the checked rows. For example, checked stores 3 and 7 give
                ' "([Loja] = 3 OR [Loja] = 7)" once the closing parenthesis is added. The text is
                ' appended to whatever TextoSelecaoLojas already holds.
                If GridView5.GetRowCellDisplayText(X, "Marcar") = "Checked" Then
                    If Trim(TextoSelecaoLojas) = "" Then
                        TextoSelecaoLojas = "([Loja] = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                    Else
                        TextoSelecaoLojas = TextoSelecaoLojas & " OR [Loja] = " & GridView5.GetRowCellDisplayText(X, "Código Loja")
                    End If
                    Marcado = True
                Else
                    Marcado = False
                End If
                ' Runs once per grid row, checked or not, so [Marcado] ends up matching the grid
                ' exactly.
                ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [lojas] SET [Marcado] = " & crtBooleano(Marcado) & " WHERE [Código Loja]=" & crtNumero(Me.GridView5.GetRowCellDisplayText(X, "Código Loja")), ClassesMisterChefNet.Configuracoes.Config.TemWEB, True, False)
            Next X

            If Trim(TextoSelecaoLojas) = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            Else
                TextoSelecaoLojas = TextoSelecaoLojas & ")"
            End If
            ' LojasEscolhidas is filled starting at index 1, in grid order, with one entry per
            ' checked row.
            Dim i As Integer = 1
            For X = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(X, "Marcar") Is DBNull.Value Or GridView5.GetRowCellValue(X, "Marcar") Is Nothing Then
                ElseIf GridView5.GetRowCellValue(X, "Marcar") = True Then
                    LojasEscolhidas(i).CodigoLoja = GridView5.GetRowCellDisplayText(X, "Código Loja")
                    i = i + 1
                End If
            Next X

            Me.Close()

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub CampoTickado(ByVal Tickado As Boolean)
        Try
            For X = 0 To GridView5.DataRowCount - 1
                ' Sets every visible row to the same state for the Marcar todas and Desmarcar
                ' todas buttons.
                GridView5.SetRowCellValue(X, "Marcar", Tickado)
            Next X
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' Pushes the checkbox edit into the row at once, so the loops in Finaliza read the new
            ' value even if the user clicks Continuar without leaving the cell.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            Finaliza()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMarcarTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodas.ItemClick
        Try
            CampoTickado(True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuDesmarcarTodas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarTodas.ItemClick
        Try
            CampoTickado(False)
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
