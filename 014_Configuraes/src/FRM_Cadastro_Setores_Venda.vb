' Implements a form for registering and listing sales sectors, each with an ID, a name, a screen
' and a colour. The grid is loaded from a DalSetores instance, and the input group is enabled only
' after New is pressed. Saving first checks that the ID is filled in. ValidaCampos then checks
' each rule against the data layer, and only after the user confirms is the record written with
' Gravar. Toggling the grid's Ativo column asks for confirmation, saves the focused row with
' Alterar and then reloads the grid.
Imports Controles
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClaPadraoDAL
Imports System.Linq
Imports ClassesMisterChefNet.claSetores
Imports DevExpress.XtraEditors

Public Class FRM_Cadastro_Setores_Venda

#Region " Declarações "

#End Region

    ''' <summary>
    ''' Setting DialogResult closes a form shown with ShowDialog and reports Cancel to the caller.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.DialogResult = DialogResult.Cancel
    End Sub

#Region "Load"
    ''' <summary>
    ''' CarregaDadosTela also clears the inputs, so the form opens with an empty entry group.
    ''' </summary>
    Private Sub FRM_Cadastro_Setores_Venda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CarregaDadosTela()
        lblRodaPe.BackColor = Color.FromArgb(166, 198, 239)
        GrupoInserir.Size = New Size(681, 76)
    End Sub
#End Region

    ''' <summary>
    ''' Clears only TextEdit controls (including derived editors) placed directly in GrupoInserir,
    ''' and resets their highlight colour.
    ''' </summary>
    Private Sub LimpaCampos()
        For Each c As TextEdit In GrupoInserir.Controls.OfType(Of TextEdit)()
            c.Text = ""
            c.BackColor = Color.White
            ErrorProvider1.Clear()
        Next
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure marks its control, focuses it and leaves.
    ''' Exit Function returns the never-assigned implicit result, which is False, so only a full
    ''' pass reaches Return res with True.
    ''' </summary>
    Private Function ValidaCampos(objSetor As ClassesMisterChefNet.SetorTO) As Boolean
        Dim objDALSetor As New ClassesMisterChefNet.claSetores.DalSetores()
        Dim res As Boolean

        ErrorProvider1.Clear()
        res = True


        ' The ID is compared as raw text. An empty ID is already rejected by the save handler
        ' before this runs.
        If objDALSetor.VerificaSeIdSetorExiste(txtIdSetor.Text) Then
            ErrorProvider1.SetError(txtIdSetor, "Este ID do Setor já existe! Selecione outro!")
            txtIdSetor.Focus()
            res = False
            Exit Function
        Else
            ErrorProvider1.SetError(txtIdSetor, "")

        End If

        ' ch records that the empty-name check passed, so the name error is cleared only in that
        ' case.
        Dim ch As Boolean
        'FOCO NULO NO NOME DO SETOR
        If txtNomeSetor.Text.Trim().Length = 0 Then
            ErrorProvider1.SetError(txtNomeSetor, "Digite um nome para o setor!")
            txtNomeSetor.Focus()
            res = False
            ch = False
            Exit Function
        Else
            ErrorProvider1.SetError(txtNomeSetor, "")
            ch = True
        End If
        'NOME DUPLICADO DO SETOR
        If objDALSetor.VerificaSeNomeSetorExiste(txtNomeSetor.Text) Then
            ErrorProvider1.SetError(txtNomeSetor, "Já existe um setor com este nome! Escolha outro nome!")
            txtNomeSetor.Focus()
            res = False
            Exit Function
        Else
            If ch = True Then
                ErrorProvider1.SetError(txtNomeSetor, "")
                ch = False
            End If
        End If

        'TELA DO SETOR
        If cboTela.Text.Length = 0 Then
            ErrorProvider1.SetError(cboTela, "Selecione uma tela!")
            cboTela.Focus()
            res = False
            Exit Function
        Else
            ErrorProvider1.SetError(cboTela, "")

        End If

        'ERRO SE FOI SELECIONADO UMA COR DUPLICADA NO SETOR
        If objDALSetor.VerificaSeCorSetorExiste(objSetor.CorTela.R & ";" & objSetor.CorTela.G & ";" & objSetor.CorTela.B) Then
            ' Colours are compared as "R;G;B" text, so a colour of (166,198,239) is looked up as
            ' "166;198;239". Any existing sector with the same three components fails this check.
            ErrorProvider1.SetError(cboSelecionaCor, "Esta cor já esta cadastrada! Selecione outra cor!")
            cboSelecionaCor.Focus()
            res = False
            Exit Function
        Else
            ErrorProvider1.SetError(cboSelecionaCor, "")
        End If

        ' Every failure exits early, so res is still True here.
        If res = True Then
            ErrorProvider1.Clear()
        End If

        Return res

    End Function

    ''' <summary>
    ''' Rebinds the grid to a fresh list from the data layer and clears the entry fields, so any
    ''' pending input is discarded.
    ''' </summary>
    Private Sub CarregaDadosTela()
        Dim objDal As New ClassesMisterChefNet.claSetores.DalSetores

        Grid.DataSource = objDal.ListarTodos
        Grid.RefreshDataSource()
        LimpaCampos()

    End Sub

    ''' <summary>
    ''' Builds the SetorTO from the inputs before validating, because the colour check reads CorTela
    ''' from it.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles btnGravarSetor.Click
        Dim objSetor As New ClassesMisterChefNet.SetorTO
        Try
            ' Uses the untrimmed length, so an ID of only spaces passes this check. The KeyPress
            ' handler, however, admits only digits and backspace.
            If txtIdSetor.Text.Length = 0 Then
                ErrorProvider1.SetError(txtIdSetor, "Digite um valor para o ID!")
                txtIdSetor.Focus()
                Exit Sub
            Else
                ErrorProvider1.SetError(txtIdSetor, "")
            End If
            objSetor.Setor = txtNomeSetor.Text.Trim()
            objSetor.CorTela = cboSelecionaCor.Color
            objSetor.Tela = cboTela.Text
            objSetor.IdTipoTela = txtIdSetor.Text

            If ValidaCampos(objSetor) = True Then
                If MessageBox.Show("Confira se todos os dados estão corretos! Está operação não poderá ser desfeita!" + vbNewLine + vbNewLine + "Deseja realmente cadastrar este setor?", "Atenção!!", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                    Dim objDal As New ClassesMisterChefNet.claSetores.DalSetores

                    ' Any exception raised here or during validation falls through to the Catch
                    ' block, which shows its message.
                    objDal.Gravar(objSetor)

                    If MessageBox.Show("Setor cadastrado com sucesso!" + vbNewLine + vbNewLine + "Deseja cadastrar mais setores?", "Pergunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' Answering Yes leaves the entry group enabled for the next sector.
                        ' Answering No returns the menu to its idle state.
                        AdicionaNovaFicha()
                    Else
                        btnMenuNovo.Enabled = True
                        GrupoInserir.Enabled = False
                        btnMenuCancelar.Enabled = False
                    End If
                End If

                ' Reloading also clears the fields, so the next entry starts empty.
                CarregaDadosTela()
            End If

        Catch ex As Exception
            MessageBox.Show("Aconteceu um erro: " + ex.Message, "Aviso de erro", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub

    Private Sub AdicionaNovaFicha()
        GrupoInserir.Enabled = True
        txtIdSetor.Focus()
        ErrorProvider1.Clear()
    End Sub

    ''' <summary>
    ''' New and Cancel are kept in opposite enabled states, so only one of them can be used at a
    ''' time.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        btnMenuCancelar.Enabled = True
        btnMenuNovo.Enabled = False
        AdicionaNovaFicha()
    End Sub

    Private Sub KeyDown_Generico(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSelecionaCor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control, like Tab.
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' Highlights the focused editor and opens the colour picker's popup when that control gains
    ''' focus.
    ''' </summary>
    Private Sub Focus_Generico(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelecionaCor.Enter
        Dim mTextBox As Control
        mTextBox = CType(sender, TextEdit)
        mTextBox.BackColor = Color.LightBlue
        If mTextBox.Name = "cboSelecionaCor" Then
            cboSelecionaCor.ShowPopup()
        End If
    End Sub

    Private Sub LostFocus_Generico(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelecionaCor.Leave
        Dim mTextBox As Control
        mTextBox = CType(sender, TextEdit)
        mTextBox.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Returns the form to its idle state and empties the inputs.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        GrupoInserir.Enabled = False
        btnMenuNovo.Enabled = True
        btnMenuCancelar.Enabled = False
        LimpaCampos()
    End Sub

    ''' <summary>
    ''' Only the Ativo column triggers a save, but the grid is reloaded after any cell change. The
    ''' grid then shows only what the data layer holds, so a declined change is not kept.
    ''' </summary>
    Private Sub GridView2_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridSetores.CellValueChanging

        Dim Msg As String = ""
        Dim obj As New ClassesMisterChefNet.claSetores.DalSetores

        If e.Column.FieldName = "Ativo" Then
            ' e.Value carries the proposed new value, so False means the user is deactivating the
            ' sector.
            Dim ch As Boolean = CBool(e.Value)
            If ch = False Then
                Msg = "Deseja DESATIVAR este setor?"
            Else
                Msg = "Deseja ATIVAR este setor?"
            End If
            If MessageBox.Show(Msg, "Pergunta", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                ' The edited row is taken to be the focused row, cast to SetorTO. Its Ativo field
                ' is set before Alterar saves it.
                Dim objST As ClassesMisterChefNet.SetorTO = GridSetores.GetFocusedRow
                objST.Ativo = ch
                obj.Alterar(objST)
            End If
        End If
        CarregaDadosTela()

    End Sub

    Private Sub btnAtualizar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizar.ItemClick
        LimpaCampos()
        CarregaDadosTela()
    End Sub

    Private Sub txtIdSetor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdSetor.KeyPress
        ' Key code 8 is backspace, which is always allowed. Any other character outside '0'–'9'
        ' (48–57) is discarded.
        If (Asc(e.KeyChar) <> 8) Then
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
