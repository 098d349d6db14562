' A store picker form: on load it fills a grid from the Lojas table, limited by the multi-store
' licence count. The user ticks the Marcar checkbox on each row or marks and unmarks all rows.
' Continuing copies the store codes of ticked rows into Frm_FuncoesFerramentas.arzLoja, starting
' at index 1, and closes the form. Escape or the finish button calls ZeraArrayLoja and closes
' without filling the array. Failures while loading or confirming are shown and logged through
' ClasseFuncoesGerais, and the other handlers swallow exceptions.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Public Class FRM_Escolhe_Lojas
    Dim PodeFechar As Boolean
    Dim UsarFuncoesInternet As New ClassesMisterChefNet.ClassesInternet
    Private Sub FRM_Exporta_Cadastro_Clientes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim userLookAndFeel As DevExpress.Skins.SkinManager = DevExpress.Skins.SkinManager.Default
        ' Registers the skin assembly when the form loads.
        userLookAndFeel.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' PageLoad returns False when the grid could not be filled, and the form then closes
            ' at once.
            If PageLoad() = False Then
                Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoad() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' Sets the screen and executable names that MontaMsgErro and MontaInsertErro use when
            ' they report an error.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Seletor de Lojas"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Ferramentas.exe"

            If ModoCarregamentoGrade() = False Then
                Retorno = False
                Exit Function
            End If

            Retorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Function ModoCarregamentoGrade() As Boolean
        Dim Retorno As Boolean = False
        Try


            ' The licence value is joined into the query as the row limit; with a licence of 3,
            ' only the first three rows of Lojas reach the grid.
            Dim sql_lojas As String = "SELECT Top " & Frm_FuncoesFerramentas.Licenca_Multilojas_Lojas & " Lojas.[Código Loja], [Nome Loja], [Marcar], [Cidade], [Estado], Telefone, DDD" & _
           " From [Lojas]"

            ' Binds the query result to GridControlLojas using the configured data connection and
            ' the TemWEB flag; a False result makes PageLoad fail too.
            If Frm_FuncoesFerramentas.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControlLojas, sql_lojas, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                Retorno = False
                Exit Function
            End If
            Retorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs)
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                ' The handler still marks the key as unhandled after closing.
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FechaTela()
        Try
            ' Calls ZeraArrayLoja on the shared store array before closing, whereas Continua fills
            ' that array instead.
            Frm_FuncoesFerramentas.ZeraArrayLoja()
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuContinuar_Click(sender As System.Object, e As System.EventArgs)
        Try
            Continua()
        Catch ex As Exception

        End Try
    End Sub

    Private Function Continua() As Boolean
        Dim Retorno As Boolean = False
        Try

            Dim QtLojas As Integer = 0

            ' The first pass only counts ticked rows, so an empty choice stops with a message
            ' before arzLoja is written.
            For I As Integer = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(I, "Marcar") = True Then
                    QtLojas = QtLojas + 1
                End If
            Next

            If QtLojas = 0 Then
                Frm_FuncoesFerramentas.MontaMsgBoxLocal("Seleciona alguma loja!", TipoMsgBox.ExclamacaoOK, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' Slots start at 1: with rows 0 and 2 ticked, arzLoja(1) and arzLoja(2) receive their
            ' codes and index 0 is not written.
            Dim Contador As Integer = 1
            For I As Integer = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellValue(I, "Marcar") = True Then
                    ' The grid's display text of the code column is stored, as the cell is shown.
                    Frm_FuncoesFerramentas.arzLoja(Contador).Numero = GridView5.GetRowCellDisplayText(I, "Código Loja")
                    Contador = Contador + 1
                End If
            Next

            ' Closing comes only after every ticked code has been copied.
            Close()


            Retorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Sub PbMenuMarcarTodos_Click(sender As System.Object, e As System.EventArgs)
        Try
            ' DataRowCount covers data rows only, so each bound store row is set.
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", True)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuDesmarcaTodas_Click(sender As System.Object, e As System.EventArgs)
        Try
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", False)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RepositoryItemCheckEdit1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RepositoryItemCheckEdit1.CheckedChanged
        Try
            ' PostEditor and UpdateCurrentRow write the clicked value into the row right away, so
            ' the Marcar value that Continua reads matches the latest click.
            GridView5.PostEditor()
            GridView5.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            ' The Boolean result of Continua is not used here.
            Continua()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMarcarTodos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarTodos.ItemClick
        Try
            ' Does the same as PbMenuMarcarTodos_Click, here for the bar menu item.
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", True)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuDesmarcaTodas_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcaTodas.ItemClick
        Try
            ' Does the same as PbMenuDesmarcaTodas_Click, here for the bar menu item.
            For I As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", False)
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
