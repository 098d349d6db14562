' These helpers support the monthly SPED inventory on the cash-closing form: reading the
' configured start time, changing the status of an auxiliary inventory row, and running the
' inventory stored procedure. RetornaHorarioInventarioSPED reads one time value from the controls
' configuration table. AlteraStatusInventarioSPED updates the status of the row for a given
' reference date. RealizaInventarioSPED shows a wait message while it executes
' Inventario_Mensal_SPED. Errors are shown in a message box rather than passed on to the caller.
Imports TalraRel.FuncoesDados
Imports TalraRel.FuncoesImpressão
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.Funcoes
Imports Util.Conversoes
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Login

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function RetornaHorarioInventarioSPED() As DateTime

        Dim comando As String
        Dim dadosRet As System.Data.DataSet
        Dim horario As DateTime

        Try
            '13-03-2016, incluido o campo [hora_inicio_inventario_SPED] passando o horario de inicio de geração do inventario SPED
            comando = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If dadosRet IsNot Nothing Then
                dadosRet.Dispose()
            End If

            ' If the query fails or throws, horario keeps its default DateTime value, and that
            ' default is what the caller receives.
            If RetornaConsulta(dadosRet, CStr(ClassesDraveDex.Configuracoes.Config.ConexaoDados), comando) Then

                If dadosRet.Tables(0).Rows.Count > 0 Then
                    horario = Convert.ToDateTime(dadosRet.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
                Else
                    ' An empty table falls back to 08:00; converting a time-only string gives the
                    ' current date at that hour.
                    horario = Convert.ToDateTime("08:00:00")
                End If

                dadosRet.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return horario

    End Function

    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Dim consulta As String

        Try
            ' The result starts as True, so only a failed execution or an exception turns it
            ' False.
            AlteraStatusInventarioSPED = True

            '21-02-2016, incluido comando para alterar o status do inventario que será gerado para o SPED
            consulta = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString & " WHERE [Data_Referencia] = " & Converters.C_dateCampo(data)
            If QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, consulta, False, True) = False Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try

    End Function

    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean

        Dim consulta As String

        Try

            ' The label is sized and shown before the long blocking call. DoEvents lets it paint
            ' first, because the stored procedure runs on the UI thread.
            lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            lblMensagem.Visible = False
            ' The touch layout uses a wider label (632 instead of 384) and a 16pt font instead of
            ' 14pt.
            If FuncoesDados.ComCLS.UsandoTouch = True Then
                lblAguarde.Size = New Drawing.Size(632, 69)
                lblAguarde.Location = New Drawing.Point(81, 250)
                lblAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                lblAguarde.Visible = True
                Application.DoEvents()
            Else
                lblAguarde.Size = New Drawing.Size(384, 69)
                lblAguarde.Location = New Drawing.Point(81, 250)
                lblAguarde.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                lblAguarde.Visible = True
                Application.DoEvents()
            End If

            ' Arguments go in this order: reference date, continuation flag as a string literal,
            ' then the configured cash register number.
            consulta = "Execute Inventario_Mensal_SPED "
            consulta &= C_dateCampo(data_ref) & ", "
            consulta &= C_strCampo(continua, False) & ", "
            consulta &= ClassesDraveDex.Configuracoes.Config.CaixaNumero

            If QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, consulta, False, True) Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
            End If

        Catch ex As Exception
            ' After an exception the result is never assigned, so the function returns False.
            MsgBox(ex.Message)
        Finally
            ' The label, cursor and message are restored whether the procedure succeeded, failed
            ' or threw.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            lblMensagem.Visible = True
        End Try

    End Function

End Class
