''' <summary>
''' Lets the user pick a terminal-server terminal from a grid and stores the chosen terminal in
''' numeroPcExp before closing. On load, abertura calls carrega, which fills GridControlLojas from
''' the [terminal server] table, capped at FuncoesDados.Licenca_TerminalServer rows; if that fails,
''' the form closes. A Continue click, Enter on the grid or a double-click all go to seleciona,
''' which queries the focused terminal's row with either guid_ped or guid, chosen by getPed. If the
''' terminal is already in use, seleciona asks the user to confirm before taking it. Closing with
''' the end button or Escape resets numeroPcExp to 0.
''' </summary>
Public Class FRM_Escolhe_Terminal_Server
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' abertura returns the default False when carrega fails or throws, so the form closes
            ' without showing a list.
            If Not abertura() Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function abertura() As Boolean
        Try

            If carrega() Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Private Function carrega() As Boolean
        Try


            ' The license value is joined into TOP, so it caps how many terminals are listed. Rows
            ' with a null terminal are left out, and the office column is also exposed as a bit
            ' column named 'office 2'.
            Dim selecao As String = "select top " & FuncoesDados.Licenca_TerminalServer & " *, cast(office as bit) 'office 2' from [terminal server] where [terminal] is not null"
            If FuncoesDados.GridLoadModulo(Util.Banco.redeLocal, GridControlLojas, selecao, FuncoesDados.UsarCLS.TemWEB) Then
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Call fecha()
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Key code 27 is Escape.
        If e.KeyCode = 27 Then
            Call fecha()
            e.Handled = False
        End If
    End Sub
    Private Sub fecha()
        ' A value of 0 tells the rest of the program that no terminal was chosen.
        numeroPcExp = 0
        Me.Close()
    End Sub
    Private Sub PbMenuContinuar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuContinuar.Click

        seleciona()


    End Sub
    Private Sub GridView5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView5.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then

            seleciona()
            e.Handled = False
        End If
    End Sub
    Private Sub GridView5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.DoubleClick

        seleciona()

    End Sub
    Private Function seleciona() As Boolean
        Try

            seleciona = False
            ' Nothing happens unless the grid has rows and a focused row with a non-negative
            ' handle.
            If GridView5.DataRowCount = 0 Then
                seleciona = False
                Exit Function

            ElseIf GridView5.FocusedRowHandle < 0 Then
                seleciona = False
                Exit Function
            End If



            Dim pcSel As String = Trim(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Terminal"))
            Dim campo As String = ""
            ' getPed decides which column is passed to the lookup that checks whether the terminal
            ' is occupied.
            If getPed() Then
                campo = "guid_ped"
            Else
                campo = "guid"
            End If
            If Not UsarCLS.CampoOptional(Util.Banco.redeLocal, "select * from [terminal server] where [terminal] = " & Numero.Banco(pcSel), False, True, "terminal", campo) Then
                Return False
            End If
            ' A blank UsarCLS.Retorno2 after the lookup means the terminal is free, so it is taken
            ' at once. Otherwise the user must confirm, with No as the default button, and
            ' answering No leaves the form open.
            If Trim(UsarCLS.Retorno2) = "" Then
                numeroPcExp = pcSel
                seleciona = True
                Me.Close()
                Exit Function
            ElseIf MsgBox("O terminal " & pcSel & " está sendo usado, se escolhe-lo o outro usuário será desconectado !" & Chr(13) & "Continuar ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                seleciona = False
                Exit Function
            Else
                numeroPcExp = pcSel
                seleciona = True
                Me.Close()
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
