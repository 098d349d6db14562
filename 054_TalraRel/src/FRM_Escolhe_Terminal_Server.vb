' Shows the rows of the terminal server table in a grid, capped at the licensed count, and lets
' the user pick one terminal. Enter, double-click and the continue button all call seleciona. It
' looks up the chosen row's guid or guid_ped column and, when that value is not blank, asks before
' taking over the terminal. On success it writes the terminal to FuncoesDados.NumeroPcExp and
' closes the form, while Escape and the finish button set it to 0 instead.
Imports RenroNex
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Numero
Public Class FRM_Escolhe_Terminal_Server

    Private Sub FRM_Exporta_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' abertura yields False on any failure from carrega, so the form closes at once rather
            ' than showing an empty grid.
            If abertura() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function abertura() As Boolean
        Try

            ' The function result stays at its default False unless carrega succeeds, and an
            ' exception is reported in a message box.
            If carrega() = True Then
                abertura = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    Private Function carrega() As Boolean
        Try
            ' The row count comes from Licenca_TerminalServer, so a value of 3 lists at most three
            ' terminals, and rows with a null terminal are left out.
            Dim xSql As String = "select top " + CStr(Licenca_TerminalServer) + " *, cast(office as bit) 'office 2' from [terminal server] where [terminal] is not null"

            If GridLoadModulo(Config.ConexaoDadosLocal, GridControlLojas, xSql, Config.TemWEB) = True Then
                carrega = True
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub
    Private Sub fecha()
        ' Clearing NumeroPcExp before closing ensures no terminal number from an earlier choice is
        ' left behind.
        FuncoesDados.NumeroPcExp = 0
        Me.Close()
        Exit Sub
    End Sub
    Private Sub PbMenuContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GridView5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView5.KeyDown
        If e.KeyCode = Keys.Enter Then
            seleciona()
            e.Handled = False
            Exit Sub
        End If
    End Sub
    Private Sub GridView5_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.DoubleClick
        seleciona()
    End Sub
    Private Function seleciona() As Boolean
        Dim terminal_ As String
        Try
            seleciona = False
            ' With no rows, or no focused data row, nothing is assigned and the form stays open.
            If GridView5.DataRowCount = 0 Then
                seleciona = False
                Exit Function
            End If
            If GridView5.FocusedRowHandle < 0 Then
                seleciona = False
                Exit Function
            End If
            Dim tGuid As String = ""

            terminal_ = Trim(CStr(GridView5.GetRowCellDisplayText(GridView5.FocusedRowHandle, "Terminal")))
            ' getPed decides which column is read to tell whether the terminal is in use.
            If getPed() = True Then
                tGuid = "guid_ped"
            Else
                tGuid = "guid"
            End If


            '/////////////////////////LOGA TERMINAL
            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, "select * from [terminal server] where [terminal] = " & banco(terminal_, False), False, True, "terminal", tGuid) Then
                seleciona = False
                Exit Function
            End If
            '/////////////////////////////////////
            If Trim(ComCLS.Retorno2) = "" Then
                FuncoesDados.NumeroPcExp = terminal_
                seleciona = True
                Me.Close()
                Exit Function
            End If
            ' No is the default button, so pressing Enter in this dialog keeps the current session
            ' and the form stays open.
            If MsgBox("O terminal " & terminal_ & " está sendo usado, se escolhe-lo o outro usuário será desconectado !" & Chr(13) & "Continuar ?", vbQuestion + vbYesNo + vbDefaultButton2, Config.paf_nome) = vbNo Then
                seleciona = False
                Exit Function
            End If

            FuncoesDados.NumeroPcExp = terminal_
            seleciona = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    Private Sub btnContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContinuar.ItemClick
        seleciona()
    End Sub

End Class
