' Lets the user reset the numbering range, series and subseries of the BNF block and rebuilds the
' database table that hands out the next BNF number. The constructor sizes the form for touch or
' keyboard use. Load fills the fields from Config, proposing the number after the stored end.
' Fields are typed directly or filled through a touch keyboard that ObjFoco steps through in the
' order start, end, series, subseries. FinalizaBNF validates, asks for confirmation, writes the
' series, empties and rebuilds [Nº BNF Atual] so its identity continues from the new start, saves
' the range, and copies the fields back into Config.
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports System.Reflection
Imports DevExpress.UserSkins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Ajusta_Numeracao_BNF
    ''' <summary>
    ''' Holds which field the touch keyboard button fills next: 1 start number, 2 end number, 3
    ''' series, 4 subseries. The click handlers and btnTecladoTouch_Click move it forward.
    ''' </summary>
    Dim ObjFoco As String = 1
    Dim dblCampo As Boolean = True

    ''' <summary>
    ''' Layout is sized here, after InitializeComponent and before Load, so the touch buttons exist
    ''' and their visibility is already set when the form first shows. A layout failure shows a
    ''' message and closes the form.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        If PosicionaObjetos() = False Then
            FuncoesDados.MontaMsgBox("Erro ao carregar Tela!", 2, Config.paf_nome)
            Me.Close()
            Return
        End If
    End Sub

#Region "Formulario"

    ''' <summary>
    ''' The skin assembly is registered before the fields are filled. If PageLoadFRM fails, the form
    ''' closes. Any exception here is swallowed, so the form may stay open partly loaded.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            Dim fdx As Assembly = GetType(FcamaraMisterChefSkindefault).Assembly
            SkinManager.Default.RegisterAssembly(fdx)
            If Not PageLoadFRM() Then
                CloseFRM()
                Return
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form and executable names on ClasseFuncoesGerais before any work that can fail,
    ''' then loads the current configuration into the fields. It returns False only when that
    ''' raises, after showing and recording the error message.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        Dim Resultado As Boolean = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Ajuste de Numeracao do BNF"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            TxtAtribuiTexto(False)

            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Touch mode makes the form 72 pixels taller (280 against 208) to make room for the on-screen
    ''' keyboard, OK and exit buttons, which are hidden otherwise.
    ''' </summary>
    Private Function PosicionaObjetos() As Boolean
        Dim Resultado As Boolean = False
        Try
            If FuncoesDados.ComCLS.UsandoTouch Then
                Me.Size = New System.Drawing.Size(704, 280)
                btnTecladoTouch.Visible = True
                btnOkTouch.Visible = True
                btnFimTouch.Visible = True
            Else
                Me.Size = New System.Drawing.Size(704, 208)
                btnTecladoTouch.Visible = False
                btnOkTouch.Visible = False
                btnFimTouch.Visible = False
            End If
            Me.StartPosition = FormStartPosition.CenterScreen
            Resultado = True
        Catch ex As Exception
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' Moves values in both directions. With Inverte True, the four fields are copied into Config
    ''' after a successful save. With False, Config is copied into the fields. The end field always
    ''' starts blank, and the start field is proposed only when a nonzero end is stored.
    ''' </summary>
    Private Sub TxtAtribuiTexto(ByVal Inverte As Boolean)
        Try
            If Inverte Then
                Config.Config_Geral_Numero_Inicio_BNF = txtNumeroInicio.Text
                Config.Config_Geral_Numero_Fim_BNF = txtNumeroFim.Text
                Config.Config_Geral_Serie_BNF = txtSerie.Text
                Config.Config_Geral_Subserie_BNF = txtSubserie.Text
            Else
                ' For example, a stored end of 500 proposes 501 as the new start. A stored end of
                ' zero leaves the start blank.
                If FuncoesDados.CDbl2(Config.Config_Geral_Numero_Fim_BNF) <> 0 Then
                    txtNumeroInicio.Text = FuncoesDados.CDbl2(Config.Config_Geral_Numero_Fim_BNF) + 1
                    txtNumeroFim.Text = Nothing
                    txtSerie.Text = Config.Config_Geral_Serie_BNF
                    txtSubserie.Text = Config.Config_Geral_Subserie_BNF
                Else
                    txtNumeroInicio.Text = Nothing
                    txtNumeroFim.Text = Nothing
                    txtSerie.Text = Config.Config_Geral_Serie_BNF
                    txtSubserie.Text = Config.Config_Geral_Subserie_BNF
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows its message, clears and focuses the
    ''' offending field, and returns False. Emptiness and zero are tested before order and range, so
    ''' each field gets the most basic complaint first.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        Dim Resultado As Boolean = False
        Try
            If txtNumeroInicio.Text = "" Then
                FuncoesDados.MontaMsgBox("nº de ordem inicial em branco !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroInicio, False)
                Exit Function
            ElseIf FuncoesDados.CDbl2(txtNumeroInicio.Text) = 0 Then
                FuncoesDados.MontaMsgBox("nº de ordem inicial não pode ser zero !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroInicio, False)
                Exit Function
            ElseIf txtNumeroFim.Text = "" Then
                FuncoesDados.MontaMsgBox("nº de ordem final em branco !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroFim, False)
                Exit Function
            ElseIf FuncoesDados.CDbl2(txtNumeroFim.Text) < FuncoesDados.CDbl2(txtNumeroInicio.Text) Then
                FuncoesDados.MontaMsgBox("nº de ordem final menor que inicial !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroFim, False)
                Exit Function
            ElseIf txtSerie.Text = "" Then
                FuncoesDados.MontaMsgBox("Série em branco !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtSerie, False)
                Exit Function
            ElseIf txtSubserie.Text = "" Then
                FuncoesDados.MontaMsgBox("Subsérie em branco !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtSubserie, False)
                Exit Function

            ElseIf FuncoesDados.CDbl2(txtNumeroInicio.Text) > 2147483646 Then
                FuncoesDados.MontaMsgBox("Nº de ordem inicial não pode ser maior que 2147483646 !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroInicio, False)
                Exit Function
            ElseIf FuncoesDados.CDbl2(txtNumeroFim.Text) > 2147483646 Then
                FuncoesDados.MontaMsgBox("Nº de ordem final não pode ser maior que 2147483646 !", 2, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumeroFim, False)
                Exit Function

            End If
            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resultado
    End Function

    Private Sub CloseFRM()
        Try
            Me.Close()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from any control that lets the key reach the form.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSubserie_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSubserie.KeyDown
        Try
            ' Enter in the last field, the subseries, submits the whole form, the same as the OK
            ' buttons.
            If e.KeyCode = Keys.Enter Then
                FinalizaBNF()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the program's on-screen keyboard and writes the entered text into the control passed
    ''' in, which is accessed late-bound through .Text. It returns True only when the keyboard
    ''' reports a confirmed entry. On cancel the control keeps its text.
    ''' </summary>
    Private Function TecladoFRM(ByVal Objeto As Object) As Boolean
        Dim Resultado As Boolean = False
        Try
            If FuncoesDados.TecladoQwertyFuncao("Digite o texto") = True Then
                Objeto.Text = FuncoesDados.VariavelInputPadrao
            Else
                Resultado = False
                Exit Function
            End If

            Resultado = True
        Catch ex As Exception
        End Try
        Return Resultado
    End Function

    Private Sub btnTecladoTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnTecladoTouch.Click
        Try
            ' A confirmed entry moves focus to the next field and advances ObjFoco. A cancelled
            ' one leaves both unchanged, so the next press reopens the keyboard for the same
            ' field.
            Select Case (ObjFoco)
                Case (1)
                    If TecladoFRM(txtNumeroInicio) Then
                        ObjFoco = 2
                        FuncoesDados.LimpaeFoco(txtNumeroFim, False)
                    End If
                Case (2)
                    If TecladoFRM(txtNumeroFim) Then
                        ObjFoco = 3
                        FuncoesDados.LimpaeFoco(txtSerie, False)
                    End If
                Case (3)
                    If TecladoFRM(txtSerie) Then
                        ObjFoco = 4
                        FuncoesDados.LimpaeFoco(txtSubserie, False)
                    End If
                ' The subseries is the last field, so ObjFoco stays at 4 and later presses keep
                ' editing it.
                Case (4)
                    TecladoFRM(txtSubserie)
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnFimTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnFimTouch.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOkTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnOkTouch.Click
        Try
            FinalizaBNF()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a field makes it the current ObjFoco target. The keyboard button is disabled while
    ''' the click is handled and re-enabled in Finally, even after an error.
    ''' </summary>
    Private Sub txtOrdem_Click(sender As System.Object, e As System.EventArgs) Handles txtNumeroInicio.Click
        Try
            ObjFoco = 1
            btnTecladoTouch.Enabled = False
            ' Unlike the keyboard button, this advances to the next field whether or not the
            ' keyboard entry was confirmed.
            If FuncoesDados.ComCLS.UsandoTouch Then
                TecladoFRM(txtNumeroInicio)
                ObjFoco = 2
                FuncoesDados.LimpaeFoco(txtNumeroFim, False)
            End If
        Catch ex As Exception
        Finally
            btnTecladoTouch.Enabled = True
        End Try
    End Sub

    Private Sub txtNumeroFim_Click(sender As System.Object, e As System.EventArgs) Handles txtNumeroFim.Click
        Try
            ObjFoco = 2
            btnTecladoTouch.Enabled = False
            If FuncoesDados.ComCLS.UsandoTouch Then
                TecladoFRM(txtNumeroFim)
                ObjFoco = 3
                FuncoesDados.LimpaeFoco(txtSerie, False)
            End If
        Catch ex As Exception
        Finally
            btnTecladoTouch.Enabled = True
        End Try
    End Sub

    Private Sub txtSerie_Click(sender As System.Object, e As System.EventArgs) Handles txtSerie.Click
        Try
            ObjFoco = 3
            btnTecladoTouch.Enabled = False
            If FuncoesDados.ComCLS.UsandoTouch Then
                TecladoFRM(txtSerie)
                ObjFoco = 4
                FuncoesDados.LimpaeFoco(txtSubserie, False)
            End If
        Catch ex As Exception
        Finally
            btnTecladoTouch.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The subseries has no following field, so only ObjFoco is set and no focus moves.
    ''' </summary>
    Private Sub txtSubserie_Click(sender As System.Object, e As System.EventArgs) Handles txtSubserie.Click
        Try
            ObjFoco = 4
            btnTecladoTouch.Enabled = False
            If FuncoesDados.ComCLS.UsandoTouch Then
                TecladoFRM(txtSubserie)
            End If
        Catch ex As Exception
        Finally
            btnTecladoTouch.Enabled = True
        End Try
    End Sub

    Private Sub FRM_Nota_Fiscal_Identificacao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Try
            If FuncoesDados.ComCLS.UsandoTouch Then
                btnTecladoTouch.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole renumbering as separate commands, each returning False on its first failure.
    ''' Commands already executed are not undone. Success shows a message and closes the form.
    ''' </summary>
    Private Function FinalizaBNF() As Boolean
        Dim Resultado As Boolean = False
        Dim Comando As String
        Try
            If VerificaTxtObrigatorio() = False Then Return False
            ' MontaMsgBox with type 4 asks a yes or no question. Its answer is converted and
            ' compared with vbNo, so any answer other than No continues.
            If CDbl(FuncoesDados.MontaMsgBox("Alterar a numerção do bloco de notas ?", 4, Config.paf_nome)) = vbNo Then Return False

            ' Series and subseries are saved first, with single quotes doubled so that they stay
            ' inside the SQL string literals.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Configurações Geral] SET [Serie BNF] = '" & Replace(txtSerie.Text, "'", "''") & "', [Subserie BNF] = '" & Replace(txtSubserie.Text, "'", "''") & "'", False) = False Then Return False

            ' Emptying the table means the rebuilds below copy at most the single seed row.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "DELETE FROM [Nº BNF Atual]", False) = False Then Return False

            ' For any start other than 1, the table is first rebuilt with a plain bigint column,
            ' without IDENTITY, so the INSERT below can supply an explicit number. The copy inside
            ' finds the table empty because of the DELETE above.
            If FuncoesDados.CDbl2(txtNumeroInicio.Text) <> 1 Then
                Comando = "BEGIN TRANSACTION" & FuncoesDados.ql
                Comando += "SET QUOTED_IDENTIFIER ON" & FuncoesDados.ql
                Comando += "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & FuncoesDados.ql
                Comando += "SET ARITHABORT ON" & FuncoesDados.ql
                Comando += "SET NUMERIC_ROUNDABORT OFF" & FuncoesDados.ql
                Comando += "SET CONCAT_NULL_YIELDS_NULL ON" & FuncoesDados.ql
                Comando += "SET ANSI_NULLS ON" & FuncoesDados.ql
                Comando += "SET ANSI_PADDING ON" & FuncoesDados.ql
                Comando += "SET ANSI_WARNINGS ON" & FuncoesDados.ql
                Comando += "COMMIT" & FuncoesDados.ql
                Comando += "BEGIN TRANSACTION" & FuncoesDados.ql
                Comando += "CREATE TABLE dbo.[Tmp_Nº BNF Atual]" & FuncoesDados.ql
                Comando += "	(" & FuncoesDados.ql
                Comando += "	[Nº BNF Atual] bigint NOT NULL," & FuncoesDados.ql
                Comando += "	Nulo int NULL," & FuncoesDados.ql
                Comando += "	Bloqueado bit NULL," & FuncoesDados.ql
                Comando += "	[Nº Caixa] smallint NULL" & FuncoesDados.ql
                Comando += "	)  ON [PRIMARY]" & FuncoesDados.ql
                Comando += "IF EXISTS(SELECT * FROM dbo.[Nº BNF Atual])" & FuncoesDados.ql
                Comando += "	 EXEC('INSERT INTO dbo.[Tmp_Nº BNF Atual] ([Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa])" & FuncoesDados.ql
                Comando += "		SELECT [Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa] FROM dbo.[Nº BNF Atual] TABLOCKX')" & FuncoesDados.ql
                Comando += "DROP TABLE dbo.[Nº BNF Atual]" & FuncoesDados.ql
                Comando += "EXECUTE sp_rename N'dbo.[Tmp_Nº BNF Atual]', N'Nº BNF Atual', 'OBJECT'" & FuncoesDados.ql
                Comando += "COMMIT"

                If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Comando, False) = False Then Return False
            End If

            If FuncoesDados.CDbl2(txtNumeroInicio.Text) <> 1 Then
                ' Seeds the row start minus 1, marked Nulo = 1. For start 501 this inserts 500.
                If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "INSERT INTO [Nº BNF Atual] ([Nº BNF Atual], [Nulo]) VALUES (" & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.CDbl2(txtNumeroInicio.Text) - 1) & ", 1)", False) = False Then Return False
            End If

            ' The table is always rebuilt again, this time with IDENTITY(1,1). Any seed row is
            ' copied over with its number kept, so the next number generated follows it. For start
            ' 501, copying 500 makes the next generated value 501. For start 1 the table stays
            ' empty and numbering begins at the seed 1.
            Comando = "BEGIN TRANSACTION" & FuncoesDados.ql
            Comando += "SET QUOTED_IDENTIFIER ON" & FuncoesDados.ql
            Comando += "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & FuncoesDados.ql
            Comando += "SET ARITHABORT ON" & FuncoesDados.ql
            Comando += "SET NUMERIC_ROUNDABORT OFF" & FuncoesDados.ql
            Comando += "SET CONCAT_NULL_YIELDS_NULL ON" & FuncoesDados.ql
            Comando += "SET ANSI_NULLS ON" & FuncoesDados.ql
            Comando += "SET ANSI_PADDING ON" & FuncoesDados.ql
            Comando += "SET ANSI_WARNINGS ON" & FuncoesDados.ql
            Comando += "COMMIT" & FuncoesDados.ql
            Comando += "BEGIN TRANSACTION" & FuncoesDados.ql
            Comando += "CREATE TABLE dbo.[Tmp_Nº BNF Atual]" & FuncoesDados.ql
            Comando += "	(" & FuncoesDados.ql
            Comando += "	[Nº BNF Atual] bigint NOT NULL IDENTITY (1, 1)," & FuncoesDados.ql
            Comando += "	Nulo int NULL," & FuncoesDados.ql
            Comando += "	Bloqueado bit NULL," & FuncoesDados.ql
            Comando += "	[Nº Caixa] smallint NULL" & FuncoesDados.ql
            Comando += "	)  ON [PRIMARY]" & FuncoesDados.ql
            ' Explicit values can only go into the identity column while IDENTITY_INSERT is on,
            ' and it is switched off again before the old table is dropped and the new one
            ' renamed.
            Comando += "SET IDENTITY_INSERT dbo.[Tmp_Nº BNF Atual] ON" & FuncoesDados.ql
            Comando += "IF EXISTS(SELECT * FROM dbo.[Nº BNF Atual])" & FuncoesDados.ql
            Comando += "	 EXEC('INSERT INTO dbo.[Tmp_Nº BNF Atual] ([Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa])" & FuncoesDados.ql
            Comando += "		SELECT [Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa] FROM dbo.[Nº BNF Atual] TABLOCKX')" & FuncoesDados.ql
            Comando += "SET IDENTITY_INSERT dbo.[Tmp_Nº BNF Atual] OFF" & FuncoesDados.ql
            Comando += "DROP TABLE dbo.[Nº BNF Atual]" & FuncoesDados.ql
            Comando += "EXECUTE sp_rename N'dbo.[Tmp_Nº BNF Atual]', N'Nº BNF Atual', 'OBJECT'" & FuncoesDados.ql
            Comando += "COMMIT"

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Comando, False) = False Then Return False

            ' The range is saved only after the table is ready. Config is updated only when this
            ' last write succeeds, so reopening the form proposes the number after the new end.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Configurações Geral] SET [Numero Inicio BNF] = " & FuncoesDados.Formata_Numerico_Dados(txtNumeroInicio.Text) & ", [Numero Fim BNF] = '" & FuncoesDados.Formata_Numerico_Dados(txtNumeroFim.Text) & "'", False) Then
                TxtAtribuiTexto(True)
                FuncoesDados.MontaMsgBox("Numeração do bloco alterada !", 1, Config.paf_nome)
                CloseFRM()
            Else
                Return False
            End If

            Resultado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resultado
    End Function

    ''' <summary>
    ''' The toolbar OK and the touch OK both go through FinalizaBNF, so validation and confirmation
    ''' always run before any database change.
    ''' </summary>
    Private Sub btnOk_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOk.ItemClick
        Try
            FinalizaBNF()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing here discards unsaved field edits, because Config is written only by a successful
    ''' FinalizaBNF.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
