' Fills the monitor screen with up to eighteen rows from the Imprime_Monitor_Select stored
' procedure, writing each row into a fixed, numbered set of controls: a code label, four buttons
' and a panel. monitorCarrega wraps its work between tempoOff(True) and tempoOff(False) and calls
' limpa before querying. It then reads rows in order, so the first row lands in slot 1, the second
' in slot 2, and so on, calling TamanhoFonte on each slot's buttons and making its panel visible.
' Reading stops when the procedure runs out of rows or once slot 18 is filled, whichever comes
' first. An exception is shown in a message box and makes the method return False; a completed
' read returns True.
Imports System.Data.SqlClient
Imports Util
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports bllUsuarioLogado = ClassesSelleRioNet.LogadoNoSistema
Imports ClassesSelleRioNet
Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

#Region "Metodos privados"

    ''' <summary>
    ''' Realiza a pesquisa e retorna para o painel do Monitor os dados na tabela de Pedidos Registro.
    ''' </summary>
    ''' <remarks>Não há ocorrência</remarks>
    Private Function monitorCarrega(ByVal nome As String) As Boolean

        ' Stays False unless the whole read finishes, because the Catch branch never sets it.
        ' Callers can therefore tell a failed load from an empty one: zero rows still return True.
        Dim ok As Boolean = False

        ' Paired with tempoOff(False) in the outer Finally, so the two calls always match even
        ' when the inner block throws or the message box is shown.
        tempoOff(True)

        ' The outer Try has no Catch. It exists only so the Finally below runs on every exit path,
        ' including an exception raised inside the inner Catch itself.
        Try
            Dim comando As SqlClient.SqlCommand
            ' Row counter that doubles as the slot number. It runs from 1 up to at most 19, so
            ' Long is far wider than the values it holds.
            Dim i As Long

            ' Both the reader and the connection start as Nothing so the Catch can tell whether
            ' each was created before trying to close it.
            Dim leitor As SqlClient.SqlDataReader = Nothing
            Dim conexao As SqlClient.SqlConnection = Nothing

            Try
                ' limpa runs before the connection is opened, so its effect on the slots is in
                ' place before any row is written. A column that comes back NULL leaves its
                ' control with whatever text it has after this call.
                limpa()

                ' The connection string comes from the shared configuration object. The connection
                ' is not opened until the command and the counter are set up.
                conexao = New SqlClient.SqlConnection(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados)

                ' The name reaches the procedure only as the bound @nome parameter and is never
                ' spliced into the command text.
                comando = New SqlClient.SqlCommand("Execute Imprime_Monitor_Select @nome", conexao)
                ' CObj turns the string into an Object so If can choose between it and
                ' DBNull.Value. A Nothing name is sent as SQL NULL, and any other string is sent
                ' as given.
                comando.Parameters.AddWithValue("@nome", If(CObj(nome), DBNull.Value))

                ' Slot numbering starts at 1 to match the control suffixes: row one goes to
                ' lblCodigo1, btnNomeProduto1 and pnlPaineis1.
                i = 1
                ' A bad connection string or an unreachable server throws here, which jumps to the
                ' Catch below with ok still False and no slot written yet.
                conexao.Open()

                ' Rows arrive in the order the procedure returns them. Nothing here sorts them, so
                ' the server alone decides which row lands in which slot.
                leitor = comando.ExecuteReader

                ' Each Read advances one row. With zero rows the body never runs, no panel is made
                ' visible, and the method still reports success.
                While leitor.Read

                    ' Every case expects at least six columns: 0 goes to the code label, 1 to the
                    ' product button's text, 2 to the observation, 3 to the requested quantity, 4
                    ' to the delivered quantity, and 5 to the product button's Tag. A result with
                    ' fewer columns throws IndexOutOfRangeException on the first access beyond its
                    ' width.
                    Select Case i


                        ' First row. The pattern here repeats for every slot up to 18 and differs
                        ' only in the control suffix.
                        Case 1
                            ' Each column is checked for DBNull on its own. A NULL leaves only
                            ' that one control unchanged, and the other controls in the same row
                            ' are still written.
                            If Not IsDBNull(leitor(0)) Then
                                ' Assigning the Object straight to Text relies on late-bound
                                ' conversion, so a numeric code appears as its string form.
                                lblCodigo1.Text = leitor(0)
                            End If

                            ' The product name becomes the button's caption, while its Tag is
                            ' filled separately from column 5 below.
                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto1.Text = leitor(1)
                            End If
                            ' A NULL observation leaves the button's text as it stood before this
                            ' row rather than clearing it.
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao1.Text = leitor(2)
                            End If

                            ' Quantities are written as display text only. Nothing here parses,
                            ' totals or compares them.
                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada1.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue1.Text = leitor(4)
                            End If

                            ' Tag receives the raw column object, not a string, so the value keeps
                            ' the .NET type the reader returned; for example, an Integer stays an
                            ' Integer.
                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto1.Tag = leitor(5)
                            End If

                            ' TamanhoFonte is called only after all four buttons have their new
                            ' text, so it works on this row's values rather than on text from an
                            ' earlier load.
                            TamanhoFonte(btnNomeProduto1, btnObservacao1, btnQtdeSolicitada1, btnQtdeEntregue1)

                            ' Visibility is set last, so a slot is shown only once its controls
                            ' are filled. Slots beyond the returned row count are not touched by
                            ' this method after limpa.
                            pnlPaineis1.Visible = True

                        ' Second row, using the same column-to-control mapping with suffix 2.
                        Case 2
                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo2.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto2.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao2.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada2.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue2.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto2.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto2, btnObservacao2, btnQtdeSolicitada2, btnQtdeEntregue2)

                            pnlPaineis2.Visible = True

                        ' Third row. A result with only two rows never reaches this case, so
                        ' pnlPaineis3 is left however limpa set it.
                        Case 3

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo3.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto3.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao3.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada3.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue3.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto3.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto3, btnObservacao3, btnQtdeSolicitada3, btnQtdeEntregue3)

                            pnlPaineis3.Visible = True


                        ' Fourth row, mapped to the suffix-4 controls.
                        Case 4
                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo4.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto4.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao4.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada4.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue4.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto4.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto4, btnObservacao4, btnQtdeSolicitada4, btnQtdeEntregue4)

                            pnlPaineis4.Visible = True


                        ' Fifth row, mapped to the suffix-5 controls.
                        Case 5

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo5.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto5.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao5.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada5.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue5.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto5.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto5, btnObservacao5, btnQtdeSolicitada5, btnQtdeEntregue5)

                            pnlPaineis5.Visible = True


                        ' Sixth row, mapped to the suffix-6 controls.
                        Case 6

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo6.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto6.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao6.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada6.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue6.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto6.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto6, btnObservacao6, btnQtdeSolicitada6, btnQtdeEntregue6)

                            pnlPaineis6.Visible = True


                        ' Seventh row, mapped to the suffix-7 controls.
                        Case 7

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo7.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto7.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao7.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada7.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue7.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto7.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto7, btnObservacao7, btnQtdeSolicitada7, btnQtdeEntregue7)

                            pnlPaineis7.Visible = True


                        ' Eighth row, reached only when at least eight rows come back. With seven
                        ' rows, Read returns False while i is 8, so this case never runs.
                        Case 8

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo8.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto8.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao8.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada8.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue8.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto8.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto8, btnObservacao8, btnQtdeSolicitada8, btnQtdeEntregue8)

                            pnlPaineis8.Visible = True


                        ' Ninth row, mapped to the suffix-9 controls.
                        Case 9

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo9.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto9.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao9.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada9.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue9.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto9.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto9, btnObservacao9, btnQtdeSolicitada9, btnQtdeEntregue9)

                            pnlPaineis9.Visible = True


                        ' Tenth row, mapped to the suffix-10 controls.
                        Case 10

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo10.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto10.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao10.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada10.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue10.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto10.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto10, btnObservacao10, btnQtdeSolicitada10, btnQtdeEntregue10)

                            pnlPaineis10.Visible = True


                        ' Eleventh row, mapped to the suffix-11 controls.
                        Case 11

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo11.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto11.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao11.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada11.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue11.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto11.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto11, btnObservacao11, btnQtdeSolicitada11, btnQtdeEntregue11)

                            pnlPaineis11.Visible = True


                        ' Twelfth row, mapped to the suffix-12 controls.
                        Case 12

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo12.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto12.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao12.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada12.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue12.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto12.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto12, btnObservacao12, btnQtdeSolicitada12, btnQtdeEntregue12)

                            pnlPaineis12.Visible = True


                        ' Thirteenth row, mapped to the suffix-13 controls.
                        Case 13

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo13.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto13.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao13.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada13.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue13.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto13.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto13, btnObservacao13, btnQtdeSolicitada13, btnQtdeEntregue13)

                            pnlPaineis13.Visible = True


                        ' Fourteenth row, mapped to the suffix-14 controls.
                        Case 14

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo14.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto14.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao14.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada14.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue14.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto14.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto14, btnObservacao14, btnQtdeSolicitada14, btnQtdeEntregue14)

                            pnlPaineis14.Visible = True


                        ' Fifteenth row, mapped to the suffix-15 controls.
                        Case 15

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo15.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto15.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao15.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada15.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue15.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto15.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto15, btnObservacao15, btnQtdeSolicitada15, btnQtdeEntregue15)

                            pnlPaineis15.Visible = True

                        ' Sixteenth row, mapped to the suffix-16 controls.
                        Case 16

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo16.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto16.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao16.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada16.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue16.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto16.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto16, btnObservacao16, btnQtdeSolicitada16, btnQtdeEntregue16)

                            pnlPaineis16.Visible = True

                        ' Seventeenth row, mapped to the suffix-17 controls.
                        Case 17

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo17.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto17.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao17.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada17.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue17.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto17.Tag = leitor(5)
                            End If

                            TamanhoFonte(btnNomeProduto17, btnObservacao17, btnQtdeSolicitada17, btnQtdeEntregue17)

                            pnlPaineis17.Visible = True

                        ' Last slot. After this row i becomes 19 and the loop exits, so the
                        ' nineteenth and later rows are never read.
                        Case 18

                            If Not IsDBNull(leitor(0)) Then
                                lblCodigo18.Text = leitor(0)
                            End If

                            If Not IsDBNull(leitor(1)) Then
                                btnNomeProduto18.Text = leitor(1)
                            End If
                            If Not IsDBNull(leitor(2)) Then
                                btnObservacao18.Text = leitor(2)
                            End If

                            If Not IsDBNull(leitor(3)) Then
                                btnQtdeSolicitada18.Text = leitor(3)
                            End If

                            If Not IsDBNull(leitor(4)) Then
                                btnQtdeEntregue18.Text = leitor(4)
                            End If

                            If Not IsDBNull(leitor(5)) Then
                                btnNomeProduto18.Tag = leitor(5)
                            End If

                            ' The last slot gets the same font step as the others before its panel
                            ' is shown.
                            TamanhoFonte(btnNomeProduto18, btnObservacao18, btnQtdeSolicitada18, btnQtdeEntregue18)

                            pnlPaineis18.Visible = True

                    End Select

                    ' The counter is advanced after the Select, so the next row targets the next
                    ' slot.
                    i = i + 1

                    ' Limits the screen to 18 slots. With 25 rows, slots 1 to 18 fill, i reaches
                    ' 19 after the eighteenth row, and the loop ends with 7 rows unread. With 10
                    ' rows, Read ends the loop first, with i at 11.
                    If i = 19 Then Exit While

                End While

                ' The reader is closed before the connection, so the result set is released first.
                ' When the loop exits early, the reader still has unread rows, and Close discards
                ' them.
                If leitor.IsClosed = False Then leitor.Close()

                ' Checked against Open, so a connection that is already closed is left alone.
                If conexao.State = ConnectionState.Open Then conexao.Close()

                ' Reached only after both closes succeed, so True means every available row, up to
                ' eighteen, was written to its slot.
                ok = True

            Catch ex As Exception
                ' Guards against both Nothing and an already closed reader, since the failure may
                ' happen before ExecuteReader returns or after the reader was closed above.
                If leitor IsNot Nothing AndAlso leitor.IsClosed = False Then leitor.Close()
                ' Close on a SqlConnection may be called on a connection that is already closed,
                ' so only Nothing needs checking here.
                If conexao IsNot Nothing Then conexao.Close()
                ' Only the message text is shown. ok stays False, and any slots filled before the
                ' failure stay visible with their new values.
                MsgBox(ex.Message)
            End Try

        Finally
            ' Runs only after the Catch's message box is dismissed, because MsgBox blocks until
            ' then.
            tempoOff(False)
        End Try

        ' False only when the inner Catch ran. An empty result or a result cut off at 18 rows both
        ' return True.
        Return ok

    End Function

#End Region

End Class
