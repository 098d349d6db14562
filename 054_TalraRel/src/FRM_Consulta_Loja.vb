' A store lookup dialog: on load it fills a filter combo with stored-procedure parameter names
' paired with display labels, then lists every store in the grid by running LOJAS_Listar with no
' arguments. The user can reload all rows, or pick a filter and type text so that one named
' parameter is appended to that call. Double-clicking a row or the view bar item parses the
' focused row's CODIGO cell into _loja, which is exposed through LojaSelecionada, and closes the
' form.
Imports System.Windows.Forms
Imports FuncoesDados.ComCLS
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config

Public Class FRM_Consulta_Loja

    ''' <summary>
    ''' Pairs a parameter name (Id) with its label (NomeTipo). The combo binds to the properties
    ''' getTipo and getId by their names as strings, so renaming either breaks the binding.
    ''' </summary>
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String

        Public Sub New(ByVal idIt As String, ByVal tipoIt As String)
            Me.NomeTipo = tipoIt
            Me.Id = idIt
        End Sub

        Public ReadOnly Property getTipo() As String
            Get
                Return Me.NomeTipo
            End Get
        End Property

        Public ReadOnly Property getId() As String
            Get
                Return Me.Id
            End Get
        End Property
    End Structure

    Public ReadOnly Property LojaSelecionada() As Integer
        Get
            Return _loja
        End Get
    End Property

    ''' <summary>
    ''' Set only in Visualizar, so it stays at its current value, zero unless already set, when the
    ''' form is closed any other way.
    ''' </summary>
    Dim _loja As Integer
    Private Sub FRM_Consulta_Loja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' LoadPage returns False only after logging an exception, so the form closes instead
            ' of showing half-filled.
            If LoadPage() = False Then
                Me.Close()
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Function LoadPage() As Boolean
        Dim res As Boolean = False
        Try
            Dim ItensBarra As New ArrayList
            With ItensBarra
                ' The first entry has an empty parameter and acts as a placeholder, and index 0 is
                ' refused as a filter.
                .Add(New TipoItem("", "Selecione..."))
                .Add(New TipoItem("@COD_LOJA", "Cod. Loja"))
                .Add(New TipoItem("@NM_LOJA", "Nome Loja"))
                .Add(New TipoItem("@DESC_MODELO", "Modelo"))
                .Add(New TipoItem("@DESC_AREA", "Área"))
                .Add(New TipoItem("@UF", "UF"))
                .Add(New TipoItem("@DDD", "DDD"))
                .Add(New TipoItem("@TELEFONE", "Telefone"))
                .Add(New TipoItem("@CIDADE", "Cidade"))
            End With

            With cbTipoBusca
                .DataSource = ItensBarra
                .DisplayMember = "getTipo"
                .ValueMember = "getId"
            End With
            ' The first load lists all stores.
            Buscar(True)
            res = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
        Return res
    End Function

    Private Sub Buscar(ByVal todos As Boolean)
        Try
            Dim strSql As String = "EXECUTE [dbo].[LOJAS_Listar] "
            If todos = False Then
                ' For example, with the UF filter this yields "EXECUTE [dbo].[LOJAS_Listar] @UF =
                ' " followed by the typed text formatted by Formata_Texto_Dados. Only one
                ' parameter is ever passed.
                strSql += cbTipoBusca.SelectedValue & " = " & Formata_Texto_Dados(txtBuscaRapida.Text)
            End If

            If Not GridLoadModulo(Config.ConexaoDados, Me.GridConsulta, strSql, Config.TemWEB) Then
                MsgBox("Erro ao carregar os dados da lista!", vbCritical, Config.paf_nome)
            Else
                ' The empty-result check runs only after a successful load; it then clears the
                ' search box and focuses it.
                If GridLojas.RowCount = 0 Then
                    MsgBox("Nenhum registro encontrado!", vbInformation, Config.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try
    End Sub

    Private Function VerificaSelecao() As Boolean
        Dim Ret As Boolean = True
        Dim Msg As String = "Selecione uma loja!"

        ' A negative focused handle means no data row is focused.
        If GridLojas.FocusedRowHandle < 0 Then
            Ret = False
        End If

        ' When a row is focused it returns True. Otherwise it shows the message and reaches the
        ' end without a Return, so the Boolean default False is returned.
        If Ret = False Then
            MsgBox(Msg, vbExclamation, Config.paf_nome)
        Else
            Return Ret
        End If
    End Function

    Private Sub GridLojas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridLojas.DoubleClick
        Visualizar()
    End Sub

    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        Buscar(True)
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        ' Index 0 is the placeholder, so a filter must be chosen before the text is validated.
        If cbTipoBusca.SelectedIndex > 0 Then
            If ValidaConsulta() Then
                Buscar(False)
            End If
        Else
            MsgBox("Selecione um filtro!", vbExclamation, Config.paf_nome)
            Exit Sub

        End If
    End Sub

    Private Function ValidaConsulta() As Boolean
        Dim Ret As Boolean = True
        If txtBuscaRapida.Text = "" Then
            MsgBox("Use algum critério!", vbExclamation, Config.paf_nome)
            LimpaeFoco(txtBuscaRapida, False)
            Ret = False
        ElseIf Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
            MsgBox("Só serão aceitos acima de 2 caracteres!", vbInformation, Config.paf_nome)
            LimpaeFoco(txtBuscaRapida, False)
            Ret = False
        ElseIf cbTipoBusca.SelectedIndex = 0 Then
            MsgBox("Informe tipo de filtro a ser utilizado!", vbExclamation, Config.paf_nome)
            cbTipoBusca.Focus()
            Ret = False
        End If

        Return Ret
    End Function

    Private Sub cbTipoBusca_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectedIndexChanged
        ' Clears any earlier criterion so it is not applied to the newly chosen field.
        txtBuscaRapida.Text = String.Empty
        txtBuscaRapida.Focus()

    End Sub

    Private Sub BbVisualizar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbVisualizar.ItemClick
        Visualizar()
    End Sub

    Private Sub Visualizar()
        Try
            If VerificaSelecao() = False Then
                Exit Sub
            End If

            Dim linha As Double

            linha = GridLojas.FocusedRowHandle

            ' Reads the display text of CODIGO, not the raw value. If that text is not an integer,
            ' Parse throws, the error is logged, and the form stays open with _loja unchanged.
            _loja = Int32.Parse(GridLojas.GetRowCellDisplayText(CInt(linha), "CODIGO"))

            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.Message, True)
        End Try

    End Sub

    Private Sub BbFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbFim.ItemClick
        Me.Close()
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter goes through the same placeholder and text checks as the filter button.
                btFiltrar_Click(sender, e)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
