''' <summary>
''' Lets the user set a new start number, end number, series and subseries for the BNF block, then
''' rewrites the database numbering so it continues from that start. On load the boxes are filled
''' from the UsarCLS configuration, and the start is proposed as the number after the last saved
''' end. Input comes from the keyboard or, in touch mode, from an on-screen keyboard; ObjFoco steps
''' that keyboard through the four boxes in order. Enter in the subseries box, PbOK_Touch and
''' PbMenuOK all call FinalizaBNF. FinalizaBNF validates and asks for confirmation, then updates
''' [Configurações Geral] and rebuilds [Nº BNF Atual] so that its identity column resumes at the
''' chosen start. The new values are copied back into UsarCLS, and the form closed, only after every
''' database step succeeds.
''' </summary>
Public Class FRM_Ajusta_Numeracao_BNF

    ''' <summary>
    ''' Number of the box the touch keyboard fills next: 1 start, 2 end, 3 series, 4 subseries.
    ''' Click handlers set it, and each confirmed keyboard entry moves it on to the next box.
    ''' </summary>
    Private ObjFoco As String = 1
    Private dblCampo As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        If Not PosicionaObjetos() Then
            Call MontaMsgBox("Erro ao carregar Tela!", 2, UsarCLS.paf_nome)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' If loading fails the form closes; any exception raised here is swallowed.
            If Not PageLoadFRM() Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        ' Stores the routine name on UsarCLS before any work, so an error reported in the Catch
        ' block refers to this routine.
        UsarCLS.RotinaErro = "PageLoadFRM"
        Try

            UsarCLS.FormularioProgramaErro = "Ajuste de Numeracao do BNF"
            UsarCLS.ExeProgramaErro = "TalraRel"

            ' False means configuration to screen: the boxes are filled from the saved BNF
            ' settings.
            Call TxtAtribuiTexto(False)

            PageLoadFRM = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function PosicionaObjetos() As Boolean
        PosicionaObjetos = False
        UsarCLS.RotinaErro = "PosicionaObjetos"
        Try

            ' Touch mode makes the form taller (280 instead of 208) to make room for the on-screen
            ' keyboard, OK and exit buttons; otherwise those buttons are hidden.
            If UsarCLS.UsandoTouch Then
                Me.Size = New System.Drawing.Size(704, 280)
                PbTeclado_Touch.Visible = True
                PbOK_Touch.Visible = True
                PbFim_Touch.Visible = True
            Else
                Me.Size = New System.Drawing.Size(704, 208)
                PbTeclado_Touch.Visible = False
                PbOK_Touch.Visible = False
                PbFim_Touch.Visible = False
            End If

            Me.StartPosition = FormStartPosition.CenterScreen

            PosicionaObjetos = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Inverte True copies the four boxes into the UsarCLS configuration, which FinalizaBNF does
    ''' only after saving them. Inverte False does the reverse, loading the boxes from the
    ''' configuration.
    ''' </summary>
    Private Sub TxtAtribuiTexto(ByVal Inverte As Boolean)
        Try
            If Inverte Then
                UsarCLS.Config_Geral_Numero_Inicio_BNF = txtNumeroInicio.Text
                UsarCLS.Config_Geral_Numero_Fim_BNF = txtNumeroFim.Text
                UsarCLS.Config_Geral_Serie_BNF = txtSerie.Text
                UsarCLS.Config_Geral_Subserie_BNF = txtSubserie.Text
            Else
                ' A saved end number proposes the next block. For example, a saved end of 500 puts
                ' 501 in the start box and clears the end box. With no saved end (zero), both
                ' number boxes are left blank; series and subseries are loaded in either case.
                If CDbl2(UsarCLS.Config_Geral_Numero_Fim_BNF) <> 0 Then
                    txtNumeroInicio.Text = CDbl2(UsarCLS.Config_Geral_Numero_Fim_BNF) + 1
                    txtNumeroFim.Text = Nothing
                    txtSerie.Text = UsarCLS.Config_Geral_Serie_BNF
                    txtSubserie.Text = UsarCLS.Config_Geral_Subserie_BNF
                Else
                    txtNumeroInicio.Text = Nothing
                    txtNumeroFim.Text = Nothing
                    txtSerie.Text = UsarCLS.Config_Geral_Serie_BNF
                    txtSubserie.Text = UsarCLS.Config_Geral_Subserie_BNF
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checks the boxes in screen order and stops at the first failure. It shows the message, puts
    ''' focus on the offending box and returns False; it returns True only when every check passes.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        VerificaTxtObrigatorio = False
        UsarCLS.RotinaErro = "VerificaTxtObrigatorio"
        Try

            If txtNumeroInicio.Text = "" Then
                Call MontaMsgBox("nº de ordem inicial em branco !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNumeroInicio, False)
                Exit Function
            End If
            If CDbl2(txtNumeroInicio.Text) = 0 Then
                Call MontaMsgBox("nº de ordem inicial não pode ser zero !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNumeroInicio, False)
                Exit Function
            End If
            If txtNumeroFim.Text = "" Then
                Call MontaMsgBox("nº de ordem final em branco !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNumeroFim, False)
                Exit Function
            End If
            ' An end equal to the start passes, so a one-number block such as 100 to 100 is
            ' accepted.
            If CDbl2(txtNumeroFim.Text) < CDbl2(txtNumeroInicio.Text) Then
                Call MontaMsgBox("nº de ordem final menor que inicial !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtNumeroFim, False)
                Exit Function
            End If
            If txtSerie.Text = "" Then
                Call MontaMsgBox("Série em branco !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtSerie, False)
                Exit Function
            End If
            If txtSubserie.Text = "" Then
                Call MontaMsgBox("Subsérie em branco !", 2, UsarCLS.paf_nome)
                Call LimpaeFoco(txtSubserie, False)
                Exit Function
            End If

            VerificaTxtObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtSubserie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubserie.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call FinalizaBNF()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the on-screen QWERTY keyboard. Only when the user confirms is the typed value
    ''' (VariavelInputPadrao) written into Objeto.Text and True returned; cancelling leaves the box
    ''' unchanged and returns False.
    ''' </summary>
    Private Function TecladoFRM(ByVal Objeto As Object) As Boolean
        TecladoFRM = False
        Try
            If TecladoQwertyFuncao("Digite o texto") Then
                ' Objeto is typed Object, so Text is resolved late-bound at run time.
                Objeto.Text = VariavelInputPadrao
            Else
                TecladoFRM = False
                Exit Function
            End If
            TecladoFRM = True
        Catch ex As Exception

        End Try
    End Function
    Private Sub PbTeclado_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click
        Try
            ' Fills the box indicated by ObjFoco. After a confirmed entry, focus and ObjFoco move
            ' to the next box; a cancel leaves both where they were.
            Select Case ObjFoco
                Case 1
                    If TecladoFRM(txtNumeroInicio) Then
                        ObjFoco = 2
                        Call LimpaeFoco(txtNumeroFim, False)
                    End If
                Case 2
                    If TecladoFRM(txtNumeroFim) Then
                        ObjFoco = 3
                        Call LimpaeFoco(txtSerie, False)
                    End If
                Case 3
                    If TecladoFRM(txtSerie) Then
                        ObjFoco = 4
                        Call LimpaeFoco(txtSubserie, False)
                    End If
                Case 4
                    ' The subseries is the last box, so ObjFoco stays at 4 and the user confirms
                    ' with OK.
                    TecladoFRM(txtSubserie)
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbOK_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            FinalizaBNF()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicking a box makes it the current one. The keyboard button is disabled while this runs and
    ''' always re-enabled in Finally. In touch mode the on-screen keyboard opens at once, and focus
    ''' moves to the next box whatever TecladoFRM returns.
    ''' </summary>
    Private Sub txtOrdem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumeroInicio.Click
        Try
            ObjFoco = 1
            PbTeclado_Touch.Enabled = False
            If UsarCLS.UsandoTouch Then
                TecladoFRM(txtNumeroInicio)
                ObjFoco = 2
                Call LimpaeFoco(txtNumeroFim, False)
            End If
        Catch ex As Exception
        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the start box, for box 2, moving on to the series box.
    ''' </summary>
    Private Sub txtNumeroFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumeroFim.Click
        Try
            ObjFoco = 2
            PbTeclado_Touch.Enabled = False
            If UsarCLS.UsandoTouch Then
                TecladoFRM(txtNumeroFim)
                ObjFoco = 3
                Call LimpaeFoco(txtSerie, False)
            End If
        Catch ex As Exception
        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern for box 3, moving on to the subseries box.
    ''' </summary>
    Private Sub txtSerie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSerie.Click
        Try
            ObjFoco = 3
            PbTeclado_Touch.Enabled = False
            If UsarCLS.UsandoTouch Then
                TecladoFRM(txtSerie)
                ObjFoco = 4
                Call LimpaeFoco(txtSubserie, False)
            End If
        Catch ex As Exception
        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Last box: the keyboard opens in touch mode, but focus does not move on.
    ''' </summary>
    Private Sub txtSubserie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubserie.Click
        Try
            ObjFoco = 4
            PbTeclado_Touch.Enabled = False
            If UsarCLS.UsandoTouch Then
                TecladoFRM(txtSubserie)
            End If
        Catch ex As Exception
        Finally
            PbTeclado_Touch.Enabled = True
        End Try
    End Sub
    Private Sub FRM_Nota_Fiscal_Identificacao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' On every repaint in touch mode, focus is put back on the keyboard button, so the
            ' on-screen keyboard stays the input path.
            If UsarCLS.UsandoTouch Then
                PbTeclado_Touch.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs in a fixed order and exits with False at the first step that fails: validation,
    ''' confirmation, series update, emptying the number table, then the rebuild and seeding of that
    ''' table. Only after the final configuration update succeeds are the boxes saved to UsarCLS and
    ''' the form closed.
    ''' </summary>
    Private Function FinalizaBNF() As Boolean
        FinalizaBNF = False
        Try

            If Not VerificaTxtObrigatorio() Then
                FinalizaBNF = False
                Exit Function
            End If
            ' 7 is the No answer of a Yes/No message box, so declining leaves the database
            ' untouched.
            If MontaMsgBox("Alterar a numerção do bloco de notas ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = 7 Then
                FinalizaBNF = False
                Exit Function
            End If

            ' Single quotes are doubled so that a series or subseries containing an apostrophe
            ' stays inside its SQL string literal.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Configurações Geral] SET [Serie BNF] = '" & Replace(txtSerie.Text, "'", "''") & "', [Subserie BNF] = '" & Replace(txtSubserie.Text, "'", "''") & "'", False) Then
                FinalizaBNF = False
                Exit Function
            End If
            ' Empties [Nº BNF Atual], so the only row that can be copied in the rebuilds below is
            ' the seed row inserted for a start other than 1.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "DELETE FROM [Nº BNF Atual]", False) Then
                FinalizaBNF = False
                Exit Function
            End If
            Dim strInsertSQLMoeda As String
            ' When the start is not 1, the table is recreated without IDENTITY (copy rows, drop,
            ' rename), so that the explicit seed number below can be inserted. The SET options run
            ' in their own committed transaction before the rebuild.
            If CDbl2(txtNumeroInicio.Text) <> 1 Then

                strInsertSQLMoeda = "BEGIN TRANSACTION" & ql
                strInsertSQLMoeda &= "SET QUOTED_IDENTIFIER ON" & ql
                strInsertSQLMoeda &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & ql
                strInsertSQLMoeda &= "SET ARITHABORT ON" & ql
                strInsertSQLMoeda &= "SET NUMERIC_ROUNDABORT OFF" & ql
                strInsertSQLMoeda &= "SET CONCAT_NULL_YIELDS_NULL ON" & ql
                strInsertSQLMoeda &= "SET ANSI_NULLS ON" & ql
                strInsertSQLMoeda &= "SET ANSI_PADDING ON" & ql
                strInsertSQLMoeda &= "SET ANSI_WARNINGS ON" & ql
                strInsertSQLMoeda &= "COMMIT" & ql
                strInsertSQLMoeda &= "BEGIN TRANSACTION" & ql
                strInsertSQLMoeda &= "CREATE TABLE dbo.[Tmp_Nº BNF Atual]" & ql
                strInsertSQLMoeda &= vbTab & "(" & ql
                strInsertSQLMoeda &= vbTab & "[Nº BNF Atual] bigint NOT NULL," & ql
                strInsertSQLMoeda &= vbTab & "Nulo int NULL," & ql
                strInsertSQLMoeda &= vbTab & "Bloqueado bit NULL," & ql
                strInsertSQLMoeda &= vbTab & "[Nº Caixa] smallint NULL" & ql
                strInsertSQLMoeda &= vbTab & ")  ON [PRIMARY]" & ql
                strInsertSQLMoeda &= "IF EXISTS(SELECT * FROM dbo.[Nº BNF Atual])" & ql
                strInsertSQLMoeda &= vbTab & " EXEC('INSERT INTO dbo.[Tmp_Nº BNF Atual] ([Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa])" & ql
                strInsertSQLMoeda &= vbTab & vbTab & "SELECT [Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa] FROM dbo.[Nº BNF Atual] TABLOCKX')" & ql
                strInsertSQLMoeda &= "DROP TABLE dbo.[Nº BNF Atual]" & ql
                strInsertSQLMoeda &= "EXECUTE sp_rename N'dbo.[Tmp_Nº BNF Atual]', N'Nº BNF Atual', 'OBJECT'" & ql
                strInsertSQLMoeda &= "COMMIT"
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, strInsertSQLMoeda, False) Then
                    FinalizaBNF = False
                    Exit Function
                End If

            End If

            If CDbl2(txtNumeroInicio.Text) <> 1 Then
                ' Seeds the table with the number just before the start, marked with Nulo = 1. For
                ' example, a start of 501 inserts 500.
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "INSERT INTO [Nº BNF Atual] ([Nº BNF Atual], [Nulo]) VALUES (" & Formata_Numerico_Dados(CDbl2(txtNumeroInicio.Text) - 1) & ", 1)", False) Then
                    FinalizaBNF = False
                    Exit Function
                End If
            End If


            ' Recreates the table with IDENTITY (1, 1) and copies the existing rows across. With a
            ' start of 1 the table is empty, so the first generated number is 1. Otherwise the
            ' seed row keeps its value, and SQL Server continues the identity after it, so a seed
            ' of 500 makes the next generated number 501.
            strInsertSQLMoeda = "BEGIN TRANSACTION" & ql
            strInsertSQLMoeda &= "SET QUOTED_IDENTIFIER ON" & ql
            strInsertSQLMoeda &= "SET TRANSACTION ISOLATION LEVEL SERIALIZABLE" & ql
            strInsertSQLMoeda &= "SET ARITHABORT ON" & ql
            strInsertSQLMoeda &= "SET NUMERIC_ROUNDABORT OFF" & ql
            strInsertSQLMoeda &= "SET CONCAT_NULL_YIELDS_NULL ON" & ql
            strInsertSQLMoeda &= "SET ANSI_NULLS ON" & ql
            strInsertSQLMoeda &= "SET ANSI_PADDING ON" & ql
            strInsertSQLMoeda &= "SET ANSI_WARNINGS ON" & ql
            strInsertSQLMoeda &= "COMMIT" & ql
            strInsertSQLMoeda &= "BEGIN TRANSACTION" & ql
            strInsertSQLMoeda &= "CREATE TABLE dbo.[Tmp_Nº BNF Atual]" & ql
            strInsertSQLMoeda &= vbTab & "(" & ql
            strInsertSQLMoeda &= vbTab & "[Nº BNF Atual] bigint NOT NULL IDENTITY (1, 1)," & ql
            strInsertSQLMoeda &= vbTab & "Nulo int NULL," & ql
            strInsertSQLMoeda &= vbTab & "Bloqueado bit NULL," & ql
            strInsertSQLMoeda &= vbTab & "[Nº Caixa] smallint NULL" & ql
            strInsertSQLMoeda &= vbTab & ")  ON [PRIMARY]" & ql
            ' IDENTITY_INSERT must be ON while the copied rows keep their own numbers, and is
            ' switched OFF again before the old table is dropped.
            strInsertSQLMoeda &= "SET IDENTITY_INSERT dbo.[Tmp_Nº BNF Atual] ON" & ql
            strInsertSQLMoeda &= "IF EXISTS(SELECT * FROM dbo.[Nº BNF Atual])" & ql
            strInsertSQLMoeda &= vbTab & " EXEC('INSERT INTO dbo.[Tmp_Nº BNF Atual] ([Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa])" & ql
            strInsertSQLMoeda &= vbTab & vbTab & "SELECT [Nº BNF Atual], Nulo, Bloqueado, [Nº Caixa] FROM dbo.[Nº BNF Atual] TABLOCKX')" & ql
            strInsertSQLMoeda &= "SET IDENTITY_INSERT dbo.[Tmp_Nº BNF Atual] OFF" & ql
            strInsertSQLMoeda &= "DROP TABLE dbo.[Nº BNF Atual]" & ql
            strInsertSQLMoeda &= "EXECUTE sp_rename N'dbo.[Tmp_Nº BNF Atual]', N'Nº BNF Atual', 'OBJECT'" & ql
            strInsertSQLMoeda &= "COMMIT"
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, strInsertSQLMoeda, False) Then
                FinalizaBNF = False
                Exit Function
            End If

            ' Saves the new start and end to the configuration table. Only on success are the
            ' boxes copied into UsarCLS, the confirmation shown and the form closed.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE [Configurações Geral] SET [Numero Inicio BNF] = " & Formata_Numerico_Dados(txtNumeroInicio.Text) & ", [Numero Fim BNF] = '" & Formata_Numerico_Dados(txtNumeroFim.Text) & "'", False) Then
                Call TxtAtribuiTexto(True)
                Call MontaMsgBox("Numeração do bloco alterada !", 1, UsarCLS.paf_nome)
                CloseFRM()
            Else
                FinalizaBNF = False
                Exit Function
            End If

            FinalizaBNF = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The menu OK button goes through the same FinalizaBNF path as Enter in the subseries box and
    ''' the touch OK button.
    ''' </summary>
    Private Sub PbMenuOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOK.Click
        Try
            FinalizaBNF()
        Catch ex As Exception

        End Try
    End Sub
End Class
