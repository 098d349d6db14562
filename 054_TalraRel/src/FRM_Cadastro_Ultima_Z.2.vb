' Form logic for browsing and editing the records returned by the stored procedure
' Mapa_Resumo_Select. On load the form clears itself, fills the grid and selects a record; if the
' grid is empty it starts a new entry. The shared flag ComGravacao and the two button-state
' routines switch the form between browse mode and entry mode. After saving, FinalizaGravacao
' reloads the record by arzGUID and refreshes the grid. UpdateRegistro writes every field back
' through Mapa_Resumo_Update as one positional argument list.
Imports System.Windows.Forms
Imports TIPOVARIAVEL = MenuPAF.CLS_Enumeradores.enumTipoVariavel
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.BancoDados
Imports System.Math
Imports ClassesMisterChefNet
Imports MenuPAF.CLS_Regras
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    ' LOAD : Carregamento do Formulário 
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the skin assembly before FrmLoad runs, on every load of the form.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            ' The form closes only when FrmLoad returns False, which happens when FrmGrade fails
            ' or an exception is caught there; any exception escaping this block is silently
            ' swallowed.
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception : End Try
    End Sub
    ' FrmLoad() : Carregar Formulário 
    Private Function FrmLoad() As Boolean
        Dim Retornar As Boolean = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Ultima Redução Z"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            ' LIMPANDO FORMULÁRIO 
            FrmClear()
            ' The form opens in browse mode. Only ComeçaGravando sets this flag True, and
            ' FinalizaGravacao sets it back to False.
            ComGravacao = False
            ' CARREGANDO CONTROLES DE FILTRO 
            Me.cBoxPesquisa.SelectedIndex = 1
            ' SE NÃO TEM WEB, AVANÇA COM A PESQUISA E MANDA GERAR A GRADE 
            If Configuracoes.Config.TemWEB = False Then
                ' When TemWEB is False, the restore button is shown and loading goes on to the
                ' grid. When TemWEB is True, the method returns True at once, with the grid not
                ' loaded and no record selected.
                Me.btRestaurar.Visible = True
            Else
                Retornar = True : GoTo Finaliza
            End If
            If FrmGrade() = False Then Retornar = False : GoTo Finaliza
            ' RowCount is an Integer tested as a Boolean, so any nonzero count passes. The first
            ' selected row handle is kept in arzRow, and that row's ID is loaded with False as the
            ' second argument.
            If GridView2.RowCount Then
                arzRow = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "ID"), False)
            End If
            ' With data rows present, the form stays in browse mode. Only an empty grid falls
            ' through to start a new record.
            If GridView2.DataRowCount Then
                Retornar = True : GoTo Finaliza
            End If
            ' ComLOAD is True here, so a missing insert permission fails without a message. The
            ' result is ignored and FrmLoad still returns True.
            ComeçaGravando(True)
            Retornar = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finaliza:
        Return Retornar
    End Function
    ' FrmGrade() : Carrega a Grade de Pesquisa 
    Private Function FrmGrade() As Boolean
        Dim Retornar As Boolean = False
        Try
            ' When the quick-search box has text, the grid is only filtered by FiltraGrade, with
            ' no new query to the database, and the method reports success.
            If Me.txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Retornar = True : GoTo Finaliza
            End If
            ' The command text is the procedure name followed by the store value from
            ' ClasseFuncoesGerais.ConfigLoja passed through crtNumero.
            If GridLoadModulo(Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Mapa_Resumo_Select " & crtNumero(ClasseFuncoesGerais.ConfigLoja), Configuracoes.Config.TemWEB) = False Then
                Retornar = False : GoTo Finaliza
            End If
            Retornar = True
            ' CUSTOMIZANDO A GRADE DE PESQUISA 
            FrmEvento()
            ' An empty result moves focus to the search box but still returns True, because
            ' Retornar was already set.
            If Me.GridView2.RowCount = 0 Then
                LimpaeFoco(txtBuscaRapida, False) : GoTo Finaliza
            End If
            Me.GridControl2.Visible = True
            LimpaeFoco(GridControl2, False)
            ' Restores focus to the row handle arzRow that was saved in FrmLoad. An exception from
            ' an invalid handle is ignored, so the load still counts as successful.
            Try : Me.GridView2.FocusedRowHandle = arzRow : Catch ex2 As Exception : End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finaliza:
        Return Retornar
    End Function
    ' FrmDisabled() : Desabilitar Controles 
    Private Function FrmDisabled()
        Try
            ' Entry mode: Cancel is enabled with F4, while Save and Delete are disabled and their
            ' shortcuts removed. FrmEnabled is the exact reverse.
            Me.btnMenuNovo.Caption = "Gravar Nova Ficha"
            Me.btnMenuCancelar.Enabled = True : Me.btnMenuCancelar.ShortCut = System.Windows.Forms.Shortcut.F4
            Me.btnMenuGravar.Enabled = False : Me.btnMenuGravar.ShortCut = Shortcut.None
            Me.btnMenuExcluir.Enabled = False : Me.btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ' FrmEnabled() : Habilitar Controles 
    Private Function FrmEnabled()
        Try
            ' Browse mode: Cancel loses its shortcut, Save gets F5 and Delete gets F6, so each
            ' shortcut sits only on an enabled button.
            Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
            Me.btnMenuCancelar.Enabled = False : Me.btnMenuCancelar.ShortCut = Shortcut.None
            Me.btnMenuGravar.Enabled = True : Me.btnMenuGravar.ShortCut = System.Windows.Forms.Shortcut.F5
            Me.btnMenuExcluir.Enabled = True : Me.btnMenuExcluir.ShortCut = System.Windows.Forms.Shortcut.F6
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ' ComeçaGravando() : Inicia a Gravação de um Novo Registro 
    Private Function ComeçaGravando(ByVal ComLOAD As Boolean) As Boolean
        Dim Retornar As Boolean = False
        Try
            ' arzINSERT gates new records. Called from load, a False value returns quietly.
            ' Otherwise it shows "Acesso negado !" and returns False.
            If arzINSERT = False Then
                If ComLOAD Then Retornar = False : GoTo Finaliza
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                GoTo Finaliza
            End If
            ' The order is: raise the flag, switch the buttons, clear the fields, then put focus
            ' on the movement date box.
            ComGravacao = True
            FrmDisabled()
            FrmClear()
            LimpaeFoco(txtDataMovimento, False)
            Retornar = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finaliza:
        Return Retornar
    End Function
    ' FinalizaGravacao() : Finaliza Gravação do Cadastro 
    Private Function FinalizaGravacao() As Boolean
        Dim RetFuncao As Boolean = False
        Dim i As Integer
        Try
            ' CARREGANDO O CADASTRO BÁSICO 
            ComGravacao = False
            FrmEnabled()
            ' Reloads the record identified by arzGUID with True as the second argument. If that
            ' fails, the grid is not refreshed.
            If SelecionaRegistro(arzGUID, True) = False Then RetFuncao = False : GoTo Finaliza
            ' SE TIVER WEB NÃO PRECISA RECARREGAR A GRADE 
            If Configuracoes.Config.TemWEB = True Then
                ' In TemWEB mode the grid is emptied by dropping its DataSource instead of being
                ' queried again.
                Me.GridControl2.DataSource = Nothing
                RetFuncao = True : GoTo Finaliza
            End If
            If FrmGrade() = False Then RetFuncao = False : GoTo Finaliza
            If GridView2.RowCount Then
                ' A linear scan compares each row's ID display text with lblID.Text. For example,
                ' if lblID shows "15" and row 3 displays "15", row 3 gets focus and the loop
                ' stops. With no match, focus stays where FrmGrade left it.
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "ID") = lblID.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
            RetFuncao = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finaliza:
        Return RetFuncao
    End Function
    ' UpdateRegistro() : Atualizar Registro na Base de Dados 
    Private Function UpdateRegistro() As Boolean
        Dim RetornoFuncao As Boolean = False
        Dim SQL As String
        Try
            ' Builds a single Execute statement with comma-separated positional arguments. The
            ' order must match the procedure's parameter list exactly, starting with the ID from
            ' lblID and then the movement date.
            SQL &= "Execute Mapa_Resumo_Update "
            SQL &= crtNumero(lblID.Text)
            SQL &= "," & crtData(txtDataMovimento.Text)
            SQL &= "," & crtTexto(txtNumeroSerieECF.Text)
            ' The fourth argument is always an empty text, whatever the form contains.
            SQL &= "," & crtTexto("")
            SQL &= "," & crtTexto(txtTipoECF.Text)
            SQL &= "," & crtTexto(txtMarcaECF.Text)
            SQL &= "," & crtTexto(txtModeloECF.Text)
            SQL &= "," & crtTexto(txtVersaoSoftwareBasico.Text)
            ' Date text, one space and time text are joined before crtdtHora. The emission date
            ' and time below are combined the same way.
            SQL &= "," & crtdtHora(txtDataSoftwareBasico.Text & Space(1) & txtHoraSoftwareBasico.Text)
            SQL &= "," & crtNumero(txtNumeroECF.Text)
            SQL &= "," & crtNumero(txtNumeroOrdemUsuario.Text)
            SQL &= "," & crtNumero(txtCRZ.Text)
            SQL &= "," & crtNumero(txtCOO.Text)
            SQL &= "," & crtNumero(txtCRO.Text)
            SQL &= "," & crtdtHora(txtDataEmissaoZ.Text & Space(1) & txtHoraEmissaoZ.Text)
            SQL &= "," & crtNumero(txtVendaBruta.Text)
            SQL &= "," & crtNumero(txtTotalizadorGeral.Text)
            ' Three blocks of sixteen follow, each in order 01 to 16: TP amounts, then cbTP texts,
            ' then CalculoBaseTP values. They are linked to each other only by position.
            SQL &= "," & crtNumero(txtTP01.Text)
            SQL &= "," & crtNumero(txtTP02.Text)
            SQL &= "," & crtNumero(txtTP03.Text)
            SQL &= "," & crtNumero(txtTP04.Text)
            SQL &= "," & crtNumero(txtTP05.Text)
            SQL &= "," & crtNumero(txtTP06.Text)
            SQL &= "," & crtNumero(txtTP07.Text)
            SQL &= "," & crtNumero(txtTP08.Text)
            SQL &= "," & crtNumero(txtTP09.Text)
            SQL &= "," & crtNumero(txtTP10.Text)
            SQL &= "," & crtNumero(txtTP11.Text)
            SQL &= "," & crtNumero(txtTP12.Text)
            SQL &= "," & crtNumero(txtTP13.Text)
            SQL &= "," & crtNumero(txtTP14.Text)
            SQL &= "," & crtNumero(txtTP15.Text)
            SQL &= "," & crtNumero(txtTP16.Text)
            SQL &= "," & crtTexto(cbTP01.Text)
            SQL &= "," & crtTexto(cbTP02.Text)
            SQL &= "," & crtTexto(cbTP03.Text)
            SQL &= "," & crtTexto(cbTP04.Text)
            SQL &= "," & crtTexto(cbTP05.Text)
            SQL &= "," & crtTexto(cbTP06.Text)
            SQL &= "," & crtTexto(cbTP07.Text)
            SQL &= "," & crtTexto(cbTP08.Text)
            SQL &= "," & crtTexto(cbTP09.Text)
            SQL &= "," & crtTexto(cbTP10.Text)
            SQL &= "," & crtTexto(cbTP11.Text)
            SQL &= "," & crtTexto(cbTP12.Text)
            SQL &= "," & crtTexto(cbTP13.Text)
            SQL &= "," & crtTexto(cbTP14.Text)
            SQL &= "," & crtTexto(cbTP15.Text)
            SQL &= "," & crtTexto(cbTP16.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP01.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP02.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP03.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP04.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP05.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP06.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP07.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP08.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP09.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP10.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP11.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP12.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP13.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP14.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP15.Text)
            SQL &= "," & crtNumero(txtCalculoBaseTP16.Text)
            SQL &= "," & crtNumero(txtNumeroCaixa.Text)
            SQL &= "," & crtNumero(txtTotalizadorIsencaoICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorNaoIncidenciaICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorSubstituicaoTributariaICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorIsencaoISSQN.Text)
            SQL &= "," & crtNumero(txtTotalizadorNaoIncidenciaISSQN.Text)
            SQL &= "," & crtNumero(txtTotalizadorSubstituicaoTributariaISSQN.Text)
            SQL &= "," & crtNumero(txtTotalizadorDescontoICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorDescontoISSQN.Text)
            SQL &= "," & crtNumero(txtTotalizadorAcrescimosICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorAcrescimosISSQN.Text)
            SQL &= "," & crtNumero(txtTotalizadorCancelamentoICMS.Text)
            SQL &= "," & crtNumero(txtTotalizadorCancelamentoISSQN.Text)
            ' The fixed "0,00" values here and below, and the text "s", never come from the form.
            ' Only sangria, suprimento and the final venda líquida are read from boxes in this
            ' tail.
            SQL &= "," & crtNumero("0,00")
            SQL &= "," & crtNumero(txtTotalizadorSangria.Text)
            SQL &= "," & crtNumero(txtTotalizadorSuprimento.Text)
            SQL &= "," & crtNumero("0,00")
            SQL &= "," & crtNumero("0,00")
            SQL &= "," & crtNumero("0,00")
            SQL &= "," & crtTexto("s")
            SQL &= "," & crtNumero(txtVendaLiquida.Text)
            ' Returns True only when QueryExecuteBD reports success. A False result, or an
            ' exception (shown in a message box), returns False.
            If BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, SQL, Configuracoes.Config.TemWEB, True, False) Then RetornoFuncao = True : GoTo Finaliza
            RetornoFuncao = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finaliza:
        Return RetornoFuncao
    End Function
End Class
