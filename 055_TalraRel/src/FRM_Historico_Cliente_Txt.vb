''' <summary>
''' Lets the user view, edit, save and clear a text history file for one customer and store. The
''' file is named COD, then arzCodigo, then LJ, then arzLoja, with a .txt extension. It lives in a
''' local folder when this PC's name matches the data server's name, and otherwise in a share on
''' that server. Loading fills the text box if the file exists. Saving writes the whole text box
''' back after a confirmation. Clearing only affects the text box, so the file changes only when the
''' user saves.
''' </summary>
Public Class FRM_Historico_Cliente_Txt
    ''' <summary>
    ''' Both are read during Load to build the file name, so the caller must set them before showing
    ''' the form; code 15 and store 2 give COD15LJ2.txt.
    ''' </summary>
    Public arzCodigo, arzLoja As String

#Region "Form Load"
    ''' <summary>
    ''' A False result from FrmLoad closes the form at once; any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch Excpt As Exception
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim Rtn As Boolean = False
        Try

            Dim Arquivo, Pasta As String
            Dim Local As System.IO.FileInfo
            Dim Path As System.IO.DirectoryInfo

            UsarCLS.FormularioProgramaErro = "Historico de Clientes"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"

            ' The names are compared without regard to case, so PC "srv01" and server "SRV01" use
            ' the local folder; any other PC uses the UNC share named after the server.
            If UCase(UsarCLS.ConsultaNomePC) = UCase(UsarCLS.ServidorDados) Then
                Arquivo = "COD" & arzCodigo & "LJ" & arzLoja & ".txt"
                Pasta = "C:\Ms\MisterChefNet\Dados\Clientes\Historico\"
            Else
                Arquivo = "COD" & arzCodigo & "LJ" & arzLoja & ".txt"
                Pasta = "\\" & UsarCLS.ServidorDados & "\Clientes\Historico\"
            End If

            Local = New System.IO.FileInfo(Pasta & Arquivo)
            Path = New System.IO.DirectoryInfo(Pasta)

            ' A missing folder is created and nothing is read, since the file cannot be there yet;
            ' an existing file is read into the text box.
            If Not Path.Exists Then
                Path.Create()
            Else
                If Local.Exists Then
                    txtHistorico.Text = UsarCLS.LeArquivoTexto(Pasta & Arquivo, True)
                End If
            End If

            ' True is returned even when no file exists, so the form opens empty; only an
            ' exception, shown to the user, makes Load close the form.
            Rtn = True
        Catch Excpt As Exception
            MsgBox(Excpt.Message)
        End Try
        Return Rtn
    End Function
    
#End Region

#Region "Rotinas Diversas"
   
    Private Sub LimpaCampos()
        Try

        Catch Excpt As Exception
        End Try
    End Sub
#End Region

#Region "Evento KeyDown do Formulario"
    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'ESC para sair
            If e.KeyCode = Keys.Escape Then
                ' Escape goes through the same confirmation as the exit button.
                e.Handled = False
                FrmClose()
            End If
            
        Catch Excpt As Exception
        End Try
    End Sub
#End Region

#Region "Eventos Botões"

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch Excpt As Exception
        End Try
    End Sub

#End Region

#Region "Rotinas do Formulário"
    Private Function FrmClose() As Boolean
        Dim Rtn As Boolean = False
        Try
            ' Answering No returns False and leaves the form open.
            If MsgBox("Encerrar essa tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Rtn = False
                Exit Function
            Else
                Me.Close()
            End If
            Rtn = True
        Catch Excpt As Exception
        End Try
        Return Rtn
    End Function
#End Region

#Region "Gravar"
    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            Call UpdateHistorico()
        Catch Excpt As Exception
        End Try
    End Sub
    Private Function UpdateHistorico() As Boolean
        Dim Rtn As Boolean = False
        Try
            Dim Pasta As String
            Dim Path As System.IO.DirectoryInfo

            If MsgBox("Gravar histórico do cliente ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Rtn = False
                Exit Function
            End If

            ' This folder choice must match the one in FrmLoad, or saves would land where loading
            ' never looks.
            If UCase(UsarCLS.ConsultaNomePC) = UCase(UsarCLS.ServidorDados) Then
                Pasta = "C:\Ms\MisterChefNet\Dados\Clientes\Historico\"
            Else
                Pasta = "\\" & UsarCLS.ServidorDados & "\Clientes\Historico\"
            End If

            Path = New System.IO.DirectoryInfo(Pasta)

            If Not Path.Exists Then
                Path.Create()
            End If

            ' A False result from the write ends the routine without the success message.
            If UsarCLS.WriteFileIO(Pasta & "COD" & arzCodigo & "LJ" & arzLoja & ".txt", txtHistorico.Text, True) = False Then
                Rtn = False
                Exit Function
            End If

            MsgBox("Histórico gravado !", MsgBoxStyle.Information, UsarCLS.paf_nome)

            Rtn = True
        Catch Excpt As Exception
            MsgBox(Excpt.Message)
        End Try
        Return Rtn
    End Function

    Private Sub PbMenuLimpar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLimpar.Click
        Try
            Call CancelaHistorico()
        Catch Excpt As Exception
        End Try
    End Sub
    Private Function CancelaHistorico() As Boolean
        Dim Rtn As Boolean = False
        Try

            ' An empty text box skips the confirmation, since there is nothing to lose; the file
            ' itself is not touched here.
            If txtHistorico.Text = "" Then
                LimpaeFoco(txtHistorico, True)
                Rtn = True
                Return Rtn
            End If

            If MsgBox("Limpar histórico do cliente ?", _
                MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, _
                UsarCLS.paf_nome) = MsgBoxResult.No Then
                Rtn = False
                Exit Function
            End If

            LimpaeFoco(txtHistorico, True)
            Rtn = True

        Catch Excpt As Exception
            MsgBox(Excpt.Message)
        End Try
        Return Rtn
    End Function
#End Region
End Class
