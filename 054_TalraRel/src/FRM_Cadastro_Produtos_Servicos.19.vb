' Part of a product and service registration form: key handlers on tax code fields open a picker
' on F2 and clear the field on Backspace. After a pick, the chosen code sets the calculation-type
' combo and decides which rate field (the one ending in Per or the one ending in Valor) may be
' edited. Selection-change handlers on the calculation-type combos apply the same index-to-field
' mapping when the user changes the type. Other handlers toggle and load the product picture, open
' the identifiers screen, and replicate the product into mixes. All of them read the current
' product code from txtCodigoProduto.
Imports ClassesDraveDex.Configuracoes

Imports ClassesDraveDex.BancoDados.Util._MobileClasses


Imports TalraRel.OrderedExcel
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Modulos.Tributacao

Partial Public Class FRM_Cadastro_Produtos_Servicos

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' TelaEscolheItem runs first, and the branches then read whatever code it left in the field.
    ''' For 01 or 02 the type is fixed at index 1 and Per is editable. For 03 it is fixed at index 2
    ''' and Valor is editable. For 49 or 99 it is set to index 0 but the combo stays open for the
    ''' user to choose. Any other text, including an empty field, locks the combo and both rates.
    ''' </summary>
    Private Sub txtCstCOFINS_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
      If e.KeyCode = Keys.F2 Then

        TelaEscolheItem("CST COFINS", UcDadosFiscais1.txtCstCOFINS, "", True, "", "")
        If UcDadosFiscais1.txtCstCOFINS.Text = "01" Or
          UcDadosFiscais1.txtCstCOFINS.Text = "02" Then

          ' The string is converted to an integer by VB's implicit conversion, so this sets index
          ' 1.
          UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "1"
          UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = False

          UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = True
          UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False

          ' The disabled rate is reset to zero in the comma-decimal format the field uses, so no
          ' old amount remains in it.
          UcDadosFiscais1.txtAliquotaCOFINSValor.Text = "0,0000"


        ElseIf UcDadosFiscais1.txtCstCOFINS.Text = "03" Then

          UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "2"
          UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = False

          UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
          UcDadosFiscais1.txtAliquotaCOFINSPer.Text = "0,0000"
          UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = True

        ElseIf UcDadosFiscais1.txtCstCOFINS.Text = "49" Or
          UcDadosFiscais1.txtCstCOFINS.Text = "99" Then

          ' The combo stays enabled only in this branch; both rates start at zero until a type is
          ' chosen.
          UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "0"
          UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = True

          UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
          UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False

          UcDadosFiscais1.txtAliquotaCOFINSPer.Text = "0,0000"
          UcDadosFiscais1.txtAliquotaCOFINSValor.Text = "0,0000"

        Else
          UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "0"
          UcDadosFiscais1.cbTipoCalculoCOFINS.Enabled = False

          UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
          UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False


          ' The combo's text is also blanked after the index is set to 0, so nothing is displayed
          ' for an unrecognised code.
          UcDadosFiscais1.cbTipoCalculoCOFINS.Text = ""
          UcDadosFiscais1.txtAliquotaCOFINSPer.Text = "0,0000"
          UcDadosFiscais1.txtAliquotaCOFINSValor.Text = "0,0000"

        End If
        ' Leaving Handled False lets the F2 key continue to the control after the picker closes.
        e.Handled = False
      ElseIf e.KeyCode = Keys.Back Then
        UcDadosFiscais1.txtCstCOFINS.Text = ""
      End If
    End Sub

    ''' <summary>
    ''' The entry-side version only checks whether any code was picked, not which one. Any non-empty
    ''' code sets index 0 and unlocks the combo. An empty field leaves the combo locked at index 0.
    ''' Both rate fields start disabled either way.
    ''' </summary>
    Private Sub txtCSTCOFINSEntrada_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCSTCOFINSEntrada.KeyDown
      If e.KeyCode = Keys.F2 Then
        TelaEscolheItem("CST COFINS ENTRADA", txtCSTCOFINSEntrada, "", True, "", "")

        If txtCSTCOFINSEntrada.Text <> "" Then

          cbTipoCalculoCofinsEntrada.SelectedIndex = "0"
          cbTipoCalculoCofinsEntrada.Enabled = True

          txtAliquotaCOFINSPerEntrada.Enabled = False
          txtAliquotaCOFINSValorEntrada.Enabled = False


        Else

          cbTipoCalculoCofinsEntrada.SelectedIndex = "0"
          cbTipoCalculoCofinsEntrada.Enabled = False

          txtAliquotaCOFINSPerEntrada.Enabled = False
          txtAliquotaCOFINSValorEntrada.Enabled = False

        End If
        e.Handled = False
      ElseIf e.KeyCode = Keys.Back Then
        txtCSTCOFINSEntrada.Text = ""
      End If
    End Sub

    ''' <summary>
    ''' Index 1 enables Per only, index 2 enables Valor only, and index 0 or any other index
    ''' disables both. Disabling a field does not clear its value.
    ''' </summary>
    Private Sub cbTipoCalculoPIS_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles UcDadosFiscais1.cbTipoCalculoPIS_SelectedIndexChanged
      If UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "1" Then

        UcDadosFiscais1.txtAliquotaPISPer.Enabled = True
        UcDadosFiscais1.txtAliquotaPISValor.Enabled = False

      ElseIf UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "2" Then

        UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
        UcDadosFiscais1.txtAliquotaPISValor.Enabled = True

      ElseIf UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = "0" Then

        UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
        UcDadosFiscais1.txtAliquotaPISValor.Enabled = False

      Else

        UcDadosFiscais1.txtAliquotaPISPer.Enabled = False
        UcDadosFiscais1.txtAliquotaPISValor.Enabled = False

      End If
    End Sub

    ''' <summary>
    ''' The entry-side PIS combo uses the same index-to-field mapping on its own Entrada fields.
    ''' </summary>
    Private Sub cbTipoCalculoPISEntrada_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbTipoCalculoPisEntrada.SelectedIndexChanged
      If cbTipoCalculoPisEntrada.SelectedIndex = "1" Then

        txtAliquotaPISPerEntrada.Enabled = True
        txtAliquotaPISValorEntrada.Enabled = False

      ElseIf cbTipoCalculoPisEntrada.SelectedIndex = "2" Then

        txtAliquotaPISPerEntrada.Enabled = False
        txtAliquotaPISValorEntrada.Enabled = True

      ElseIf cbTipoCalculoPisEntrada.SelectedIndex = "0" Then

        txtAliquotaPISPerEntrada.Enabled = False
        txtAliquotaPISValorEntrada.Enabled = False

      Else

        txtAliquotaPISPerEntrada.Enabled = False
        txtAliquotaPISValorEntrada.Enabled = False

      End If
    End Sub

    ''' <summary>
    ''' This handler applies the same mapping when the user changes the COFINS type, for example
    ''' after codes 49 or 99 leave the combo enabled.
    ''' </summary>
    Private Sub cbTipoCalculoCOFINS_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles UcDadosFiscais1.cbTipoCalculoCOFINS_SelectedIndexChanged
      If UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "1" Then

        UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = True
        UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False

      ElseIf UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "2" Then

        UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
        UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = True

      ElseIf UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = "0" Then

        UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
        UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False

      Else

        UcDadosFiscais1.txtAliquotaCOFINSPer.Enabled = False
        UcDadosFiscais1.txtAliquotaCOFINSValor.Enabled = False

      End If
    End Sub

    ''' <summary>
    ''' This is the entry-side COFINS mapping; after a non-empty entry CST the combo starts at index
    ''' 0, so both rates stay locked until the user picks 1 or 2.
    ''' </summary>
    Private Sub cbTipoCalculoCOFINSEntrada_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbTipoCalculoCofinsEntrada.SelectedIndexChanged
      If cbTipoCalculoCofinsEntrada.SelectedIndex = "1" Then

        txtAliquotaCOFINSPerEntrada.Enabled = True
        txtAliquotaCOFINSValorEntrada.Enabled = False

      ElseIf cbTipoCalculoCofinsEntrada.SelectedIndex = "2" Then

        txtAliquotaCOFINSPerEntrada.Enabled = False
        txtAliquotaCOFINSValorEntrada.Enabled = True

      ElseIf cbTipoCalculoCofinsEntrada.SelectedIndex = "0" Then

        txtAliquotaCOFINSPerEntrada.Enabled = False
        txtAliquotaCOFINSValorEntrada.Enabled = False

      Else

        txtAliquotaCOFINSPerEntrada.Enabled = False
        txtAliquotaCOFINSValorEntrada.Enabled = False

      End If
    End Sub

    ''' <summary>
    ''' F2 opens the CFOP entry picker and Backspace clears the code. Any exception raised here is
    ''' caught and discarded without a message.
    ''' </summary>
    Private Sub txtCFOP_Entrada_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
      Try
        If e.KeyCode = Keys.F2 Then

          TelaEscolheItem("CFOP_ENTRADA", UcDadosFiscais1.txtCFOP_Entrada, "", True, "", "")
          e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
          UcDadosFiscais1.txtCFOP_Entrada.Text = ""
        End If
      Catch ex As Exception


      End Try
    End Sub

    ''' <summary>
    ''' CompostoProdutoLOAD is set from the current code before the identifiers screen opens. If the
    ''' screen returns False, nothing else happens. Otherwise the product is selected again, but
    ''' only when a code is present.
    ''' </summary>
    Private Sub btnIdentificadores_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIdentificadores.ItemClick
      Try
        CompostoProdutoLOAD = txtCodigoProduto.Text

        If Not TelaCadastroIdentificadores(False, Config.TemWEB) Then Exit Sub

        If txtCodigoProduto.Text <> "" Then
          If SelecionaRegistro(txtCodigoProduto.Text, False) = False Then
            Exit Sub
          End If
        End If

      Catch ex As Exception
        MsgBox(ex.Message)
      End Try
    End Sub

    ''' <summary>
    ''' A click toggles between CenterImage and Zoom; any other size mode is left unchanged.
    ''' </summary>
    Private Sub PctProduto_Click(sender As System.Object, e As System.EventArgs) Handles PctProduto.Click
      If PctProduto.SizeMode = PictureBoxSizeMode.CenterImage Then
        PctProduto.SizeMode = PictureBoxSizeMode.Zoom
      ElseIf PctProduto.SizeMode = PictureBoxSizeMode.Zoom Then
        PctProduto.SizeMode = PictureBoxSizeMode.CenterImage
      End If
    End Sub

    ''' <summary>
    ''' This runs only when the Cadastros/Produtos setting in the ini file reads "1". For product
    ''' 123 it searches for "123F.jpg", copies it into the Imagens folder and then loads it from
    ''' there.
    ''' </summary>
    Private Sub PctProduto_DoubleClick(sender As System.Object, e As System.EventArgs) Handles PctProduto.DoubleClick

      Try
        Dim sFileName As String = ""

        If FuncoesDados.ReadConfig("Cadastros", "Produtos", "1", "C:\ms\dravedex\dravedex.ini") = "1" Then
          Dim sFileName1 As String = ""
          sFileName1 = txtCodigoProduto.Text & "F.jpg"
          sFileName = ProcuraArquivo(sFileName1, "C:\Ms\DraveDex", "jpeg files (*.jpg)|*.jpg")

          If sFileName <> "" Then
            ' Passing True to File.Copy overwrites an existing image of the same name.
            System.IO.File.Copy(sFileName, "C:\Ms\DraveDex\Imagens\" & sFileName1, True)
            ' Windows paths ignore case, so "Dravedex" here names the same folder as "DraveDex"
            ' above.
            CarregarImagem("C:\Ms\Dravedex\Imagens\" & txtCodigoProduto.Text & "F.jpg", False)

            MsgBox("Imagem gravada !", MsgBoxStyle.OkOnly, Config.paf_nome)
          End If
        End If
      Catch ex As Exception

        ' Failures are written to the error log and shown to the user.
        ComCLS.cErro.GravaLogErro(ex, Me, "", True)
      End Try
    End Sub

#Region "Replicar cadastro em mix de modelo e lojas"
    ''' <summary>
    ''' Choosing No skips the dialog. Choosing Yes opens the mix replication form for the current
    ''' product. A code that Convert.ToInt64 cannot parse throws, and the message is shown. Retorno
    ''' is never changed, so the function returns True on every path.
    ''' </summary>
    Private Function ReplicarInsertPorMix() As Boolean
      Dim Retorno As Boolean = True

      Try
        If MsgBox("Deseja incluir este cadastro em Mix de modelo ou Mix de loja específica?", MsgDefault, Config.paf_nome) = vbNo Then
          Exit Try
        End If

        Dim frmFRM_Replica_Cadastros_Produtos_Mix As New TalraRel.FRM_Replica_Cadastros_Produtos_Mix
        frmFRM_Replica_Cadastros_Produtos_Mix.ProdutoReplicacao = Convert.ToInt64(Me.txtCodigoProduto.Text)
        frmFRM_Replica_Cadastros_Produtos_Mix.ShowDialog()
      Catch ex As Exception
        MsgBox(ex.Message, vbOKOnly)
      End Try

      Return Retorno
    End Function

    ''' <summary>
    ''' A code that is not numeric returns False without touching the database. Otherwise every
    ''' MIX_MODELO_LOJA row of that product gets its update timestamp set to the server time. False
    ''' is also returned when the query reports failure or throws.
    ''' </summary>
    Private Function ReplicarUpdatePorMix() As Boolean
      Dim Retorno As Boolean = True
      Dim strSQL As String = String.Empty

      Try
        Dim codigoProduto As Long
        If Not Long.TryParse(Me.txtCodigoProduto.Text, codigoProduto) Then
          Retorno = False
          Exit Try
        End If

        ' The parsed Long is formatted with the invariant culture, so for code "1234" the filter
        ' reads [Código Produto] = 1234, with no group separators.
        strSQL = "UPDATE [MIX_MODELO_LOJA] SET [DT_ULTIMA_ATUALIZACAO] = GetDate() WHERE [Código Produto] = " & codigoProduto.ToString(Globalization.CultureInfo.InvariantCulture)
        If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, strSQL, Config.TemWEB, True, False) Then
          Retorno = False
          Exit Try
        End If

      Catch ex As Exception
        Retorno = False
        MsgBox(ex.Message, vbOKOnly)
      End Try

      Return Retorno
    End Function
#End Region

  End Class
