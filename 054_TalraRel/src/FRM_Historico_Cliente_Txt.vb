' Shows and edits a free-text history for one customer, kept as a text file whose name is built
' from arzCodigo and arzLoja. On load it works out the history folder and creates the folder if it
' is missing. It then fills txtHistorico from the file when the file exists. The Save menu writes
' the text box back to the same path after the user confirms. Clear empties only the box. Escape
' and the Exit button ask before closing. Both fields must be set before the form loads, since
' load and save derive the file name from them at that point.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Historico_Cliente_Txt

    ''' <summary>
    ''' Customer code used in the file name, for example code 15 and store 2 give COD15LJ2.txt.
    ''' </summary>
    Public arzCodigo As String
    Public arzLoja As String

    ''' <summary>
    ''' The skin is registered before loading, and the form closes itself whenever FrmLoad reports
    ''' failure.
    ''' </summary>
    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' carrega skin padrão do formulário
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        ' Any exception escaping here is swallowed silently and the form stays open.
        Try

            If FrmLoad() = False Then

                ' fechamento do formulário ao final
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the path is prepared, even when no history file exists yet, and False only
    ''' after an exception whose message has been shown.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        FrmLoad = False ' verifica se o formulário conseguiu ser carregado
        Try
            ' grava programa para tratamento de erro
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Historico de Clientes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' ------------------------------------------------------------------------------------------------------
            ' leitura do arquivo txt do histórico
            ' ------------------------------------------------------------------------------------------------------
            ' tenta achar primeiro o diretorio, se caso não encontre ele cria o diretorio !
            ' ------------------------------------------------------------------------------------------------------

            Dim NomeArquivoChequeDevolvido As String
            Dim DiretorioArquivoChequeDevolvido As String

            ' se a estação é o servidor
            If UCase(Config.ConsultaNomePC()) = UCase(Config.ServidorDados) Then
                NomeArquivoChequeDevolvido = "COD" & arzCodigo & "LJ" & arzLoja & ".txt"
                DiretorioArquivoChequeDevolvido = "C:"
            Else
                NomeArquivoChequeDevolvido = "COD" & arzCodigo & "LJ" & arzLoja & ".txt"
                DiretorioArquivoChequeDevolvido = "\\" & Config.ServidorDados
            End If
            ' The folder ends with a backslash so the file name can be appended directly, e.g. a
            ' station with server SRV gets
            ' \\SRV\Ms\MisterChefNet\Dados\Clientes\Historico\COD15LJ2.txt.
            DiretorioArquivoChequeDevolvido = DiretorioArquivoChequeDevolvido & "\Ms\MisterChefNet\Dados\Clientes\Historico\"

            Dim aFileChequeDevolvido As System.IO.FileInfo = New System.IO.FileInfo(DiretorioArquivoChequeDevolvido & NomeArquivoChequeDevolvido)
            Dim adir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(DiretorioArquivoChequeDevolvido)

            ' When the folder had to be created it cannot hold the file yet, so the read is
            ' skipped and the box starts empty.
            If adir.Exists = False Then
                adir.Create()
            Else
                If aFileChequeDevolvido.Exists = True Then
                    txtHistorico.Text = Util.FileIO.LeArquivoTexto(DiretorioArquivoChequeDevolvido & NomeArquivoChequeDevolvido, True)
                End If
            End If

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape goes through the same confirmation as the Exit button; leaving Handled False
            ' does not stop the key from reaching other handlers.
            If e.KeyCode = Keys.Escape Then

                ' apenas change o comportamento
                e.Handled = False

                ' fecha/cancela o formulario
                FrmClose()

                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the user answered Yes and Close was called; answering No leaves the
    ''' form open.
    ''' </summary>
    Private Function FrmClose() As Boolean
        FrmClose = False ' fecha formulario

        Try
            If MsgBox("Encerrar essa tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                FrmClose = False
                Exit Function
            End If

            ' fecha o formulário
            Me.Close()

            FrmClose = True

        Catch ex As Exception
        End Try

    End Function

#Region "Operações do Fluxo"

    ''' <summary>
    ''' The folder logic repeats the one in FrmLoad, and both must stay identical or saving would
    ''' write a different file than loading reads.
    ''' </summary>
    Private Function UpdateHistorico() As Boolean
        UpdateHistorico = False

        Try

            ' gravar histórico ?
            If MsgBox("Gravar histórico do cliente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                UpdateHistorico = False
                Exit Function
            End If

            ' diretório do arquivo de histórico
            Dim DiretorioArquivoChequeDevolvido As String
            If UCase(Config.ConsultaNomePC()) = UCase(Config.ServidorDados) Then
                DiretorioArquivoChequeDevolvido = "C:"
            Else
                DiretorioArquivoChequeDevolvido = "\\" & Config.ServidorDados
            End If
            DiretorioArquivoChequeDevolvido = DiretorioArquivoChequeDevolvido & "\Ms\MisterChefNet\Dados\Clientes\Historico\"

            Dim adir As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(DiretorioArquivoChequeDevolvido)

            ' A missing folder is created here too, so a save works even on a machine where
            ' loading never created it.
            If adir.Exists = False Then
                adir.Create()
            End If

            ' grava o histórico
            '-------------------------------------------------------------------------------------------------------------------
            Dim NomeArquivoChequeDevolvido As String = DiretorioArquivoChequeDevolvido & "COD" & arzCodigo & "LJ" & arzLoja & ".txt"
            ' When the write reports failure the method returns False without the success message.
            If FuncoesDados.ComCLS.WriteFileIO(NomeArquivoChequeDevolvido, txtHistorico.Text, True) = False Then
                UpdateHistorico = False
                Exit Function
            End If


            ' processamento aprovado
            MsgBox("Histórico gravado !", MsgBoxStyle.Information, Config.paf_nome)

            ' retorno do procedimento
            UpdateHistorico = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears only the text box; the file on disk keeps its content until the user saves. An
    ''' already empty box is cleared and focused without asking.
    ''' </summary>
    Private Function CancelaHistorico() As Boolean
        CancelaHistorico = False ' cancela movimento

        Try
            If txtHistorico.Text = "" Then
                FuncoesDados.LimpaeFoco(txtHistorico, True)
                CancelaHistorico = True
                Exit Function
            End If

            ' limpar histórico ?
            If MsgBox("Limpar histórico do cliente ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                CancelaHistorico = False
                Exit Function
            End If

            ' apaga campos
            FuncoesDados.LimpaeFoco(txtHistorico, True)

            ' cancelamento aprovado
            CancelaHistorico = True
            Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

#Region "Menu de Operações"

    ''' <summary>
    ''' The result of FrmClose is ignored, because the form either closed or the user chose to stay.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            ' The return value is not used, since UpdateHistorico already informs the user of
            ' success or exceptions.
            UpdateHistorico()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuLimpar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpar.ItemClick
        Try
            ' Clearing does not save, so the user still has to choose Save to blank the stored
            ' file.
            CancelaHistorico()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
