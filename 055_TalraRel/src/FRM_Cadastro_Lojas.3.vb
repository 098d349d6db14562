' Maintains the store (loja) registration screen. It loads one store record from the
' Lojas_Seleciona_Registro procedure into the form's controls, and it handles the New, Cancel,
' Save, Delete and Close buttons. The methods share several form fields: the inserindo flag for
' insert mode, rowNumber for the grid row in use, and the allowUpdate/allowDelete permissions.
' UsarCLS.TemWEB decides what happens after a write: the grid is reloaded through loagGrade, or
' its DataSource is cleared and the form emptied. The New button works in two steps: the first
' press starts insert mode, and a later press validates and inserts.
Option Strict Off
#Region "Imports"
Imports ClassesMisterChefNet.FuncoesDados
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Web.Services
Imports System.Web

#End Region
Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Clears the form, runs the select procedure with the code passed through C_numCampo, and
    ''' copies each non-null column into its control. A DBNull column leaves its control as frmClear
    ''' left it. Returns True only when the query succeeds and no exception is raised. If
    ''' RetornaConsulta fails it returns False, and an exception is shown in a message box and also
    ''' gives False.
    ''' </summary>
    Private Function seleciona(ByVal codigo As String, ByVal temGUID As Boolean) As Boolean
        Dim i As Integer
        Dim ds As DataSet
        Dim TempoDateTime As DateTime

        seleciona = False

        Try

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' Clearing first keeps values from the previously shown store from staying in controls
            ' whose column is null in this record.
            frmClear()

            If Not RetornaConsulta(ds, UsarCLS.ConexaoDados, "Execute Lojas_Seleciona_Registro " & C_numCampo(codigo, False), UsarCLS.TemWEB) Then
                seleciona = False
                Exit Function
            Else


                For i = 0 To ds.Tables(0).Rows.Count - 1

                    If Not IsDBNull(ds.Tables(0).Rows(0)("Código Loja")) Then txtNoLoja.Text = CStr(ds.Tables(0).Rows(0)("Código Loja"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Operador")) Then txtOperador.Text = CStr(ds.Tables(0).Rows(0)("Operador"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Data Atualização")) Then

                        ' The value 01/01/1900 is treated as "no update date" and shown as blank.
                        ' Any other value is converted to a date and shown as its short date
                        ' string, cut to at most 11 characters.
                        If ds.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then

                            txtDataAtualizacao.Text = Nothing
                        Else
                            TempoDateTime = Convert.ToDateTime((ds.Tables(0).Rows(0)("Data Atualização")))
                            txtDataAtualizacao.Text = Trim(Mid(TempoDateTime.ToShortDateString, 1, 11))
                        End If

                    End If

                    If Not IsDBNull(ds.Tables(0).Rows(0)("Nome Loja")) Then txtNomeLoja.Text = CStr(ds.Tables(0).Rows(0)("Nome Loja"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Endereço")) Then txtEndereco.Text = CStr(ds.Tables(0).Rows(0)("Endereço"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Bairro")) Then txtBairro.Text = CStr(ds.Tables(0).Rows(0)("Bairro"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Cidade")) Then txtCidade.Text = CStr(ds.Tables(0).Rows(0)("Cidade"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Estado")) Then cbEstado.Text = CStr(ds.Tables(0).Rows(0)("Estado"))

                    ' If both IBGE codes are present, the free-text city box and its label are
                    ' hidden and the webservice box is widened to 504. Otherwise the old city
                    ' field stays visible and the webservice box shrinks to 240 to make room.
                    If Not IsDBNull(ds.Tables(0).Rows(0)("IBGE Cidade")) And Not IsDBNull(ds.Tables(0).Rows(0)("IBGE Estado")) Then
                        txtWebservice.Width = 504
                        txtCidade.Visible = False
                        lblCidadeAntiga.Visible = False

                    Else
                        txtWebservice.Width = 240
                        txtCidade.Visible = True
                        lblCidadeAntiga.Visible = True
                    End If

                    ' Picks the combo entry whose text matches the stored city exactly.
                    ' FindStringExact returns -1 when nothing matches, which leaves the combo with
                    ' no selection.
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                        cbCidade.SelectedIndex = Me.cbCidade.FindStringExact(Convert.ToString(ds.Tables(0).Rows(0)("Cidade")))

                        If (txtCidade.Text = "" And cbEstado.SelectedValue > 0) Then cbCidade.SelectedValue = -1
                    Else
                        ' This is a single-line If. When the state value is 0, the first city is
                        ' selected. Otherwise both statements after Else run and the combo
                        ' selection is cleared. Either way the layout then switches to the hidden
                        ' old-city-field version.
                        If cbEstado.SelectedValue = 0 Then cbCidade.SelectedIndex = 0 Else : cbCidade.SelectedIndex = -1 : cbCidade.SelectedValue = -1

                        txtWebservice.Width = 504
                        txtCidade.Visible = False
                        lblCidadeAntiga.Visible = False

                    End If


                    If Not IsDBNull(ds.Tables(0).Rows(0)("CEP")) Then txtCEP.Text = CStr(ds.Tables(0).Rows(0)("CEP"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("DDI")) Then txtDDI.Text = CStr(ds.Tables(0).Rows(0)("DDI"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("País")) Then txtPais.Text = CStr(ds.Tables(0).Rows(0)("País"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("DDD")) Then txtDDD.Text = CStr(ds.Tables(0).Rows(0)("DDD"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Telefone")) Then txtTelefone.Text = CStr(ds.Tables(0).Rows(0)("Telefone"))

                    If Not IsDBNull(ds.Tables(0).Rows(0)("Fax")) Then txtFax.Text = CStr(ds.Tables(0).Rows(0)("Fax"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Contato")) Then txtContato.Text = CStr(ds.Tables(0).Rows(0)("Contato"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("CNPJ")) Then txtCNPJ.Text = CStr(ds.Tables(0).Rows(0)("CNPJ"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Inscrição Estadual")) Then txtIE.Text = CStr(ds.Tables(0).Rows(0)("Inscrição Estadual"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("E-mail")) Then txtEmail.Text = CStr(ds.Tables(0).Rows(0)("E-mail"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Observação")) Then txtObservacao.Text = CStr(ds.Tables(0).Rows(0)("Observação"))

                    ' Shown with two decimals in the current culture, so a stored 5 appears as
                    ' 5.00 or 5,00.
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Taxa Franquia")) Then txtTaxaFranquia.Text = FormatNumber(CStr(ds.Tables(0).Rows(0)("Taxa Franquia")), 2)
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Taxa Propaganda")) Then txtTaxaPropaganda.Text = FormatNumber(CStr(ds.Tables(0).Rows(0)("Taxa Propaganda")), 2)
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Endereco de Webservice")) Then txtWebservice.Text = CStr(ds.Tables(0).Rows(0)("Endereco de Webservice"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Número")) Then txtNumero.Text = CStr(ds.Tables(0).Rows(0)("Número"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Complemento")) Then txtComplemento.Text = CStr(ds.Tables(0).Rows(0)("Complemento"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Razão Social")) Then txtRazaoSocial.Text = CStr(ds.Tables(0).Rows(0)("Razão Social"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Ambiente")) Then txtAmbiente.Text = CStr(ds.Tables(0).Rows(0)("Ambiente"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Metragem")) Then txtMetragem.Text = CStr(ds.Tables(0).Rows(0)("Metragem"))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Data Abertura")) Then txtDataAbertura.Text = C_Date(CStr(ds.Tables(0).Rows(0)("Data Abertura")))
                    If Not IsDBNull(ds.Tables(0).Rows(0)("Vencimento Contrato")) Then txtVencimentoContrato.Text = C_Date(CStr(ds.Tables(0).Rows(0)("Vencimento Contrato")))
                    ' The stored CRT is used directly as the combo's index, so it must match the
                    ' item position: CRT 2 selects the third item. A value out of range raises an
                    ' exception, which the Catch below turns into a message and a False result.
                    If Not IsDBNull(ds.Tables(0).Rows(0)("CRT")) Then cbCRT.SelectedIndex = CInt(Convert.ToString(ds.Tables(0).Rows(0)("CRT")))

                Next


            End If

            seleciona = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' Runs on every path, including the early Exit Function, so the wait cursor is always
            ' reset.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Function

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click

        Try

            insereClique()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' On the first press (not inserindo) it only calls inicioGravando(False) and fills the default
    ''' state and city, returning False. When already inserting, it validates, inserts, calls
    ''' FrmEvento, and asks whether to add another store.
    ''' </summary>
    Private Function insereClique() As Boolean

        insereClique = False

        Try

            If inserindo Then
                If Not frmValida() Then
                    insereClique = False
                    Exit Function
                End If

                If insere() Then

                    FrmEvento()

                Else

                    insereClique = False
                    Exit Function

                End If
                ' Yes keeps insert mode: the form is cleared and the defaults refilled, then the
                ' grid is reloaded locally or emptied in web mode. No ends insert mode through
                ' finalizaInsert.
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then

                    frmClear()

                    PreencheUFCidadeDefault()

                    If UsarCLS.TemWEB = False Then

                        loagGrade()
                        txtNoLoja.Focus()
                        insereClique = True

                    Else

                        Me.GridControl2.DataSource = Nothing
                        txtNoLoja.Focus()
                        insereClique = True
                    End If
                Else

                    Call finalizaInsert()
                    insereClique = True

                End If

            Else
                Call inicioGravando(False)
                PreencheUFCidadeDefault()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, sending focus to that
    ''' control through LimpaeFoco. Returns True only when every check passes. Shared by
    ''' insereClique and botaoGravar.
    ''' </summary>
    Private Function frmValida() As Boolean

        frmValida = False

        Try

            If txtNoLoja.Text = "" Then

                MsgBox("Código em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

                LimpaeFoco(txtNoLoja, False)
                Exit Function

            ElseIf txtNomeLoja.Text = "" Then

                MsgBox("Nome em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNomeLoja, False)
                Exit Function

            ElseIf txtEmail.Text <> "" AndAlso Not UsarCLS.ValidaEMail(txtEmail.Text) Then

                LimpaeFoco(txtEmail, False)
                Exit Function

            ElseIf cbCidade.SelectedValue = 0 Then

                MsgBox("Selecione uma cidade !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbCidade, False)
                Exit Function

            End If


            frmValida = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click

        Try

            botaoCancela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode and restores the controls' enabled state. It clears the form and refills
    ''' the defaults, then locks the code field. After that it reloads whichever grid row is
    ''' selected, if the grid has any rows.
    ''' </summary>
    Private Sub botaoCancela()

        Try

            inserindo = False
            frmEnabled()
            frmClear()
            PreencheUFCidadeDefault()
            txtNoLoja.ReadOnly = True

            If Me.GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Keeps the first selected row handle in rowNumber; delete later reuses this value to
            ' choose the record to show.
            rowNumber = Me.GridView2.GetSelectedRows()(0)

            seleciona(Me.GridView2.GetRowCellDisplayText(rowNumber, "Código Loja"), False)

            txtBuscaRapida.Focus()


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click

        Try

            botaoGravar()

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The guards run in order: a record must be loaded, update permission must be granted, the
    ''' form must validate, and the user must confirm. Only after all four does atualiza write the
    ''' record.
    ''' </summary>
    Private Function botaoGravar() As Boolean

        botaoGravar = False

        Try

            If txtNoLoja.Text = "" Then

                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            ElseIf allowUpdate = False Then

                MsgBox("Acesso negado!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function

            ElseIf frmValida() = False Then

                botaoGravar = False
                Exit Function

            ElseIf MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then

                botaoGravar = False
                Exit Function

            End If

            ' Only a failed atualiza stops the method at this point; on success it goes on to
            ' refresh the screen.
            If atualiza() Then

            Else

                botaoGravar = False
                Exit Function

            End If

            ' Locally, the saved record and the grid are reloaded so the form shows the stored
            ' values. In web mode the form and the grid are emptied.
            If UsarCLS.TemWEB = False Then

                seleciona(txtNoLoja.Text, False)
                loagGrade()
                botaoGravar = True


            Else

                frmClear()
                PreencheUFCidadeDefault()
                Me.GridControl2.DataSource = Nothing

                botaoGravar = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click

        Try

            delete()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The guards run in order: a code is present, delete permission is granted, and the user
    ''' confirms. The confirmation's default button is No. The record is then deleted through
    ''' Lojas_Delete_Registro, and the screen is refreshed based on TemWEB.
    ''' </summary>
    Private Function delete() As Boolean
        Dim coodeExec As String

        delete = False

        Try

            If Trim(txtNoLoja.Text) = "" Then

                MsgBox("Nenhum registro selecionado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            ElseIf allowDelete = False Then

                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function

            ElseIf MsgBox("Deseja excluir a loja (" & txtNomeLoja.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then

                delete = False
                Exit Function

            End If

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Lojas_Delete_Registro " & C_numCampo(txtNoLoja.Text, False), UsarCLS.TemWEB) = False Then

                delete = False
                Exit Function

            End If

            If UsarCLS.TemWEB Then

                Me.GridControl2.DataSource = Nothing
                frmClear()
                txtBuscaRapida.Focus()


                delete = True

            Else

                If loagGrade() = False Then

                    delete = False
                    Exit Function

                End If

                ' Tries to show the record now at the old rowNumber. If that text is blank, it
                ' falls back to the last row and focuses it; for example, with 4 rows left,
                ' rowNumber becomes 3.
                If Me.GridView2.RowCount <> 0 Then

                    coodeExec = Me.GridView2.GetRowCellDisplayText(rowNumber, "Código Loja")

                    If Trim(coodeExec) = "" Then
                        rowNumber = Me.GridView2.RowCount - 1
                        coodeExec = Me.GridView2.GetRowCellDisplayText(rowNumber, "Código Loja")

                        Me.GridView2.FocusedRowHandle = rowNumber
                    End If

                    seleciona(coodeExec, False)
                    txtBuscaRapida.Focus()

                    delete = True

                    Exit Function

                End If

                ' The grid is empty after the deletion, so there is nothing to show; the form is
                ' just cleared.
                frmClear()
                txtBuscaRapida.Focus()

                delete = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            frmClose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Closing is refused while a new store is being inserted. Otherwise the form closes only after
    ''' the user confirms with Yes.
    ''' </summary>
    Private Sub frmClose()

        Try

            Dim resp As Integer

            If inserindo Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            resp = MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome)

            If resp = MsgBoxResult.Yes Then

                Me.Close()

            End If


        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub


End Class
