' Fills up to eighteen observation buttons on a touch counter-sale form with one page of
' observation texts read from the database. The starting row comes from the form-level
' ObservaçãoIndex, so the same routine serves every page. If a page turns out empty, it steps back
' one page and queries again. The list is either every observation or only those linked to
' subgroups, depending on configuration.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once the buttons are loaded, or at once when observations are disabled for
    ''' touch. There is no Catch, so a database error propagates to the caller after Finally has
    ''' closed the reader and the connection. MaisVendidos with Subgrupos selects observations for a
    ''' list of subgroups. Otherwise the subgroup in txtSubgrupoSelect is used.
    ''' </summary>
    Private Function CarregaObservação(Optional ByVal MaisVendidos As Boolean = False, Optional Subgrupos As String = "") As Boolean

        Dim RetornoObs As Boolean = False
        Dim SqlConec As SqlConnection = Nothing
        Dim Dr As SqlDataReader = Nothing

        Try
            ' Exit Try still runs Finally, where both objects are Nothing and nothing is closed,
            ' then returns True without touching the buttons.
            If Config.Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                RetornoObs = True
                Exit Try
            Else
                ' Called before any query, so buttons with no row on this page keep whatever this
                ' call leaves in them.
                FrmEraseBotaoObservacao()
            End If



' Jump target for the step-back retry below. Each pass builds a new connection and a new query.
Repete:

            Dim ConexaoSqlTalvibex As String
            ' An offline terminal reads from the local database instead of the main one.
            If FTPFlexivel.ComCLS.TerminalOffLine Then
                ConexaoSqlTalvibex = Config.ConexaoDadosLocal
            Else
                ConexaoSqlTalvibex = Config.ConexaoDados
            End If

            SqlConec = New SqlConnection(ConexaoSqlTalvibex)

            Dim SQLComando As SqlCommand
            Dim SQLTexto As String

            If Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then 'Parâmetro
                SQLTexto = "SELECT [Observação] FROM Observações ORDER BY [Observação]"
            Else
                If MaisVendidos = True Then
                    ' Subgrupos is placed verbatim inside IN (...), so it must already be a valid
                    ' comma-separated SQL list. DISTINCT removes an observation linked to more
                    ' than one of those subgroups.
                    SQLTexto = "SELECT DISTINCT(Observações.[Observação]) FROM Observações INNER JOIN [Observações Subgrupos] ON [Observações Subgrupos].[Código Observação] = Observações.[Código Observação] WHERE [Subgrupo]  IN  (" & Subgrupos & ") ORDER BY Observações.[Observação]"
                Else
                    ' The subgroup text is passed through crtTexto before being appended as the
                    ' procedure argument.
                    SQLTexto = "EXECUTE Observacoes_Carrega_Lista_Subgrupo " & FuncoesDados.crtTexto(Me.txtSubgrupoSelect.Text)
                End If
            End If
            SQLComando = New SqlCommand(SQLTexto, SqlConec)
            ' Contador is the 1-based number of the row being read. Contador2 counts the rows
            ' actually placed on buttons in this pass.
            Dim Contador As Long = 1
            Dim Contador2 As Long = 0

            SqlConec.Open()
            Dr = SQLComando.ExecuteReader
            While Dr.Read
                ' Rows up to ObservaçãoIndex belong to earlier pages and are read only to be
                ' skipped.
                If Contador >= ObservaçãoIndex + 1 Then

                    Contador2 += 1

                    ' The button slot is the row number relative to the page start. For example,
                    ' with ObservaçãoIndex = 18, row 19 goes to button 1 and row 36 to button 18.
                    Select Case Contador - ObservaçãoIndex
                        Case 1
                            ' A NULL observation leaves its button's text unchanged.
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes1.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 2
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes2.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 3
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes3.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 4
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes4.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 5
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes5.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 6
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes6.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 7
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes7.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 8
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes8.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 9
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes9.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 10
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes10.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 11
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes11.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 12
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes12.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 13
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes13.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 14
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes14.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 15
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes15.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 16
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes16.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 17
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes17.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case 18
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes18.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                        Case Else
                            If Not IsDBNull(Dr(0)) Then
                                btnObservacoes1.Text = FuncoesDados.Primeira_Maiscula(Dr(0))
                            End If
                    End Select
                End If

                ' The stop at eighteen placed rows keeps the slot within 1–18 and avoids reading
                ' the rest of the result.
                If Contador2 = 18 Then Exit While

                Contador += 1
            End While

            ' No row fell on this page while past the first page, for example after paging beyond
            ' the end. The index moves back eighteen and the query repeats. The check repeats
            ' until rows appear or the index is no longer positive.
            If Contador2 = 0 And ObservaçãoIndex > 0 Then
                ObservaçãoIndex -= 18
                SqlConec.Close()
                GoTo Repete
            End If

            ' Closes normally here. Finally repeats the close so the reader and connection are
            ' also released when an exception leaves the Try.
            If Not Dr.IsClosed Then Dr.Close()
            If SqlConec.State = ConnectionState.Open Then SqlConec.Close()

            RetornoObs = True

        Finally
            ' Dr can still be Nothing if the early exit or an error happened before ExecuteReader.
            If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
            If SqlConec IsNot Nothing Then SqlConec.Close()
        End Try
End_Function:
        ' Reached after Finally when no exception occurred. RetornoObs is True on both the
        ' disabled path and the loaded path.
        Return RetornoObs

    End Function

End Class
