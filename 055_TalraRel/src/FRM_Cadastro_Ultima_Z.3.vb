' Edits one "last Z reduction" record, which holds fiscal printer counters, totals and sixteen
' tax-rate slots, and lists saved records in a grid. On load, FrmLoad sets the error context,
' clears the fields and, outside web mode only, fills the grid from Mapa_Resumo_Select and shows
' the selected row. ComeçaGravando and FinalizaGravacao switch between entry mode and browse mode
' through FrmDisabled and FrmEnabled, sharing the ComGravacao flag. UpdateRegistro sends every
' field to Mapa_Resumo_Update as one positional argument list.
Imports System.windows.forms
Imports system.data
Imports System.data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Cadastro_Ultima_Z
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A False result from FrmLoad closes the form. That includes an exception inside FrmLoad,
    ''' which shows a message and falls through without a Return, so it yields False.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.FrmLoad = False Then Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Function FrmLoad() As Boolean
        Try

            UsarCLS.FormularioProgramaErro = "Cadastro de Ultima Redução Z"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"
            Me.FrmClear()

            ComGravacao = False
            Me.cBoxPesquisa.SelectedIndex = 1

            ' In web mode no grid is loaded, and loading stops here as a success with the form
            ' still cleared.
            If UsarCLS.TemWEB = False Then
                Me.btRestaurar.Visible = True
            Else
                Return True
            End If

            If Me.FrmGrade = False Then Exit Function

            ' Opens whichever row the grid reports as selected first. arzRow keeps that handle so
            ' FrmGrade can focus the same row again after a reload.
            If GridView2.RowCount <> 0 Then
                arzRow = GridView2.GetSelectedRows(0)
                Me.SelecionaRegistro(CType(GridView2.GetRowCellDisplayText(CInt(arzRow), "ID"), String), False)
            End If

            ' An empty table drops straight into entry mode. When there is no insert permission,
            ' ComeçaGravando returns False quietly, but load still succeeds.
            If GridView2.DataRowCount = 0 Then
                Call ComeçaGravando(True)
                Return True
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after a quick-search filter or after a grid load. FrmGrade is set before the
    ''' empty-grid Exit Function, so an empty grid also counts as a success.
    ''' </summary>
    Private Function FrmGrade() As Boolean
        Try

            ' A non-empty quick-search box replaces the database reload with FiltraGrade on the
            ' current data.
            If Me.txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                Return True
            End If

            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute Mapa_Resumo_Select " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then Return False

            FrmGrade = True
            Call FrmEvento()

            If GridView2.RowCount = 0 Then
                LimpaeFoco(Me.txtBuscaRapida, False)
                Exit Function
            End If

            Me.GridControl2.Visible = True
            LimpaeFoco(Me.GridControl2, False)

            ' arzRow may not point to a row after a reload, so a failed focus is ignored on
            ' purpose.
            Try
                GridView2.FocusedRowHandle = CInt(arzRow)
            Catch ex As Exception

            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Entry mode: the New item is relabelled as save-new, F4 cancels, and Save and Delete lose
    ''' their shortcuts so existing-record actions can't fire while entering data.
    ''' </summary>
    Private Function FrmDisabled()

        Try

            Me.PbMenuNovo.Text = "Gravar Nova Ficha"
            Me.PbMenuCancelar.enabled = True
            Me.PbMenuCancelar.Shortcut = Shortcut.F4

            Me.PbMenuGravar.enabled = False
            Me.PbMenuGravar.Shortcut = Shortcut.None

            Me.PbMenuExcluir.enabled = False
            Me.PbMenuExcluir.Shortcut = Shortcut.None

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Browse mode, the reverse of FrmDisabled: Cancel is off, F5 saves and F6 deletes the shown
    ''' record.
    ''' </summary>
    Private Function FrmEnabled()
        Try

            Me.PbMenuNovo.Text = "Inserir Nova Ficha"
            Me.PbMenuCancelar.enabled = False
            Me.PbMenuCancelar.Shortcut = Shortcut.None

            Me.PbMenuGravar.enabled = True
            Me.PbMenuGravar.Shortcut = Shortcut.F5

            Me.PbMenuExcluir.enabled = True
            Me.PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Entry mode starts only when arzINSERT allows it. ComLOAD tells apart the automatic call from
    ''' load, which fails silently, and a user action, which gets "Acesso negado".
    ''' </summary>
    Private Function ComeçaGravando(ByVal ComLOAD As Boolean) As Boolean

        Try

            If arzINSERT = True Then
                ComGravacao = True
                Call FrmDisabled()
                Call FrmClear()
                LimpaeFoco(Me.txtDataMovimento, False)
                Return True
            Else
                If ComLOAD = True Then
                    Return False
                Else
                    MsgBox("Acesso negado !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Leaves entry mode and reloads the record stored in arzGUID. Outside web mode it also reloads
    ''' the grid and refocuses the saved row.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        Try
            ComGravacao = False
            Call FrmEnabled()

            If SelecionaRegistro(Me.arzGUID, True) = False Then Return False

            ' In web mode the grid is emptied instead of reloaded, matching FrmLoad, which never
            ' fills it there.
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Return True
            End If

            If Me.FrmGrade = False Then Exit Function

            Dim x As Integer
            ' A linear scan compares each row's displayed ID with lblID and focuses the first
            ' match. If nothing matches, the focus is left where FrmGrade put it.
            If GridView2.RowCount <> 0 Then
                For x = 0 To GridView2.RowCount - 1
                    If CType(GridView2.GetRowCellDisplayText(x, "ID"), String) = Me.lblID.Text Then
                        GridView2.FocusedRowHandle = x
                        Exit For
                    End If
                Next
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Each argument is converted by a helper for its kind: number, text, date or date-time. The
    ''' argument order must match the parameter order of Mapa_Resumo_Update exactly.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim Sql As String
        Try

            ' Sql starts as Nothing, and the & operator treats it as an empty string, so the first
            ' append gives just the command text.
            Sql = Sql & "Execute Mapa_Resumo_Update "
            Sql = Sql & crtNumero(Me.lblID.Text)
            Sql = Sql & "," & crtData(Me.txtDataMovimento.Text)
            Sql = Sql & "," & crtTexto(Me.txtNumeroSerieECF.Text)
            ' A fixed empty text fills the fourth position, between the ECF serial number and the
            ' ECF type.
            Sql = Sql & "," & crtTexto("")
            Sql = Sql & "," & crtTexto(Me.txtTipoECF.Text)
            Sql = Sql & "," & crtTexto(Me.txtMarcaECF.Text)
            Sql = Sql & "," & crtTexto(Me.txtModeloECF.Text)
            Sql = Sql & "," & crtTexto(Me.txtVersaoSoftwareBasico.Text)
            ' Date and time boxes are joined with one space into a single date-time argument, for
            ' example date text & " " & time text. The same is done for the Z emission moment
            ' below.
            Sql = Sql & "," & crtdtHora(Me.txtDataSoftwareBasico.Text & Space(1) & Me.txtHoraSoftwareBasico.Text)
            Sql = Sql & "," & crtNumero(Me.txtNumeroECF.Text)
            Sql = Sql & "," & crtNumero(Me.txtNumeroOrdemUsuario.Text)
            Sql = Sql & "," & crtNumero(Me.txtCRZ.Text)
            Sql = Sql & "," & crtNumero(Me.txtCOO.Text)
            Sql = Sql & "," & crtNumero(Me.txtCRO.Text)
            Sql = Sql & "," & crtdtHora(Me.txtDataEmissaoZ.Text & Space(1) & Me.txtHoraEmissaoZ.Text)
            Sql = Sql & "," & crtNumero(Me.txtVendaBruta.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorGeral.Text)
            ' Sixteen amounts, then sixteen combo texts, then sixteen base values follow in slot
            ' order 01 to 16. They fill argument positions 18 to 65, counting the ID as 1.
            Sql = Sql & "," & crtNumero(Me.txtTP01.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP02.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP03.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP04.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP05.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP06.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP07.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP08.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP09.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP10.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP11.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP12.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP13.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP14.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP15.Text)
            Sql = Sql & "," & crtNumero(Me.txtTP16.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP01.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP02.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP03.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP04.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP05.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP06.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP07.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP08.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP09.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP10.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP11.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP12.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP13.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP14.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP15.Text)
            Sql = Sql & "," & crtTexto(Me.cbTP16.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP01.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP02.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP03.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP04.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP05.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP06.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP07.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP08.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP09.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP10.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP11.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP12.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP13.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP14.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP15.Text)
            Sql = Sql & "," & crtNumero(Me.txtCalculoBaseTP16.Text)
            Sql = Sql & "," & crtNumero(Me.txtNumeroCaixa.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorIsencaoICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorNaoIncidenciaICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorSubstituicaoTributariaICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorIsencaoISSQN.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorNaoIncidenciaISSQN.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorSubstituicaoTributariaISSQN.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorDescontoICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorDescontoISSQN.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorAcrescimosICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorAcrescimosISSQN.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorCancelamentoICMS.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorCancelamentoISSQN.Text)
            ' The constant "0,00" (comma decimal) fills positions that have no field on this form,
            ' as do the three zeros after Suprimento.
            Sql = Sql & "," & crtNumero("0,00")
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorSangria.Text)
            Sql = Sql & "," & crtNumero(Me.txtTotalizadorSuprimento.Text)
            Sql = Sql & "," & crtNumero("0,00")
            Sql = Sql & "," & crtNumero("0,00")
            Sql = Sql & "," & crtNumero("0,00")
            ' A fixed "s" is sent as the second-to-last argument. Net sales closes the list as the
            ' 86th argument.
            Sql = Sql & "," & crtTexto("s")
            Sql = Sql & "," & crtNumero(Me.txtVendaLiquida.Text)

            ' The result of QueryExecuteBD is passed straight back. An exception while building
            ' the text shows a message and returns the default False.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
