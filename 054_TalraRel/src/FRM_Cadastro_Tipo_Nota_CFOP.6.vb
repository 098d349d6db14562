' Drives the PIS and COFINS part of the form: choosing a CST code with F2 sets the calculation
' type and decides which rate field can be edited, the percentage or the per-unit value. Both
' taxes use mirrored handlers with the same rules, so a change to one usually needs the same
' change in the other. The calculation-type combos also switch the rate fields when the type
' changes. The limpar routines reset a tax group to an empty code, index 0 and zeroed rates.
Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtCstPIS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCstPIS.KeyDown
        ' F2 opens the chooser, which writes the chosen code into txtCstPIS, and the code is then
        ' read back to decide the type. For example, "03" forces index 2, locks the combo and
        ' leaves only the per-unit field editable. "49" or "99" set index 0 but keep the combo
        ' open for the user, and any other code locks everything at index 0.
        If e.KeyCode = Keys.F2 Then
            FuncoesDados.TelaEscolheItem("CST PIS", txtCstPIS, "", True, "", "")
            If txtCstPIS.Text = "01" Or txtCstPIS.Text = "02" Then
                cbTipoCalculoPIS.SelectedIndex = "1"
                cbTipoCalculoPIS.Enabled = False
                txtAliquotaPISPer.Enabled = True
                txtAliquotaPISValor.Enabled = False
            ElseIf txtCstPIS.Text = "03" Then
                cbTipoCalculoPIS.SelectedIndex = "2"
                cbTipoCalculoPIS.Enabled = False
                txtAliquotaPISPer.Enabled = False
                txtAliquotaPISValor.Enabled = True
            ElseIf (txtCstPIS.Text = "49") Or (txtCstPIS.Text = "99") Then
                cbTipoCalculoPIS.SelectedIndex = CStr("0")
                cbTipoCalculoPIS.Enabled = True
                txtAliquotaPISPer.Enabled = False
                txtAliquotaPISValor.Enabled = False
            Else
                cbTipoCalculoPIS.SelectedIndex = CStr("0")
                cbTipoCalculoPIS.Enabled = False
                txtAliquotaPISPer.Enabled = False
                txtAliquotaPISValor.Enabled = False
            End If
            ' The key is left unhandled, so the text box still receives it.
            e.Handled = False
        Else
            ' KeyDown runs before the key changes the text, so an empty box means the first typed
            ' character clears the group first. Backspace clears the whole group, not just one
            ' character.
            If txtCstPIS.Text = "" Then
                limparPIS()
            End If
            If e.KeyCode = Keys.Back Then
                limparPIS()
            End If
        End If
    End Sub

    Private Sub txtCstCOFINS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCstCOFINS.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' The rules match the PIS handler: "01" or "02" give index 1, "03" gives index 2, "49"
            ' or "99" give an open index 0, and other codes give a locked index 0.
            FuncoesDados.TelaEscolheItem("CST COFINS", txtCstCOFINS, "", True, "", "")
            If txtCstCOFINS.Text = "01" Or txtCstCOFINS.Text = "02" Then
                cbTipoCalculoCOFINS.SelectedIndex = "1"
                cbTipoCalculoCOFINS.Enabled = False
                txtAliquotaCOFINSPer.Enabled = True
                txtAliquotaCOFINSValor.Enabled = False
            ElseIf txtCstCOFINS.Text = "03" Then
                cbTipoCalculoCOFINS.SelectedIndex = "2"
                cbTipoCalculoCOFINS.Enabled = False
                txtAliquotaCOFINSPer.Enabled = False
                txtAliquotaCOFINSValor.Enabled = True
            ElseIf (txtCstCOFINS.Text = "49") Or (txtCstCOFINS.Text = "99") Then
                cbTipoCalculoCOFINS.SelectedIndex = CStr("0")
                cbTipoCalculoCOFINS.Enabled = True
                txtAliquotaCOFINSPer.Enabled = False
                txtAliquotaCOFINSValor.Enabled = False
            Else
                cbTipoCalculoCOFINS.SelectedIndex = CStr("0")
                cbTipoCalculoCOFINS.Enabled = False
                txtAliquotaCOFINSPer.Enabled = False
                txtAliquotaCOFINSValor.Enabled = False
            End If
            e.Handled = False
        Else
            ' As for PIS, this check runs before the key is applied, and Backspace wipes the whole
            ' COFINS group.
            If txtCstCOFINS.Text = "" Then
                limparCOFINS()
            End If
            If e.KeyCode = Keys.Back Then
                limparCOFINS()
            End If
        End If
    End Sub

    Private Sub cbTipoCalculoPIS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoPIS.SelectedIndexChanged
        ' This runs whenever SelectedIndex changes, whether the user picks a type or the KeyDown
        ' handler sets it, so the rate fields always follow the type. Index 0 and any unlisted
        ' index disable both rate fields.
        If cbTipoCalculoPIS.SelectedIndex = "1" Then 'Valor Percentual
            txtAliquotaPISPer.Enabled = True
            txtAliquotaPISValor.Enabled = False
        ElseIf cbTipoCalculoPIS.SelectedIndex = "2" Then
            txtAliquotaPISPer.Enabled = False 'Valor Unitário
            txtAliquotaPISValor.Enabled = True
        ElseIf cbTipoCalculoPIS.SelectedIndex = "0" Then
            txtAliquotaPISPer.Enabled = False
            txtAliquotaPISValor.Enabled = False
        Else
            txtAliquotaPISPer.Enabled = False
            txtAliquotaPISValor.Enabled = False
        End If
    End Sub

    Private Sub cbTipoCalculoCOFINS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoCalculoCOFINS.SelectedIndexChanged
        ' Mirrors the PIS handler, for the COFINS rate fields.
        If cbTipoCalculoCOFINS.SelectedIndex = "1" Then 'Valor Percentual
            txtAliquotaCOFINSPer.Enabled = True
            txtAliquotaCOFINSValor.Enabled = False
        ElseIf cbTipoCalculoCOFINS.SelectedIndex = "2" Then
            txtAliquotaCOFINSPer.Enabled = False 'Valor Unitário
            txtAliquotaCOFINSValor.Enabled = True
        ElseIf cbTipoCalculoCOFINS.SelectedIndex = "0" Then
            txtAliquotaCOFINSPer.Enabled = False
            txtAliquotaCOFINSValor.Enabled = False
        Else
            txtAliquotaCOFINSPer.Enabled = False
            txtAliquotaCOFINSValor.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the COFINS group after Backspace or an empty code. If setting index 0 raises
    ''' SelectedIndexChanged, that handler disables both rate fields.
    ''' </summary>
    Private Sub limparCOFINS()
        txtCstCOFINS.Text = ""
        cbTipoCalculoCOFINS.SelectedIndex = 0
        cbTipoCalculoCOFINS.Enabled = False
        txtAliquotaCOFINSValor.Text = "0,000"
        txtAliquotaCOFINSPer.Text = "0,0000"
    End Sub

    ''' <summary>
    ''' Same reset for PIS; the combo stays disabled until a code is chosen again with F2.
    ''' </summary>
    Private Sub limparPIS()
        txtCstPIS.Text = ""
        cbTipoCalculoPIS.SelectedIndex = 0
        cbTipoCalculoPIS.Enabled = False
        txtAliquotaPISValor.Text = "0,0000"
        txtAliquotaPISPer.Text = "0,0000"
    End Sub
    ''' <summary>
    ''' Any change to the taxed check box is handed to CheckTributadoPISCOFINS.
    ''' </summary>
    Private Sub chkTributadoPISCOFINS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTributadoPISCOFINS.CheckedChanged
        CheckTributadoPISCOFINS()
    End Sub

    ''' <summary>
    ''' Classe para representação dos itens no combobox.
    ''' A propriedade ValueMember é o conteúdo selecionado.
    ''' A propriedade DisplayMember é o conteúdo exibido.
    ''' </summary>
    Private Class ItemCombo

        ''' <summary>
        ''' Stays Nothing until the two-argument constructor or the property sets it.
        ''' </summary>
        Private _valueMember As Object = Nothing
        Public Property ValueMember() As Object
            Get
                Return _valueMember
            End Get
            Set(ByVal value As Object)
                _valueMember = value
            End Set
        End Property

        Private _displayMember As Object = Nothing
        Public Property DisplayMember() As Object
            Get
                Return _displayMember
            End Get
            Set(ByVal value As Object)
                _displayMember = value
            End Set
        End Property

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Fills both members at once; the parameterless constructor leaves both Nothing.
        ''' </summary>
        Public Sub New(ByVal valueMember As Object, ByVal displayMember As Object)
            _valueMember = valueMember
            _displayMember = displayMember
        End Sub
    End Class

End Class
