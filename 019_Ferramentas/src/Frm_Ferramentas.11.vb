' These form helpers end running processes by name, let the user pick an Excel workbook, and check
' that its "Estoque" sheet has the required headings in row one. EscolhePlanilha first blanks the
' column-name fields through ExcelColunasClear. It then gets a path from ProcuraArquivo and opens
' the file through late-bound Excel automation. It returns that path only when the sheet and
' headings pass, so an empty string means the user cancelled or the file was rejected.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

#Region "funcoes"


    ''' <summary>
    ''' Process names are compared case-insensitively through UCase, and each match is killed,
    ''' followed by a 500 ms pause. Returns True once the scan finishes; any exception outside the
    ''' inner Catch is shown and gives False.
    ''' </summary>
    Function FechaAplicativos(ByVal aplicativo As String, Optional ByVal Msg As String = "") As Boolean
        Dim retorno As Boolean = False
        Try

            Dim p As New Diagnostics.Process
            Dim colectionprocess As New Collection
            Dim x As Diagnostics.Process() = Diagnostics.Process.GetProcesses

            For Each p In x
                ' Each process is added under its Id text. A Kill failure other than
                ' InvalidOperationException jumps to the outer Catch, which stops the loop for
                ' every remaining process.
                colectionprocess.Add(p, p.Id.ToString)

                Try
                    If UCase(p.ProcessName) = UCase(aplicativo) Then
                        p.Kill()
                        Frm_FuncoesFerramentas.Sleep(500)
                    End If
                Catch ex As InvalidOperationException
                    ' the process ended after the list was taken (Mono reads its name only now): nothing to end
                End Try
            Next
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function
    Private Function EscolhePlanilha() As String
        ' Blanks the field names first, so values from an earlier import never carry over into
        ' this choice.
        ExcelColunasClear()
        Dim Retorno As String = ""


        Dim excel As Object = New Object
        Dim wb As Object = New Object
        Dim Wz As Object = New Object


        Try
            Dim NomeArquivo As String
            Dim planilha As String = "Planilha Estoque"
            ' An empty result means the dialog was cancelled, and the method returns "" without
            ' starting Excel.
            NomeArquivo = Me.ProcuraArquivo(planilha, "C:\Ms", "Arquivos Excel (*.xls)|*.xls")


            If NomeArquivo <> "" Then

                btnAguarde.Text = "Validando planilha..."

                btnAguarde.Visible = True

                Cursor = Cursors.WaitCursor

                ' CreateObject needs Excel installed, and every member call on these Object
                ' variables is resolved at run time.
                excel = CreateObject("EXCEL.APPLICATION")

                wb = excel.Workbooks.Open(NomeArquivo)


                Try

                    ' A missing "Estoque" sheet throws here and returns ""; Finally still runs and
                    ' hides the wait indicator.
                    Wz = excel.ActiveWorkbook.Sheets("Estoque")
                    excel.ActiveWorkbook.Sheets("Estoque").Select()

                Catch ex As Exception
                    MsgBox("Erro ao carregar planilha [Estoque] do aqruivo." + vbCrLf + _
                           "Certifique-se que o nome da planilha dentro do arquivo a ser importada seja [Estoque].", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno

                End Try


                Dim celulaA1 As String = excel.Range("A1").Value
                Dim celulaB1 As String = excel.Range("B1").Value
                Dim celulaC1 As String = excel.Range("C1").Value
                Dim celulaD1 As String = excel.Range("D1").Value
                Dim celulaE1 As String = excel.Range("E1").Value
                Dim celulaF1 As String = excel.Range("F1").Value
                Dim celulaG1 As String = excel.Range("G1").Value


                ' Headings A1 to E1 are checked in order, and the first mismatch names its column
                ' and returns "". For example, "código produto" in A1 passes, because both sides
                ' are upper-cased before comparing.
                If UCase(celulaA1) <> UCase("Código Produto") Then
                    MsgBox("Coluna [Código Produto] é de importação obrigatória, verifique sua planilha!", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno
                ElseIf UCase(celulaB1) <> UCase("Nome Produto") Then
                    MsgBox("Coluna [Nome Produto] é de importação obrigatória, verifique sua planilha!", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno
                ElseIf UCase(celulaC1) <> UCase("Unidade") Then
                    MsgBox("Coluna [Unidade] é de importação obrigatória, verifique sua planilha!", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno
                ElseIf UCase(celulaD1) <> UCase("Grupo") Then
                    MsgBox("Coluna [Grupo] é de importação obrigatória, verifique sua planilha!", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno
                ElseIf UCase(celulaE1) <> UCase("SubGrupo") Then
                    MsgBox("Coluna [SubGrupo] é de importação obrigatória, verifique sua planilha!", MsgBoxStyle.Information, "Ferramentas.net")
                    Return Retorno
                End If

                ' Reached only when all five headings match; this non-empty value also lets
                ' Finally close the workbook and release Excel.
                Retorno = NomeArquivo


            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
            btnAguarde.Visible = False

            Me.Cursor = Cursors.Default

            ' Finally runs even after the early Returns, but those leave Retorno empty and skip
            ' this block. The repeated collections let released COM wrappers be finalized.
            If Retorno <> "" Then

                wb.close()
                If Runtime.InteropServices.Marshal.IsComObject(excel) Then Runtime.InteropServices.Marshal.ReleaseComObject(excel)
                excel = Nothing
                System.GC.Collect()
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
                System.GC.Collect()

            End If
        End Try
        Return Retorno
    End Function
    Public Function ProcuraArquivo(ByVal NomeArquivoSugerido As String, ByVal DiretorioInicial As String, ByVal Filtro As String) As String

        Dim Retorno As String = ""

        Dim DialogoAbrirArquivo As New OpenFileDialog

        DialogoAbrirArquivo.InitialDirectory = DiretorioInicial
        DialogoAbrirArquivo.Filter = Filtro
        DialogoAbrirArquivo.FileName = NomeArquivoSugerido
        DialogoAbrirArquivo.FilterIndex = 2
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        DialogoAbrirArquivo.RestoreDirectory = True

        ' Only an OK result yields the chosen path; any other result gives "".
        If DialogoAbrirArquivo.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Retorno = DialogoAbrirArquivo.FileName
        Else
            Retorno = ""
        End If
        Return Retorno
    End Function
    ''' <summary>
    ''' Resets the thirteen field-name variables to empty strings; any error is ignored.
    ''' </summary>
    Private Sub ExcelColunasClear()
        Try

            fldCod = ""
            fldNome = ""
            fldUn = ""
            fldGrupo = ""
            fldSubGrupo = ""
            fldPreco = ""
            fldLocalImpressao = ""
            fldTributo = ""
            fldImposto = ""
            fldLoja = ""
            fldTextoFiscal = ""
            fldTextoBotaoTouch = ""
            fldTextoBotaoPocket = ""

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
