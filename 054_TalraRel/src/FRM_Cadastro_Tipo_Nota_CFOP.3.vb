' Form for configuring note types with their CFOP codes, CST or CSOSN, nature of operation,
' additional information, stock and financial flags and PIS/COFINS settings. Loading runs
' PageLoad, which resets the fields and fills the combos unless in web mode. IniciaGravacao
' switches the toolbar into insert mode and FinalizaGravacao switches it back and reloads the
' chosen note type. UpdateRegistro writes the form's values through a stored procedure call. The
' Inserindo flag, shared with the rest of the class, tracks whether an insert is in progress.
Imports Util.Conversoes.Converters
Imports Util.Conversoes.Formatar
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports Stimulsoft.Report
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors.DXErrorProvider
Imports GalreVia.ClasseBalanca
Imports System.Text.RegularExpressions
Imports Util.Criptografia
Imports Controles

Partial Public Class FRM_Cadastro_Tipo_Nota_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The skin assembly is registered before any other step. If PageLoad returns False the form
    ''' closes itself, and any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try


            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoad() As Boolean
        Dim retorno As Boolean = False
        ' Stores the starting position of gTributos in the shared field before any field is reset.
        tributosLocation = gTributos.Location
        Try
            BloqueiaGrupoInf()
            'inserção dos códigos de erro
            ClasseFuncoesGerais.FormularioProgramaErro = "CADASTRO DE TIPO DE NOTA – CONFIGURAÇÕES"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            Inserindo = False
            ' In web mode the NF-e purpose list and the other combos are not filled here.
            If Config.TemWEB = False Then
                PreencheComboFinalidadeNFe()
                CarregarCombos()
            End If
            ' Set only after every step has finished. An exception leaves it False, so the Load
            ' handler closes the form.
            retorno = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally

        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Puts the toolbar into insert mode: Novo becomes the save-new action, Cancelar is enabled on
    ''' F4, and Gravar is disabled with F5 removed. Nothing is returned, and callers ignore the
    ''' result.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        btnMenuNovo.Caption = "Gravar Nova Ficha"
        btnMenuCancelar.Enabled = True
        btnMenuCancelar.ShortCut = Shortcut.F4
        btnMenuGravar.Enabled = False
        btnMenuGravar.ShortCut = Shortcut.None
    End Function

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar and restores normal editing, with Gravar on F5 and Cancelar
    ''' disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        btnMenuNovo.Caption = "Inserir Nova Ficha"
        btnMenuCancelar.Enabled = False
        btnMenuCancelar.ShortCut = Shortcut.None
        btnMenuGravar.Enabled = True
        btnMenuGravar.ShortCut = Shortcut.F5

    End Function

    ''' <summary>
    ''' Without the Inserir permission nothing changes. The denial message appears only when the
    ''' call is not part of loading (Load False).
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try

            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 2, Config.paf_nome)
                End If
                Exit Sub
            End If

            Inserindo = True
            DesabilitaBotoesToolBar()

            LimpaCampos()

            cBoxTipoNota.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ends insert mode and reloads the record of the selected note type. In web mode the function
    ''' exits with its result still False.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim sreturn As Boolean = False
        Try

            Inserindo = False
            HabilitaBotoesToolBar()
            ' If no note type is selected this throws, and the catch returns False after reporting
            ' the error.
            SelecionaRegistro(Me.cBoxTipoNota.SelectedItem.ValueMember, True)
            If Config.TemWEB = True Then
                Exit Function
            End If

            sreturn = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return sreturn
    End Function

    Private Function UpdateRegistro() As Boolean
        Try

            Dim strCST As String = Nothing
            Dim TipoCSOSN As Boolean

            ' CST takes priority over CSOSN. If both are blank, strCST stays Nothing and TipoCSOSN
            ' stays False.
            If (cbCST.Text.Trim <> String.Empty) Then
                strCST = cbCST.Text
                TipoCSOSN = False
            ElseIf (cbCSOSN.Text.Trim <> String.Empty) Then
                strCST = cbCSOSN.Text
                TipoCSOSN = True
            End If


            Dim VerifTipoNota As Integer = 0
            Dim TemTipo As Boolean = False
            Dim TABELA_ID_FECHAMENTO As DataTable
            Dim Contador As Int32

            Dim ROW_ID_FECHAMENTO As DataRow
            ' Looks up the existing ID_TIPO_NOTA for the selected note type code, so a saved type
            ' keeps its id.
            TABELA_ID_FECHAMENTO = ComCLS.CarregaDropGrid(Config.ConexaoDados, "SELECT TOP 1 ID_TIPO_NOTA  FROM TIPONF_CFOP WHERE CodigoTipoNota = " & GetSelectedValue(cBoxTipoNota.SelectedItem), "", False)
            For Contador = 0 To TABELA_ID_FECHAMENTO.Rows.Count - 1
                TemTipo = True
                ' Convert.ToInt16 limits ids to 32767. A larger value throws, and the catch makes
                ' the function return False.
                VerifTipoNota = Convert.ToInt16(TABELA_ID_FECHAMENTO.Rows(Contador).Item(0))
            Next
            If TemTipo = False Then
                ' For a note type with no row yet, the next id is MAX + 1, or 1 when the table is
                ' empty. For example, existing ids 1 to 4 give 5.
                TABELA_ID_FECHAMENTO = ComCLS.CarregaDropGrid(Config.ConexaoDados, "IF EXISTS (SELECT * FROM TIPONF_CFOP)SELECT  MAX(ID_TIPO_NOTA) + 1 FROM TIPONF_CFOP ELSE SELECT 1 AS ID_TIPO_NOTA", "", False)
                For Contador = 0 To TABELA_ID_FECHAMENTO.Rows.Count - 1
                    ROW_ID_FECHAMENTO = TABELA_ID_FECHAMENTO.Rows(Contador)
                    VerifTipoNota = Convert.ToInt16(ROW_ID_FECHAMENTO.Item(0))
                Next
            End If

            ' Arguments are positional, so this concatenation order must match the parameter order
            ' of TIPONF_CFOP_Update.
            Dim Sql As String = "EXECUTE TIPONF_CFOP_Update "
            Sql = Sql & VerifTipoNota.ToString
            ' Each save stamps the current date and time and the logged-in user name.
            Sql = Sql & "," & Formata_DataHora_Dados_ST(Now(), "-")
            Sql = Sql & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Sql = Sql & "," & Formata_Texto_Dados(GetSelectedValue(cBoxCFOPServ.SelectedItem))
            Sql = Sql & "," & Formata_Texto_Dados(GetSelectedValue(cBoxCFOPTrib.SelectedItem))
            Sql = Sql & "," & Formata_Texto_Dados(GetSelectedValue(cBoxCFOPSubs.SelectedItem))
            Sql = Sql & "," & Formata_Texto_Dados(txtNaturezaOp.Text)
            Sql = Sql & "," & Formata_Texto_Dados(strCST)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(TipoCSOSN, False)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(chkTributado.Checked, False)
            Sql = Sql & "," & Formata_Texto_Dados(txtInfAdic.Text)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(Obj_MovimentarEstoqueChk.Checked, False)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(Obj_RealizarRecebimentoChk.Checked, False)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(Obj_CancelarContasAPagarChk.Checked, False)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(Obj_EfetuarCreditoContaClienteChk.Checked, False)
            ' Stores the index of the document type, not its text. With nothing selected the index
            ' is -1.
            Sql = Sql & "," & Formata_Texto_Dados(cBoxTipoDocumento.SelectedIndex)
            ' Writes 1 when the cost-price option is checked and 0 otherwise.
            Sql = Sql & "," & IIf(rBtnPrecoCusto.Checked = True, 1, 0)
            Sql = Sql & "," & Formata_Texto_Dados(txtInfAdicFisco.Text)

            ' The note type code is appended as is, without text formatting.
            Sql = Sql & "," & GetSelectedValue(cBoxTipoNota.SelectedItem)
            Sql = Sql & "," & C_numCampo(cBoxFinalidadeNFe.SelectedValue, False)
            Sql = Sql & "," & Util.Conversoes.Converters.C_boolCampo(chkTributadoPISCOFINS.Checked, False) 'campos da P14
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(txtCstPIS.Text)
            Sql = Sql & "," & Formata_Texto_Dados(cbTipoCalculoPIS.SelectedItem)
            Sql = Sql & "," & C_numCampo(txtAliquotaPISPer.Text, False)
            Sql = Sql & "," & C_numCampo(txtAliquotaPISValor.Text, False)
            Sql = Sql & "," & Util.Conversoes.Converters.Formata_Texto_Dados(txtCstCOFINS.Text)
            Sql = Sql & "," & Formata_Texto_Dados(cbTipoCalculoCOFINS.SelectedItem)
            Sql = Sql & "," & C_numCampo(txtAliquotaCOFINSPer.Text, False)
            Sql = Sql & "," & C_numCampo(txtAliquotaCOFINSValor.Text, False)

            ' A failed write returns False. An exception shows the message, logs it and also
            ' returns False.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) = False Then
                Return False

            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

End Class
