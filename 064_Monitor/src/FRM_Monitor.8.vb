' Drives a grid of up to eighteen product slots on a monitor form. Each slot has a panel, a
' product name, an observation, a delivered quantity, a requested quantity, a code label and a
' counter kept in the product button's Tag. limpa empties and hides every slot. A click on a
' slot's delivered-quantity button passes the slot number to ProduziuItem, which sends one update
' through execute to the Imprime_Monitor_Update procedure; it then either raises the delivered
' count on screen or reloads the whole monitor with monitorCarrega(local). restaura, after a
' confirmation and an existence check, undoes the last finished item through
' Imprime_Monitor_Restaurar. ProduziuItem and restaura both call tempoOff(True) first and
' tempoOff(False) in a Finally block.
Imports System.Drawing
Imports System.Windows.Forms
Imports Modulo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.BancoDados
Imports ClassesSelleRioNet.Servicos
Imports Util

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

#Region "LIMPA VISUAL"
    ''' <summary>
    ''' Resets all eighteen slots to blank and hidden, one block of six assignments per slot, in
    ''' slot order. Only the panel's text and visibility and the four button captions are touched.
    ''' The lblCodigoN captions and the Tag on btnNomeProdutoN keep whatever they held, so code that
    ''' refills the slots must overwrite those itself. An exception stops the resets at the slot
    ''' where it happened, and later slots stay as they were.
    ''' </summary>
    Private Sub limpa()
        Try

            ' Text is cleared before the panel is hidden, so a slot shown again later has no stale
            ' caption unless new text is assigned.
            pnlPaineis1.Text = ""
            pnlPaineis1.Visible = False
            btnNomeProduto1.Text = ""
            btnObservacao1.Text = ""
            btnQtdeEntregue1.Text = ""
            btnQtdeSolicitada1.Text = ""

            pnlPaineis2.Text = ""
            pnlPaineis2.Visible = False
            btnNomeProduto2.Text = ""
            btnObservacao2.Text = ""
            btnQtdeEntregue2.Text = ""
            btnQtdeSolicitada2.Text = ""

            pnlPaineis3.Text = ""
            pnlPaineis3.Visible = False
            btnNomeProduto3.Text = ""
            btnObservacao3.Text = ""
            btnQtdeEntregue3.Text = ""
            btnQtdeSolicitada3.Text = ""

            pnlPaineis4.Text = ""
            pnlPaineis4.Visible = False
            btnNomeProduto4.Text = ""
            btnObservacao4.Text = ""
            btnQtdeEntregue4.Text = ""
            btnQtdeSolicitada4.Text = ""

            pnlPaineis5.Text = ""
            pnlPaineis5.Visible = False
            btnNomeProduto5.Text = ""
            btnObservacao5.Text = ""
            btnQtdeEntregue5.Text = ""
            btnQtdeSolicitada5.Text = ""

            pnlPaineis6.Text = ""
            pnlPaineis6.Visible = False
            btnNomeProduto6.Text = ""
            btnObservacao6.Text = ""
            btnQtdeEntregue6.Text = ""
            btnQtdeSolicitada6.Text = ""

            pnlPaineis7.Text = ""
            pnlPaineis7.Visible = False
            btnNomeProduto7.Text = ""
            btnObservacao7.Text = ""
            btnQtdeEntregue7.Text = ""
            btnQtdeSolicitada7.Text = ""

            pnlPaineis8.Text = ""
            pnlPaineis8.Visible = False
            btnNomeProduto8.Text = ""
            btnObservacao8.Text = ""
            btnQtdeEntregue8.Text = ""
            btnQtdeSolicitada8.Text = ""

            pnlPaineis9.Text = ""
            pnlPaineis9.Visible = False
            btnNomeProduto9.Text = ""
            btnObservacao9.Text = ""
            btnQtdeEntregue9.Text = ""
            btnQtdeSolicitada9.Text = ""

            pnlPaineis10.Text = ""
            pnlPaineis10.Visible = False
            btnNomeProduto10.Text = ""
            btnObservacao10.Text = ""
            btnQtdeEntregue10.Text = ""
            btnQtdeSolicitada10.Text = ""

            pnlPaineis11.Text = ""
            pnlPaineis11.Visible = False
            btnNomeProduto11.Text = ""
            btnObservacao11.Text = ""
            btnQtdeEntregue11.Text = ""
            btnQtdeSolicitada11.Text = ""

            pnlPaineis12.Text = ""
            pnlPaineis12.Visible = False
            btnNomeProduto12.Text = ""
            btnObservacao12.Text = ""
            btnQtdeEntregue12.Text = ""
            btnQtdeSolicitada12.Text = ""

            pnlPaineis13.Text = ""
            pnlPaineis13.Visible = False
            btnNomeProduto13.Text = ""
            btnObservacao13.Text = ""
            btnQtdeEntregue13.Text = ""
            btnQtdeSolicitada13.Text = ""

            pnlPaineis14.Text = ""
            pnlPaineis14.Visible = False
            btnNomeProduto14.Text = ""
            btnObservacao14.Text = ""
            btnQtdeEntregue14.Text = ""
            btnQtdeSolicitada14.Text = ""

            pnlPaineis15.Text = ""
            pnlPaineis15.Visible = False
            btnNomeProduto15.Text = ""
            btnObservacao15.Text = ""
            btnQtdeEntregue15.Text = ""
            btnQtdeSolicitada15.Text = ""

            pnlPaineis16.Text = ""
            pnlPaineis16.Visible = False
            btnNomeProduto16.Text = ""
            btnObservacao16.Text = ""
            btnQtdeEntregue16.Text = ""
            btnQtdeSolicitada16.Text = ""

            pnlPaineis17.Text = ""
            pnlPaineis17.Visible = False
            btnNomeProduto17.Text = ""
            btnObservacao17.Text = ""
            btnQtdeEntregue17.Text = ""
            btnQtdeSolicitada17.Text = ""

            pnlPaineis18.Text = ""
            pnlPaineis18.Visible = False
            btnNomeProduto18.Text = ""
            btnObservacao18.Text = ""
            btnQtdeEntregue18.Text = ""
            btnQtdeSolicitada18.Text = ""
        Catch ex As Exception
            ' Errors are shown to the operator and not rethrown, so a caller of limpa carries on
            ' as if every slot had been reset.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "LANCA PRODUCAO"
    ''' <summary>
    ''' Eighteen handlers follow, one per slot, each wired by Handles to its own btnQtdeEntregueN
    ''' and passing only that slot's number. The Boolean result of ProduziuItem is discarded, so
    ''' failures surface only through the message boxes inside it. Adding a slot needs a handler
    ''' here, a new Case in ProduziuItem and a new block in limpa.
    ''' </summary>
    Private Sub btnQtdeEntregue1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue1.Click
        ProduziuItem(1)
    End Sub
    Private Sub btnQtdeEntregue2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue2.Click
        ProduziuItem(2)
    End Sub
    Private Sub btnQtdeEntregue3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue3.Click
        ProduziuItem(3)
    End Sub
    Private Sub btnQtdeEntregue4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue4.Click
        ProduziuItem(4)
    End Sub
    Private Sub btnQtdeEntregue5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue5.Click
        ProduziuItem(5)
    End Sub
    Private Sub btnQtdeEntregue6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue6.Click
        ProduziuItem(6)
    End Sub
    Private Sub btnQtdeEntregue7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue7.Click
        ProduziuItem(7)
    End Sub
    Private Sub btnQtdeEntregue8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue8.Click
        ProduziuItem(8)
    End Sub
    Private Sub btnQtdeEntregue9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue9.Click
        ProduziuItem(9)
    End Sub
    Private Sub btnQtdeEntregue10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue10.Click
        ProduziuItem(10)
    End Sub
    Private Sub btnQtdeEntregue11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue11.Click
        ProduziuItem(11)
    End Sub
    Private Sub btnQtdeEntregue12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue12.Click
        ProduziuItem(12)
    End Sub
    Private Sub btnQtdeEntregue13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue13.Click
        ProduziuItem(13)
    End Sub
    Private Sub btnQtdeEntregue14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue14.Click
        ProduziuItem(14)
    End Sub
    Private Sub btnQtdeEntregue15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue15.Click
        ProduziuItem(15)
    End Sub
    Private Sub btnQtdeEntregue16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue16.Click
        ProduziuItem(16)
    End Sub
    Private Sub btnQtdeEntregue17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue17.Click
        ProduziuItem(17)
    End Sub
    Private Sub btnQtdeEntregue18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtdeEntregue18.Click
        ProduziuItem(18)
    End Sub
    ''' <summary>
    ''' Sends one slot's state to the database as a single Execute statement and reports whether it
    ''' ran. It returns True only when QueryExecuteBD returns True. If that call returns False, the
    ''' function reaches its end without a Return and, as a Boolean Function, yields False. An
    ''' exception also yields False, after the message box. ProduziuItem relies on that False to
    ''' leave the screen unchanged.
    ''' </summary>
    Private Function execute(deleta As Boolean, codigo As String, produto As String, observação As String, contador As String) As Boolean
        Try
            ' The procedure's arguments are positional, so the order appended here (code, product,
            ' observation, delete flag, counter) is the order the procedure receives them.
            ' Reordering these lines changes what each value means.
            Dim Sql As String = "Execute Imprime_Monitor_Update "
            ' Each value is formatted into the SQL text by the Numero and Texto helpers rather
            ' than bound as a parameter. Only this first argument has no leading comma.
            Sql &= Numero.banco(codigo, False)
            Sql &= "," & Texto.banco(produto, 0, False)
            Sql &= "," & Texto.banco(observação, 0, False)
            ' deleta comes from ProduziuItem and is True exactly when the click being recorded
            ' reaches or passes the requested quantity.
            Sql &= "," & Conversoes.Converters.crtBooleano(deleta)
            ' contador arrives from the product button's Tag, converted to String at the call
            ' site.
            Sql &= "," & Numero.banco(contador, False)
            ' The statement runs on the connection in Configuracoes.Config.ConexaoDados, and only
            ' a True result counts as success.
            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, Sql, False, True, False) Then
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Records one unit delivered for the chosen slot and updates the screen to match. It compares
    ''' delivered + 1 with requested. If the sum is below requested, execute is called with the
    ''' delete flag False and the delivered caption goes up by one. At or above requested, the flag
    ''' is True and monitorCarrega(local) reloads the monitor instead. The screen changes only after
    ''' execute succeeds, so a database failure leaves the captions as they were and returns False.
    ''' A number outside 1 to 18 matches no Case and returns True without touching the database.
    ''' </summary>
    Private Function ProduziuItem(Escolhido As Integer) As Boolean
        ' Assigning to the function name sets the value that the Exit Function in the Catch block
        ' returns, so an exception yields False.
        ProduziuItem = False
        ' Paired with tempoOff(False) in Finally, which runs on every exit, including the early
        ' Return False and exceptions.
        tempoOff(True)
        Try
            Dim Contador As String = ""
            Dim Deleta As Boolean = False

            Select Case Escolhido
                Case 1
                    ' Example: delivered 2 and requested 5 gives 3 < 5, so Deleta is False.
                    ' Delivered 4 and requested 5 gives 5, which is not below 5, so Deleta is
                    ' True. A delivered count already at or above requested also gives True.
                    If Numero.c_double(btnQtdeEntregue1.Text) + 1 < Numero.c_double(btnQtdeSolicitada1.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    ' The code label, the product and observation captions and the Tag counter are
                    ' read directly from this slot's controls, so they must be filled before the
                    ' click for the right record to be updated.
                    If execute(Deleta, lblCodigo1.Text, btnNomeProduto1.Text, btnObservacao1.Text, btnNomeProduto1.Tag) = False Then
                        Return False
                    Else
                        ' This test is the exact complement of the one that set Deleta, and it
                        ' reads the same unchanged captions. The reload therefore happens exactly
                        ' when True was sent.
                        If Numero.c_double(btnQtdeEntregue1.Text) + 1 >= Numero.c_double(btnQtdeSolicitada1.Text) Then
                            ' Calls monitorCarrega(local) instead of editing this slot's captions.
                            ' With delivered 4 of 5, the caption is never set to 5 here.
                            monitorCarrega(local)
                        Else
                            ' Continuing the example, delivered 2 of 5 becomes 3. The Double sum
                            ' is converted implicitly into the caption text.
                            btnQtdeEntregue1.Text = Numero.c_double(btnQtdeEntregue1.Text) + 1
                        End If
                    End If
                ' Cases 2 to 18 repeat case 1 exactly, each reading only its own numbered
                ' controls. A change to the rule must be made in all eighteen blocks.
                Case 2
                    If Numero.c_double(btnQtdeEntregue2.Text) + 1 < Numero.c_double(btnQtdeSolicitada2.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo2.Text, btnNomeProduto2.Text, btnObservacao2.Text, btnNomeProduto2.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue2.Text) + 1 >= Numero.c_double(btnQtdeSolicitada2.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue2.Text = Numero.c_double(btnQtdeEntregue2.Text) + 1
                        End If
                    End If
                Case 3
                    If Numero.c_double(btnQtdeEntregue3.Text) + 1 < Numero.c_double(btnQtdeSolicitada3.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo3.Text, btnNomeProduto3.Text, btnObservacao3.Text, btnNomeProduto3.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue3.Text) + 1 >= Numero.c_double(btnQtdeSolicitada3.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue3.Text = Numero.c_double(btnQtdeEntregue3.Text) + 1
                        End If
                    End If
                Case 4
                    If Numero.c_double(btnQtdeEntregue4.Text) + 1 < Numero.c_double(btnQtdeSolicitada4.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo4.Text, btnNomeProduto4.Text, btnObservacao4.Text, btnNomeProduto4.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue4.Text) + 1 >= Numero.c_double(btnQtdeSolicitada4.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue4.Text = Numero.c_double(btnQtdeEntregue4.Text) + 1
                        End If
                    End If
                Case 5
                    If Numero.c_double(btnQtdeEntregue5.Text) + 1 < Numero.c_double(btnQtdeSolicitada5.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo5.Text, btnNomeProduto5.Text, btnObservacao5.Text, btnNomeProduto5.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue5.Text) + 1 >= Numero.c_double(btnQtdeSolicitada5.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue5.Text = Numero.c_double(btnQtdeEntregue5.Text) + 1
                        End If
                    End If
                Case 6
                    If Numero.c_double(btnQtdeEntregue6.Text) + 1 < Numero.c_double(btnQtdeSolicitada6.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo6.Text, btnNomeProduto6.Text, btnObservacao6.Text, btnNomeProduto6.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue6.Text) + 1 >= Numero.c_double(btnQtdeSolicitada6.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue6.Text = Numero.c_double(btnQtdeEntregue6.Text) + 1
                        End If
                    End If
                Case 7
                    If Numero.c_double(btnQtdeEntregue7.Text) + 1 < Numero.c_double(btnQtdeSolicitada7.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo7.Text, btnNomeProduto7.Text, btnObservacao7.Text, btnNomeProduto7.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue7.Text) + 1 >= Numero.c_double(btnQtdeSolicitada7.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue7.Text = Numero.c_double(btnQtdeEntregue7.Text) + 1
                        End If
                    End If
                Case 8
                    If Numero.c_double(btnQtdeEntregue8.Text) + 1 < Numero.c_double(btnQtdeSolicitada8.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo8.Text, btnNomeProduto8.Text, btnObservacao8.Text, btnNomeProduto8.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue8.Text) + 1 >= Numero.c_double(btnQtdeSolicitada8.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue8.Text = Numero.c_double(btnQtdeEntregue8.Text) + 1
                        End If
                    End If
                Case 9
                    If Numero.c_double(btnQtdeEntregue9.Text) + 1 < Numero.c_double(btnQtdeSolicitada9.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo9.Text, btnNomeProduto9.Text, btnObservacao9.Text, btnNomeProduto9.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue9.Text) + 1 >= Numero.c_double(btnQtdeSolicitada9.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue9.Text = Numero.c_double(btnQtdeEntregue9.Text) + 1
                        End If
                    End If
                Case 10
                    If Numero.c_double(btnQtdeEntregue10.Text) + 1 < Numero.c_double(btnQtdeSolicitada10.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo10.Text, btnNomeProduto10.Text, btnObservacao10.Text, btnNomeProduto10.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue10.Text) + 1 >= Numero.c_double(btnQtdeSolicitada10.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue10.Text = Numero.c_double(btnQtdeEntregue10.Text) + 1
                        End If
                    End If
                Case 11
                    If Numero.c_double(btnQtdeEntregue11.Text) + 1 < Numero.c_double(btnQtdeSolicitada11.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo11.Text, btnNomeProduto11.Text, btnObservacao11.Text, btnNomeProduto11.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue11.Text) + 1 >= Numero.c_double(btnQtdeSolicitada11.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue11.Text = Numero.c_double(btnQtdeEntregue11.Text) + 1
                        End If
                    End If
                Case 12
                    If Numero.c_double(btnQtdeEntregue12.Text) + 1 < Numero.c_double(btnQtdeSolicitada12.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo12.Text, btnNomeProduto12.Text, btnObservacao12.Text, btnNomeProduto12.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue12.Text) + 1 >= Numero.c_double(btnQtdeSolicitada12.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue12.Text = Numero.c_double(btnQtdeEntregue12.Text) + 1
                        End If
                    End If
                Case 13
                    If Numero.c_double(btnQtdeEntregue13.Text) + 1 < Numero.c_double(btnQtdeSolicitada13.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo13.Text, btnNomeProduto13.Text, btnObservacao13.Text, btnNomeProduto13.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue13.Text) + 1 >= Numero.c_double(btnQtdeSolicitada13.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue13.Text = Numero.c_double(btnQtdeEntregue13.Text) + 1
                        End If
                    End If
                Case 14
                    If Numero.c_double(btnQtdeEntregue14.Text) + 1 < Numero.c_double(btnQtdeSolicitada14.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo14.Text, btnNomeProduto14.Text, btnObservacao14.Text, btnNomeProduto14.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue14.Text) + 1 >= Numero.c_double(btnQtdeSolicitada14.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue14.Text = Numero.c_double(btnQtdeEntregue14.Text) + 1
                        End If
                    End If
                Case 15
                    If Numero.c_double(btnQtdeEntregue15.Text) + 1 < Numero.c_double(btnQtdeSolicitada15.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo15.Text, btnNomeProduto15.Text, btnObservacao15.Text, btnNomeProduto15.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue15.Text) + 1 >= Numero.c_double(btnQtdeSolicitada15.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue15.Text = Numero.c_double(btnQtdeEntregue15.Text) + 1
                        End If
                    End If
                Case 16
                    If Numero.c_double(btnQtdeEntregue16.Text) + 1 < Numero.c_double(btnQtdeSolicitada16.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo16.Text, btnNomeProduto16.Text, btnObservacao16.Text, btnNomeProduto16.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue16.Text) + 1 >= Numero.c_double(btnQtdeSolicitada16.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue16.Text = Numero.c_double(btnQtdeEntregue16.Text) + 1
                        End If
                    End If
                Case 17
                    If Numero.c_double(btnQtdeEntregue17.Text) + 1 < Numero.c_double(btnQtdeSolicitada17.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo17.Text, btnNomeProduto17.Text, btnObservacao17.Text, btnNomeProduto17.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue17.Text) + 1 >= Numero.c_double(btnQtdeSolicitada17.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue17.Text = Numero.c_double(btnQtdeEntregue17.Text) + 1
                        End If
                    End If
                Case 18
                    If Numero.c_double(btnQtdeEntregue18.Text) + 1 < Numero.c_double(btnQtdeSolicitada18.Text) Then
                        Deleta = False
                    Else
                        Deleta = True
                    End If

                    If execute(Deleta, lblCodigo18.Text, btnNomeProduto18.Text, btnObservacao18.Text, btnNomeProduto18.Tag) = False Then
                        Return False
                    Else
                        If Numero.c_double(btnQtdeEntregue18.Text) + 1 >= Numero.c_double(btnQtdeSolicitada18.Text) Then
                            monitorCarrega(local)
                        Else
                            btnQtdeEntregue18.Text = Numero.c_double(btnQtdeEntregue18.Text) + 1
                        End If
                    End If
            End Select
            ' Reached after any Case finishes, including one that reloaded the monitor, and also
            ' when no Case matched.
            Return True
        Catch ex As Exception
            ' Shows exceptions from parsing the captions, from the reload and from the caption
            ' update. Exceptions inside execute are caught there and arrive here only as a False
            ' return.
            MsgBox(ex.Message)
            Exit Function
        Finally
            ' Runs after a Return has already fixed the result, so tempoOff(False) cannot change
            ' what the function returns.
            tempoOff(False)
        End Try
    End Function
#End Region
    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub btnbRestaruarUltimo_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Asks whether to restore the last finished item. If the operator confirms and a finished
    ''' record exists, it runs Imprime_Monitor_Restaurar and reloads the monitor. It returns True
    ''' only on that full path. Declining the prompt, finding no record, a False from QueryExecuteBD
    ''' or an exception all return False, and the screen is not reloaded.
    ''' </summary>
    Private Function restaura() As Boolean
        ' Uses the same tempoOff bracket as ProduziuItem, with the Finally block also covering the
        ' Exit Function below.
        tempoOff(True)
        Try
            ' The title of every message here is Configuracoes.Config.paf_nome. Answering No skips
            ' all the work and returns False.
            If MsgBox("Restaurar a última baixa ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                ' Looks up the highest [Contador Finalização] among Monitor rows with [Apagado] =
                ' 1. The value is read afterwards from ComCls.Retorno1, and pass only decides
                ' whether Retorno1 is examined at all.
                Dim pass As Boolean = ComCls.CampoOptional(Configuracoes.Config.ConexaoDados, "SELECT MAX([Contador Finalização]) as [Contador] FROM [Monitor] WHERE [Apagado] = 1", False, True, "Contador")
                If pass = True Then
                    ' In SQL, MAX over no matching rows yields NULL. A blank Retorno1, once
                    ' trimmed, is treated as nothing to restore.
                    If Trim(ComCls.Retorno1) = "" Then
                        MsgBox("Nenhum registro encontrado para restauração !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        ' Exit Function returns the default False, and the Finally block still
                        ' runs.
                        Exit Function
                    Else
                        ' The procedure is called without arguments, so the counter found above
                        ' only decides whether to go ahead and is not passed on.
                        If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, "Execute Imprime_Monitor_Restaurar", False, True, False) = True Then
                            ' The reload happens before the success message, so the restored item
                            ' is already on screen when the operator reads it.
                            monitorCarrega(local)
                            MsgBox("Restauração realizada!", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                            Return True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            tempoOff(False)
        End Try
    End Function

End Class
