' Lets the user pick one search criterion for delivery orders and turns it into a SQL condition
' plus a readable caption. Each radio button goes through trataClickRdn, which enables either the
' period group (with date or date-and-time masks) or the free-text group. Pressing F5 or the
' Filtrar menu item runs executaFiltro, which writes both strings to FuncoesDados.objEP and then
' closes the form. Esc and the Fim item close the form without filtering, and F8 clears the
' choice.
Imports RenroNex
Imports ClassesDraveDex
Public Class FRM_Vendas_Entrega_EP_Filtro_Mapa

    'Controle de saida do formulário
    Private CloseAllowFRM As Boolean = True

#Region "Configuração Tela"
    ''' <summary>
    ''' Registers the skin assembly before anything else so its skins can be applied, then closes
    ''' the form if PageLoad reports a failure.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_EP_Filtro_Mapa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)


            'Exibe os Problemas na Tela
            If Not PageLoad(False) Then
                CloseAllowFRM = True
                Me.Close()
                Return
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False only when an exception is raised; in that case the error is shown and logged
    ''' before returning.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean) As Boolean
        PageLoad = False
        Try
            'formatando  campos
            Call ClearCamposTela(True)
            rdnDataHoraCombinada.Focus()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears dates and the filter text before closing, so the form is left reset whether it closes
    ''' after a filter or on cancel.
    ''' </summary>
    Private Sub CloseFRM()

        Try
            If CloseAllowFRM = True Then
                ClearCamposTela(False)


                CloseAllowFRM = True
                Me.Close()
            Else
                MsgBox("Encerre a operação primeiro...", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets both dates to the current moment, empties the filter field and disables both groups.
    ''' With ClearTudo it also unchecks every radio button; each uncheck raises CheckedChanged,
    ''' which reruns this method with False, and since nothing is then checked the groups stay
    ''' disabled.
    ''' </summary>
    Private Sub ClearCamposTela(ByVal ClearTudo As Boolean)
        Try

            txtDataInicial.DateTime = Now
            txtDataFim.DateTime = Now
            If ClearTudo Then
                rdnDataHoraCombinada.Checked = False
                rdnDataPedido.Checked = False
                rdnNrPedido.Checked = False
                rdnCodigoCliente.Checked = False
                rdnTelefonePedido.Checked = False
            End If

            lblCampoFiltro.Text = "Campo Filtro"
            txtCampoFiltro.Text = ""

            grpFiltro.Enabled = False
            grpPeriodo.Enabled = False

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Controle Filtros"

    ''' <summary>
    ''' One handler covers all five radio buttons, so it also runs for the button that is being
    ''' unchecked.
    ''' </summary>
    Private Sub rdnDataHoraCombinada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdnDataHoraCombinada.CheckedChanged, _
        rdnDataPedido.CheckedChanged, rdnNrPedido.CheckedChanged, rdnCodigoCliente.CheckedChanged, _
        rdnTelefonePedido.CheckedChanged
        trataClickRdn()
    End Sub

    ''' <summary>
    ''' Clears first so switching criterion drops the previous text and dates. The date criteria
    ''' switch the masks between date-and-time and date-only, while the text criteria only relabel
    ''' the shared field.
    ''' </summary>
    Private Sub trataClickRdn()
        ClearCamposTela(False)
        If rdnDataHoraCombinada.Checked = True Then
            txtDataInicial.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
            txtDataInicial.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
            txtDataInicial.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"

            txtDataFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
            txtDataFim.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
            txtDataFim.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"

            grpFiltro.Enabled = False
            grpPeriodo.Enabled = True
            txtDataInicial.Focus()
        ElseIf rdnDataPedido.Checked = True Then
            txtDataInicial.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
            txtDataInicial.Properties.EditFormat.FormatString = "dd/MM/yyyy"
            txtDataInicial.Properties.Mask.EditMask = "dd/MM/yyyy"

            txtDataFim.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
            txtDataFim.Properties.EditFormat.FormatString = "dd/MM/yyyy"
            txtDataFim.Properties.Mask.EditMask = "dd/MM/yyyy"

            grpFiltro.Enabled = False
            grpPeriodo.Enabled = True
            txtDataInicial.Focus()
        ElseIf rdnNrPedido.Checked = True Then
            lblCampoFiltro.Text = "Nº Pedido"
            grpFiltro.Enabled = True
            grpPeriodo.Enabled = False
            txtCampoFiltro.Focus()


        ElseIf rdnCodigoCliente.Checked = True Then
            lblCampoFiltro.Text = "Código Cliente"
            grpFiltro.Enabled = True
            grpPeriodo.Enabled = False
            txtCampoFiltro.Focus()


        ElseIf rdnTelefonePedido.Checked = True Then
            lblCampoFiltro.Text = "Telefone Pedido"
            grpFiltro.Enabled = True
            grpPeriodo.Enabled = False
            txtCampoFiltro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Esc resets and closes, F5 filters and closes only when executaFiltro returns True, and F8
    ''' resets everything while leaving the form open.
    ''' </summary>
    Private Sub FRM_Vendas_Entrega_EP_Filtro_Mapa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call ClearCamposTela(True)
                Call CloseFRM()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.F5 Then
                If executaFiltro() = True Then
                    CloseAllowFRM = True
                    Call CloseFRM()
                    e.Handled = False
                End If
                Exit Sub
            End If

            If e.KeyCode = Keys.F8 Then
                Call ClearCamposTela(True)
                e.Handled = False
                CloseAllowFRM = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when an exception occurs, because the function's default value is never
    ''' replaced, so callers keep the form open. If no radio button is checked, both strings are
    ''' stored empty and True is returned.
    ''' </summary>
    Private Function executaFiltro() As Boolean
        Dim FiltroPesquisa As String = ""
        Dim labelFiltroPesquisa As String = ""
        Dim data1, data2, data3, data4 As Object
        Try
            If rdnDataHoraCombinada.Checked Then

                ' String.Format has no placeholders in its first argument, so data1 is simply the
                ' typed text with ":00" appended; for example, text in dd/MM/yyyy HH:mm form
                ' becomes dd/MM/yyyy HH:mm:00, and data2 gets ":59" so the final minute is
                ' included.
                data1 = String.Format(txtDataInicial.Text & ":00", "dd/MM/yyyy hh:mm.ss")
                data2 = String.Format(txtDataFim.Text & ":59", "dd/MM/yyyy hh:mm.ss")

                FiltroPesquisa = "[Horario Previsto] between "
                ' SQL Server style 103 reads the text as day/month/year, which matches the edit
                ' masks.
                FiltroPesquisa &= "convert(datetime,'" & data1 & "',103) and "
                FiltroPesquisa &= "convert(datetime,'" & data2 & "',103)  "

                labelFiltroPesquisa = rdnDataHoraCombinada.Text & " - Periodo: " & txtDataInicial.Text & " a " & txtDataFim.Text

            ElseIf rdnDataPedido.Checked Then

                ' The start stays as the bare date, i.e. midnight, while the end gets " 23:59"
                ' appended so orders later on the final day still fall inside the between range.
                data3 = String.Format(txtDataInicial.Text, "dd/MM/yyyy hh:mm:ss")
                data4 = String.Format(txtDataFim.Text & " 23:59", "dd/MM/yyyy hh:mm:ss")

                FiltroPesquisa = "[Data Entrega] between "
                FiltroPesquisa &= "convert(datetime,'" & data3 & "',103) and "
                FiltroPesquisa &= "convert(datetime,'" & data4 & "',103)  "

                labelFiltroPesquisa = rdnDataPedido.Text & " - Periodo: " & txtDataInicial.Text & " a " & txtDataFim.Text

            ElseIf rdnNrPedido.Checked = True Then
                ' Doubling single quotes keeps the typed value inside the quoted SQL literal; the
                ' caption keeps the text as typed.
                FiltroPesquisa = "[Nº Cupom Entrega] = '" & txtCampoFiltro.Text.Replace("'", "''") & "'"
                labelFiltroPesquisa = rdnNrPedido.Text & ": " & txtCampoFiltro.Text
            ElseIf rdnCodigoCliente.Checked = True Then
                FiltroPesquisa = "[Código Cliente] = '" & txtCampoFiltro.Text.Replace("'", "''") & "'"
                labelFiltroPesquisa = rdnCodigoCliente.Text & ": " & txtCampoFiltro.Text
            ElseIf rdnTelefonePedido.Checked = True Then
                FiltroPesquisa = "[Telefone] = '" & txtCampoFiltro.Text.Replace("'", "''") & "'"
                labelFiltroPesquisa = rdnTelefonePedido.Text & ": " & txtCampoFiltro.Text
            End If

            'Exibe o resultado
            FuncoesDados.objEP.FiltroPesquisa = FiltroPesquisa
            ' The caption mirrors the condition in readable form, built from the radio text and
            ' the typed values.
            FuncoesDados.objEP.labelFiltroPesquisa = labelFiltroPesquisa

            Return True
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region "Clicks menu"

    'menu botão Fim
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        ' Closes without running the filter, so the values already in objEP are left untouched.
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same path as F5: the form closes only after the condition has been built and stored.
    ''' </summary>
    Private Sub btnMenuFiltrar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiltrar.ItemClick
        Try
            If executaFiltro() = True Then
                CloseAllowFRM = True
                Call CloseFRM()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
