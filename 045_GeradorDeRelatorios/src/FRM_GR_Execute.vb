' Builds a parameter-entry form at run time from markers embedded in a report query, then puts the
' entered values back into the query, title and subtitle. On load, PreparaSql pulls every (#...#)
' token out of ConsultaSql. AddMyControls then creates a labelled text box, date editor, check box
' or selectable grid for each token, chosen by its TX_, DT_, CK_ or GC_ prefix. Grid selections
' are written as comma lists into hidden text boxes. When the user confirms, ExecutaF2 calls
' ReturnControlsConsultaSQL, which replaces each \(#NAME#)\ marker with its control's value, hands
' the three strings to FuncoesDados and closes the form. The caller must set ConsultaSql,
' TituloSql and SubTituloSql before the form loads.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesMisterChefNet


''' <summary>
''' Each control is named after the token it serves, and those names are the only link between the
''' layout code and the substitution code, so a prefix renamed in one place must be renamed in the
''' other.
''' </summary>
Public Class FRM_GR_Execute
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' ConsultaSql holds the query with markers of the form \(#TOKEN#)\, where the backslashes
    ''' fence each marker. PreparaSql reads it on load and ReturnControlsConsultaSQL overwrites it
    ''' with the substituted text. TituloSql uses the same markers without the backslashes.
    ''' </summary>
    Public ConsultaSql, TituloSql As String
    ''' <summary>
    ''' Subtitle text; markers of the form (#CONTROLNAME#) are replaced exactly as in TituloSql.
    ''' </summary>
    Public SubTituloSql As String

#Region " Adição dos Controles com Passagem por Linha Fixa "

    Private Sub FRM_GR_Execute_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the skin assembly with the skin manager before any of the generated controls
        ' are painted.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        ' PreparaSql returns the markers separated by spaces, e.g. "(#TX_NOME#) (#DT_INICIO#) ".
        ' It returns an empty string when there are no markers or when parsing failed.
        Dim sString As String = PreparaSql()

        '' Se não existe parâmetro, executa direto a consulta
        If sString.Trim.Length = 0 Then
            ' With no parameters the form stays hidden and ExecutaF2 runs at once, so the query is
            ' published without waiting for input and AddMyControls is skipped.
            Me.Hide()
            ExecutaF2()
            Exit Sub
        Else
            Me.Show()
        End If

        ' The controls must exist before the user can confirm, because ReturnControlsConsultaSQL
        ' finds every value only through the controls on the form.
        Call AddMyControls(sString)
    End Sub

#Region " Menu "

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same action as the toolbar print button: substitute, publish and close.
        ExecutaF2()
    End Sub

#End Region

    ''' <summary>
    ''' Splitting on backslashes makes each fenced marker its own piece, and each piece contributes
    ''' the text from its first "(#" through its first "#)". Example: "WHERE A = \(#TX_NOME#)\ AND B
    ''' IN (\(#GC_X;T;[C];[N]#)\)" yields "(#TX_NOME#) (#GC_X;T;[C];[N]#) ". A piece holding two
    ''' markers gives only the first, so each marker needs its own backslashes. Any exception inside
    ''' the loop leaves the result empty, which Load treats as no parameters.
    ''' </summary>
    Private Function PreparaSql() As String
        Dim Dados, Consulta As String
        Dim i, x, t As Integer
        Dim Param As New System.Text.StringBuilder

        Dim stArray() As String = ConsultaSql.Split("\")
        PreparaSql = ""

        Try

            For Each Dados In stArray
                ' Both delimiters must appear in the piece; text between markers, such as "WHERE A
                ' = ", has neither and is skipped.
                If Dados.ToUpper.IndexOf("(#") > -1 And Dados.ToUpper.IndexOf("#)") > -1 Then

                    x = Dados.IndexOf("(#", 0)
                    t = Dados.IndexOf("#)", 0)

                    ' The length t - x + 2 keeps the closing "#)". For "(#TX_NOME#)", x = 0 and t
                    ' = 9, so 11 characters are taken. If "#)" came before "(#" in a piece, the
                    ' negative length would throw and end the whole parse with an empty result.
                    Param.Append(Dados.Substring(x, t - x + 2) + " ")

                End If
            Next

            PreparaSql = Param.ToString

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Closes only after the user answers Yes; this path never sets the FuncoesDados fields.
    ''' </summary>
    Private Sub FechaTela()
        Try
            ' Lets pending paint and input messages run before the prompt appears.
            Application.DoEvents()
            If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Catch ex As Exception
            ' Errors are both shown to the user and logged through the shared helpers.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out controls in four passes over the same token list: text boxes, dates, check boxes,
    ''' grids. Each of the first three passes places up to four controls per row, 200 pixels apart
    ''' from x = 48, and starts below the block before it. An exception stops creating further
    ''' controls without any message.
    ''' </summary>
    Private Sub AddMyControls(ByRef sString As String)
        ' Example: "(#TX_NOME#) (#CK_ATIVO#) " splits into "(", "TX_NOME", ") (", "CK_ATIVO" and
        ' ") ", and only items containing a prefix produce controls. A token must therefore not
        ' contain "#" itself.
        Dim sArray() As String = sString.Split("#")
        Dim sLinha As String

        Dim x As Integer = 0
        ' iPos1 and iPos2 are the current x and y, and iPos3 is the y of the current row. iTamPar
        ' is the width, iFirstCal the height and x the count in the current row. xLine stays 1
        ' until the pass creates a control, then becomes 2 plus one per completed row.
        Dim iPos1, iPos2, iPos3, iPos4, iFirstCal, iTamPar, xLine As Integer
        Dim CaptionName As String
        Try

            iPos1 = 48
            iPos2 = 48 : iPos3 = iPos2
            iTamPar = 104 : iFirstCal = 16 : xLine = 1

            For Each sLinha In sArray
                If sLinha.ToUpper.IndexOf("TX_") > -1 Then
                    ' xLine becomes 2 on the first match, so the spacing after this pass can tell
                    ' the block was not empty.
                    If xLine = 1 Then xLine = xLine + 1
                    ' Dropping the prefix turns "TX_NOME" into the caption NOME, the label LB_NOME
                    ' and the text box TX_NOME. Substring(3) assumes the prefix opens the item,
                    ' while IndexOf only checked that it occurs somewhere.
                    CaptionName = sLinha.ToUpper.Substring(3, sLinha.Length - 3)
                    AddMyControlsLabel(iPos1, iPos2, iTamPar, iFirstCal, "LB_" + CaptionName, CaptionName)
                    ' The text box sits 16 pixels below its label, the label height held in
                    ' iFirstCal.
                    iPos2 = iPos2 + 16
                    ' The caption goes into Tag, but substitution matches this box by its Name,
                    ' through the marker \(#TX_NOME#)\.
                    AddMyControlsText(iPos1, iPos2, iTamPar, iFirstCal, "TX_" + CaptionName, "", CaptionName, True, 100)
                    x += 1
                    ' After the fourth control the next row starts 30 pixels below the text boxes.
                    ' For a row whose labels are at y = 48, the boxes are at 64 and the next
                    ' labels at 94.
                    If x = 4 Then
                        iPos2 = iPos2 + 30 : iPos3 = iPos2 : iPos1 = 48 : x = 0 : xLine = xLine + 1
                    Else
                        ' Returns to the row's label line, one 200-pixel column to the right.
                        iPos2 = iPos3
                        iPos1 = iPos1 + 200
                    End If
                End If
            Next

            iPos1 = 48
            ' Leaves 25 pixels per xLine below the text block. With three text boxes, xLine is 2
            ' and iPos2 is back at 48, so dates start at 48 + 50 = 98. An empty pass (xLine = 1)
            ' adds no gap.
            iPos2 = IIf(xLine = 1, iPos2, iPos2 + (25 * xLine))
            iPos3 = iPos2

            ' Counters restart for the date pass; iPos1 was already reset above.
            x = 0 : xLine = 1

            For Each sLinha In sArray
                If sLinha.ToUpper.IndexOf("DT_") > -1 Then
                    If xLine = 1 Then xLine = xLine + 1
                    ' Unlike the text pass, the whole item is kept, so the DateEdit is named e.g.
                    ' DT_INICIO and the marker must read \(#DT_INICIO#)\. Its label is then named
                    ' DT_DT_INICIO and never shares the editor's name.
                    CaptionName = sLinha.ToUpper
                    AddMyControlsLabel(iPos1, iPos2, iTamPar, iFirstCal, "DT_" + CaptionName, CaptionName)
                    iPos2 = iPos2 + 16

                    ' This helper takes the name first, before the position and size, unlike the
                    ' other helpers.
                    AddMyControlsCalendar(CaptionName, iPos1, iPos2, iTamPar, iFirstCal, CaptionName)
                    x += 1
                    If x = 4 Then
                        iPos2 = iPos2 + 30 : iPos3 = iPos2 : iPos1 = 48 : x = 0 : xLine = xLine + 1
                    Else
                        iPos2 = iPos3
                        iPos1 = iPos1 + 200
                    End If
                End If
            Next

            iPos1 = 48
            ' Same gap rule as after the text block.
            iPos2 = IIf(xLine = 1, iPos2, iPos2 + (25 * xLine))
            ' Check boxes are 150 pixels wide and have no separate label, because the control
            ' draws its own caption.
            iTamPar = 150 : iPos3 = iPos2      '' Tam chkbox
            x = 0 : xLine = 1

            For Each sLinha In sArray
                If sLinha.ToUpper.IndexOf("CK_") > -1 Then
                    If xLine = 1 Then xLine = xLine + 1
                    CaptionName = sLinha.ToUpper.Substring(3, sLinha.Length - 3)
                    ' The caption drops the prefix but the Name keeps it, e.g. CK_ATIVO. The Tag
                    ' is the literal "FALSE" and the substitution never reads it.
                    AddMyControlsCheck(iPos1, iPos2, iTamPar, iFirstCal, "CK_" + CaptionName, CaptionName, "FALSE")
                    x += 1
                    If x = 4 Then
                        ' With no label line, a full row of check boxes moves the next row 30
                        ' pixels below the row's own top.
                        iPos2 = iPos2 + 30 : iPos3 = iPos2
                        iPos1 = 48 : x = 0 : xLine = xLine + 1
                    Else
                        iPos2 = iPos3
                        iPos1 = iPos1 + 200
                    End If
                End If
            Next

            '************** Monta as Grid's ********************
            iPos1 = 560
            ' Grids stack in a column at x = 560 from y = 40, one panel every 20 pixels.
            iPos2 = 40 : x = 0 : xLine = 1
            Dim SqlGrid As String = ""
            For Each sLinha In sArray
                If sLinha.ToUpper.IndexOf("GC_") > -1 Then

                    ' A grid token carries its settings after ";". For example,
                    ' "GC_CLIENTES;[CLIENTES];[CODIGO];[NOME];[UF];[CIDADE];[CODIGO]" gives the
                    ' panel caption CLIENTES, the table, two selected columns, two more grid
                    ' columns and the field whose values are collected. Empty pieces are skipped
                    ' and pieces beyond the seventh are ignored.
                    Dim Config() As String = sLinha.Split(";")
                    Dim OlkField As String = "", FilterFieldName As String = ""
                    Dim FrmTableFieldName As String = "", Col3FieldName As String = ""
                    Dim Col4FieldName As String = "", Col5FieldName As String = ""
                    Dim Col6FieldName As String = ""

                    For Each ln As String In Config
                        If ln.ToUpper.IndexOf("GC_") > -1 Then
                            ' CaptionName keeps the prefix (GC_CLIENTES) and becomes the base of
                            ' every control name for this grid, while OlkField becomes the panel
                            ' caption.
                            CaptionName = ln.ToUpper
                            OlkField = ln.ToUpper.Substring(3, ln.Length - 3)
                        Else
                            If ln.Trim.Length > 0 Then
                                ' Non-empty pieces fill the slots strictly in order: table, third,
                                ' fourth, fifth and sixth field, then the filter field.
                                If FrmTableFieldName.Trim.Length = 0 Then
                                    FrmTableFieldName = ln.ToUpper
                                Else
                                    If Col3FieldName.Trim.Length = 0 Then
                                        Col3FieldName = ln.ToUpper
                                    Else
                                        If Col4FieldName.Trim.Length = 0 Then
                                            Col4FieldName = ln.ToUpper
                                        Else
                                            If Col5FieldName.Trim.Length = 0 Then
                                                Col5FieldName = ln.ToUpper
                                            Else
                                                If Col6FieldName.Trim.Length = 0 Then
                                                    Col6FieldName = ln.ToUpper
                                                Else
                                                    If FilterFieldName.Trim.Length = 0 Then
                                                        FilterFieldName = ln.ToUpper
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                    ' Only the third and fourth fields are selected, plus a bit column Marcar set
                    ' to 0 that holds the check marks. Brackets stay in the query so that
                    ' bracket-quoted names remain valid, e.g. SELECT convert(bit,0)
                    ' Marcar,[CODIGO],[NOME] FROM [CLIENTES].
                    SqlGrid = "SELECT convert(bit,0) Marcar," + Col3FieldName + "," + Col4FieldName + " FROM " + FrmTableFieldName

                    '' Retira os [] do nome dos campos
                    Col3FieldName = Col3FieldName.Replace("[", "").Replace("]", "")
                    ' Grid column FieldNames must match the result column names, which come back
                    ' from the query without brackets.
                    Col4FieldName = Col4FieldName.Replace("[", "").Replace("]", "")
                    Col5FieldName = Col5FieldName.Replace("[", "").Replace("]", "")
                    Col6FieldName = Col6FieldName.Replace("[", "").Replace("]", "")
                    ' FilterFieldName ends up in the view's ViewCaption and the selection handlers
                    ' read cells by it, so it must be bracket-free as well.
                    FilterFieldName = FilterFieldName.Replace("[", "").Replace("]", "")

                    ' AddMyControlsGrid also adds the hidden text box that will receive this
                    ' grid's selected values.
                    AddMyControlsGrid(iPos1, iPos2, CaptionName, SqlGrid, Col3FieldName, Col4FieldName, Col5FieldName, Col6FieldName, OlkField, FilterFieldName)

                    iPos2 = iPos2 + 20
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Creates a TextoNumerico with a fixed font and colours and adds it directly to the form's
    ''' Controls, the collection that ReturnControlsConsultaSQL and the grid handlers search. Tag
    ''' holds the caption for parameter boxes and the GC_ token for the hidden grid boxes.
    ''' </summary>
    Private Sub AddMyControlsText(ByVal PosX As Integer, ByVal PosY As Integer, ByVal TamX As Integer, ByVal TamY As Integer, ByVal myName As String, Optional ByVal txtDefault As String = "", Optional ByVal Tag As String = "", Optional ByVal Visivel As Boolean = True, Optional ByVal MaxLength As Int64 = 100)
        Dim _Text As Controles.TextoNumerico ' TextBox
        _Text = New Controles.TextoNumerico
        'do a basic set of props
        _Text.AutoCompletar = 0
        _Text.BackColor = System.Drawing.Color.White
        _Text.CorDeFundo = 3 : _Text.EnterTab = 0
        _Text.Foco = 0
        _Text.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Text.ForeColor = System.Drawing.Color.Navy
        _Text.Formatacao = 0
        _Text.FormatacaoTexto = 0
        _Text.Location = New System.Drawing.Point(PosX, PosY)
        _Text.MaxLength = MaxLength
        _Text.Name = myName
        _Text.Size = New System.Drawing.Size(TamX, TamY)
        _Text.Tag = Tag
        _Text.Text = txtDefault
        _Text.Visible = Visivel
        Me.Controls.Add(_Text)
    End Sub

    ''' <summary>
    ''' Labels go onto the form too, but the substitution ignores them; it looks only at text boxes,
    ''' date editors and check boxes.
    ''' </summary>
    Private Sub AddMyControlsLabel(ByVal PosX As Integer, ByVal PosY As Integer, ByVal TamX As Integer, ByVal TamY As Integer, ByVal myName As String, Optional ByVal txtDefault As String = "")
        Dim _Label As Label

        'Create the new Controls
        _Label = New Label()
        _Label.BackColor = System.Drawing.Color.Transparent
        _Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Label.ForeColor = System.Drawing.SystemColors.ControlText
        _Label.Location = New System.Drawing.Point(PosX, PosY)
        _Label.Name = myName
        _Label.Size = New System.Drawing.Size(TamX, TamY)
        'do a basic set of props
        _Label.Text = txtDefault
        _Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

        'Throw the new controls on our form (impressive, no?)
        Me.Controls.Add(_Label)

    End Sub

    '' Necessário passar o nome do form, triste pois as colunas tem os mesmos nomes e precisamos dizer a qual coluna nos referimos
    Private Sub AddMyControlsCalendar(ByVal myName As String, ByVal PosX As Integer, ByVal PosY As Integer, ByVal TamX As Integer, ByVal TamY As Integer, Optional ByVal Tag As String = "")
        ' Builds a DateEdit named after the full DT_ token, setting its properties between
        ' BeginInit and EndInit so they apply as one batch.
        Dim _Calendar As DevExpress.XtraEditors.DateEdit

        'Create the new Controls
        _Calendar = New DevExpress.XtraEditors.DateEdit()
        _Calendar.Properties.BeginInit()

        ' This initial value does not last: the DateTime assignment further down replaces it
        ' before the form is shown.
        _Calendar.EditValue = New Date(2005, 10, 24, 0, 0, 0, 0)

        _Calendar.EnterMoveNextControl = True

        'Setup the position of the controls
        _Calendar.Location = New System.Drawing.Point(PosX, PosY)
        'Sets the name of the xtn center control
        _Calendar.Name = myName
        _Calendar.Tag = Tag

        ' The user cannot clear the editor, so the Text that replaces the marker always holds a
        ' date.
        _Calendar.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        _Calendar.Properties.Appearance.BorderColor = System.Drawing.SystemColors.Control
        _Calendar.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Calendar.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        _Calendar.Properties.Appearance.Options.UseBorderColor = True
        _Calendar.Properties.Appearance.Options.UseFont = True
        _Calendar.Properties.Appearance.Options.UseForeColor = True
        _Calendar.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        _Calendar.Properties.AppearanceDisabled.BackColor2 = System.Drawing.Color.White
        _Calendar.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Calendar.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Navy
        _Calendar.Properties.AppearanceDisabled.Options.UseBackColor = True
        _Calendar.Properties.AppearanceDisabled.Options.UseFont = True
        _Calendar.Properties.AppearanceDisabled.Options.UseForeColor = True
        _Calendar.Properties.AppearanceFocused.BackColor = System.Drawing.SystemColors.Info
        _Calendar.Properties.AppearanceFocused.BackColor2 = System.Drawing.SystemColors.Info
        _Calendar.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight
        _Calendar.Properties.AppearanceFocused.Options.UseBackColor = True
        _Calendar.Properties.AppearanceFocused.Options.UseBorderColor = True
        ' Adds the drop-down button that opens the calendar.
        _Calendar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        _Calendar.Properties.Enabled = True
        _Calendar.Properties.Mask.BeepOnError = True
        _Calendar.Properties.ValidateOnEnterKey = True

        'Give the new Controls a correct Scale
        _Calendar.Size = New System.Drawing.Size(TamX, TamY)

        'Throw the new controls on our form (impressive, no?)
        Me.Controls.Add(_Calendar)

        ' Starts the editor at today's date. ToShortDateString drops the time, and assigning the
        ' string to DateTime converts it back to midnight under the current culture. The Text
        ' later put into the query is the displayed text, so its format follows the regional
        ' settings.
        _Calendar.DateTime = Now.ToShortDateString

        _Calendar.Properties.EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' The substitution replaces this CheckEdit's marker with its Checked value converted to text,
    ''' True or False.
    ''' </summary>
    Private Sub AddMyControlsCheck(ByVal PosX As Integer, ByVal PosY As Integer, ByVal TamX As Integer, ByVal TamY As Integer, ByVal myName As String, Optional ByVal txtCaption As String = "", Optional ByVal Tag As String = "")
        Dim _Check As DevExpress.XtraEditors.CheckEdit

        'Create the new Controls
        _Check = New DevExpress.XtraEditors.CheckEdit
        _Check.Tag = Tag
        _Check.Location = New System.Drawing.Point(PosX, PosY)
        _Check.Size = New System.Drawing.Size(TamX, TamY)
        _Check.Properties.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        _Check.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        _Check.Properties.Appearance.Options.UseFont = True
        _Check.Properties.Appearance.Options.UseForeColor = True
        _Check.Name = myName

        'do a basic set of props
        _Check.Properties.Caption = txtCaption
        _Check.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Standard

        'Throw the new controls on our form (impressive, no?)
        Me.Controls.Add(_Check)
    End Sub

#Region " Grid "

    ''' <summary>
    ''' Builds one selection panel: an outlook panel holding a "Marcar Todas" button and a grid. The
    ''' grid's first column, Marcar, is the check mark and the other four show the third to sixth
    ''' fields. It loads the grid with the given SELECT through FuncoesDados.CarregaGridTotalLocal
    ''' and adds a hidden text box that the handlers fill with the selected values. The button's Tag
    ''' and the view's ViewCaption carry what the handlers need.
    ''' </summary>
    Private Sub AddMyControlsGrid(ByVal PosX As Integer, ByVal PosY As Integer, ByVal myName As String, ByVal sql As String, ByVal col3FieldName As String, ByVal col4FieldName As String, ByVal col5FieldName As String, ByVal col6FieldName As String, ByVal outLookPanelText As String, ByVal NameFieldFilter As String)

        Dim ctOlKPanel As New Stimulsoft.Controls.StiOutlookPanel
        Dim ctButton As New Stimulsoft.Controls.StiButton
        Dim ctGrid As New DevExpress.XtraGrid.GridControl
        Dim ctView As New DevExpress.XtraGrid.Views.Grid.GridView
        Dim ctGridCol1 As New DevExpress.XtraGrid.Columns.GridColumn
        Dim ctGridCol2 As New DevExpress.XtraGrid.Columns.GridColumn
        Dim ctGridCol3 As New DevExpress.XtraGrid.Columns.GridColumn
        Dim ctGridCol4 As New DevExpress.XtraGrid.Columns.GridColumn
        Dim ctGridCol5 As New DevExpress.XtraGrid.Columns.GridColumn
        Dim RepImageComboBox1 As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Dim GridView6 As New DevExpress.XtraGrid.Views.Grid.GridView

        'ctOlKPanel
        ctOlKPanel.SuspendLayout()
        ' Each BeginInit here is paired with an EndInit near the end of the method, so property
        ' changes on the grid, view and repository item apply as a batch.
        CType(ctGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(ctView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).BeginInit()

        Me.SuspendLayout()
        '
        'ctOlKPanel
        '
        ctOlKPanel.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles))
        ctOlKPanel.Collapsed = True
        ctOlKPanel.Controls.Add(ctButton)
        ctOlKPanel.Controls.Add(ctGrid)
        ctOlKPanel.Location = New System.Drawing.Point(PosX, PosY)
        ' Every name is built from myName, so several grids on one form get distinct control
        ' names.
        ctOlKPanel.Name = myName + "_OutlookPanel"
        ctOlKPanel.Size = New System.Drawing.Size(270, 312)
        ctOlKPanel.TabIndex = 458
        ctOlKPanel.Text = outLookPanelText
        '
        'ctButton
        '
        ctButton.BackColor = System.Drawing.Color.Transparent
        ctButton.Image = Nothing
        ctButton.Location = New System.Drawing.Point(150, 32)
        ctButton.Name = myName + "_btMarcarTodos"
        ctButton.Size = New System.Drawing.Size(112, 22)
        ctButton.TabIndex = 0
        ctButton.Text = "Marcar Todas"
        '
        'ctGrid
        '
        ctGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ctGrid.EmbeddedNavigator.Name = ""
        ctGrid.Location = New System.Drawing.Point(8, 64)
        ctGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        ' ctView is the view the grid shows; GridView6 is only registered in ViewCollection.
        ctGrid.MainView = ctView
        ctGrid.Name = myName + "_GridControl"
        ctGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepImageComboBox1})
        ctGrid.Size = New System.Drawing.Size(254, 231)
        ctGrid.TabIndex = 1
        ctGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {ctView, GridView6})
        '
        'GridView1
        '
        ctView.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        ctView.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        ctView.Appearance.ColumnFilterButton.Options.UseBackColor = True
        ctView.Appearance.ColumnFilterButton.Options.UseBorderColor = True
        ctView.Appearance.ColumnFilterButton.Options.UseForeColor = True
        ctView.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        ctView.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(154, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(243, Byte), Integer))
        ctView.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        ctView.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        ctView.Appearance.ColumnFilterButtonActive.Options.UseBackColor = True
        ctView.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = True
        ctView.Appearance.ColumnFilterButtonActive.Options.UseForeColor = True
        ctView.Appearance.Empty.BackColor = System.Drawing.Color.White
        ctView.Appearance.Empty.Options.UseBackColor = True
        ctView.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.EvenRow.Font = New System.Drawing.Font("Arial", 8.25!)
        ctView.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy
        ctView.Appearance.EvenRow.Options.UseBackColor = True
        ctView.Appearance.EvenRow.Options.UseFont = True
        ctView.Appearance.EvenRow.Options.UseForeColor = True
        ctView.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        ctView.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        ctView.Appearance.FilterCloseButton.Options.UseBackColor = True
        ctView.Appearance.FilterCloseButton.Options.UseBorderColor = True
        ctView.Appearance.FilterCloseButton.Options.UseForeColor = True
        ctView.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        ctView.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White
        ctView.Appearance.FilterPanel.Options.UseBackColor = True
        ctView.Appearance.FilterPanel.Options.UseForeColor = True
        ctView.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        ctView.Appearance.FixedLine.Options.UseBackColor = True
        ctView.Appearance.FocusedCell.BackColor = System.Drawing.Color.White
        ctView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.FocusedCell.Options.UseBackColor = True
        ctView.Appearance.FocusedCell.Options.UseForeColor = True
        ctView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(106, Byte), Integer), CType(CType(197, Byte), Integer))
        ctView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        ctView.Appearance.FocusedRow.Options.UseBackColor = True
        ctView.Appearance.FocusedRow.Options.UseForeColor = True
        ctView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        ctView.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        ctView.Appearance.FooterPanel.Options.UseBackColor = True
        ctView.Appearance.FooterPanel.Options.UseBorderColor = True
        ctView.Appearance.FooterPanel.Options.UseForeColor = True
        ctView.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.GroupButton.Options.UseBackColor = True
        ctView.Appearance.GroupButton.Options.UseBorderColor = True
        ctView.Appearance.GroupButton.Options.UseForeColor = True
        ctView.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black
        ctView.Appearance.GroupFooter.Options.UseBackColor = True
        ctView.Appearance.GroupFooter.Options.UseBorderColor = True
        ctView.Appearance.GroupFooter.Options.UseForeColor = True
        ctView.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(185, Byte), Integer))
        ctView.Appearance.GroupPanel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.GroupPanel.Options.UseBackColor = True
        ctView.Appearance.GroupPanel.Options.UseForeColor = True
        ctView.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(247, Byte), Integer))
        ctView.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ctView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy
        ctView.Appearance.GroupRow.Options.UseBackColor = True
        ctView.Appearance.GroupRow.Options.UseBorderColor = True
        ctView.Appearance.GroupRow.Options.UseFont = True
        ctView.Appearance.GroupRow.Options.UseForeColor = True
        ctView.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(228, Byte), Integer))
        ctView.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        ctView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!)
        ctView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        ctView.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        ctView.Appearance.HeaderPanel.Options.UseBackColor = True
        ctView.Appearance.HeaderPanel.Options.UseBorderColor = True
        ctView.Appearance.HeaderPanel.Options.UseFont = True
        ctView.Appearance.HeaderPanel.Options.UseForeColor = True
        ctView.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(228, Byte), Integer))
        ctView.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(251, Byte), Integer))
        ctView.Appearance.HideSelectionRow.Options.UseBackColor = True
        ctView.Appearance.HideSelectionRow.Options.UseForeColor = True
        ctView.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        ctView.Appearance.HorzLine.Options.UseBackColor = True
        ctView.Appearance.OddRow.BackColor = System.Drawing.Color.White
        ctView.Appearance.OddRow.Font = New System.Drawing.Font("Arial", 8.25!)
        ctView.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy
        ctView.Appearance.OddRow.Options.UseBackColor = True
        ctView.Appearance.OddRow.Options.UseFont = True
        ctView.Appearance.OddRow.Options.UseForeColor = True
        ctView.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(255, Byte), Integer))
        ctView.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(88, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(185, Byte), Integer))
        ctView.Appearance.Preview.Options.UseBackColor = True
        ctView.Appearance.Preview.Options.UseForeColor = True
        ctView.Appearance.Row.BackColor = System.Drawing.Color.White
        ctView.Appearance.Row.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ctView.Appearance.Row.ForeColor = System.Drawing.Color.Navy
        ctView.Appearance.Row.Options.UseBackColor = True
        ctView.Appearance.Row.Options.UseFont = True
        ctView.Appearance.Row.Options.UseForeColor = True
        ctView.Appearance.RowSeparator.BackColor = System.Drawing.Color.White
        ctView.Appearance.RowSeparator.Options.UseBackColor = True
        ctView.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(69, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(217, Byte), Integer))
        ctView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White
        ctView.Appearance.SelectedRow.Options.UseBackColor = True
        ctView.Appearance.SelectedRow.Options.UseForeColor = True
        ctView.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(99, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(196, Byte), Integer))
        ctView.Appearance.VertLine.Options.UseBackColor = True
        ctView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Columns in grid order: Marcar, then the third, fourth, fifth and sixth fields.
        ctView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {ctGridCol1, ctGridCol2, ctGridCol3, ctGridCol4, ctGridCol5})
        ctView.CustomizationFormBounds = New System.Drawing.Rectangle(592, 337, 208, 154)
        ctView.GridControl = ctGrid
        ' GroupCount = 2 groups the rows by the first two SortInfo entries set below: the sixth
        ' field, then the fifth.
        ctView.GroupCount = 2
        ctView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        ctView.GroupPanelText = "Arraste a coluna para agrupar"
        ctView.GroupRowHeight = 0
        ctView.Name = myName + "_GridView"
        ctView.OptionsBehavior.AllowIncrementalSearch = True
        ctView.OptionsMenu.EnableGroupPanelMenu = False
        ctView.OptionsNavigation.UseTabKey = False
        ctView.OptionsPrint.PrintDetails = True
        ctView.OptionsPrint.PrintFilterInfo = True
        ctView.OptionsPrint.PrintPreview = True
        ctView.OptionsView.EnableAppearanceEvenRow = True
        ctView.OptionsView.EnableAppearanceOddRow = True
        ctView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[True]
        ctView.OptionsView.ShowIndicator = False
        ctView.PaintStyleName = "Style3D"
        ctView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(ctGridCol5, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(ctGridCol4, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn2
        '
        ctGridCol1.Caption = "X"
        ' Binds to the bit column the SELECT creates; both handlers read the marks from this
        ' column by the name "Marcar".
        ctGridCol1.FieldName = "Marcar"
        ctGridCol1.Name = myName + "_GridColumn2"
        ctGridCol1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol1.Visible = True
        ctGridCol1.VisibleIndex = 0
        ctGridCol1.Width = 105
        '
        'GridColumn3
        '
        ctGridCol2.AppearanceCell.Options.UseTextOptions = True
        ctGridCol2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        ctGridCol2.AppearanceHeader.Options.UseTextOptions = True
        ctGridCol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        ctGridCol2.Caption = col3FieldName
        ctGridCol2.FieldName = col3FieldName
        ctGridCol2.Name = myName + "_GridColumn3"
        ctGridCol2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ' The four data columns are read-only, while Marcar has no such setting, so the marks can
        ' be edited.
        ctGridCol2.OptionsColumn.ReadOnly = True
        ctGridCol2.Visible = True
        ctGridCol2.VisibleIndex = 1
        ctGridCol2.Width = 225
        '
        'GridColumn4
        '
        ctGridCol3.Caption = col4FieldName
        ctGridCol3.FieldName = col4FieldName
        ctGridCol3.Name = myName + "_GridColumn4"
        ctGridCol3.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol3.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol3.OptionsColumn.ReadOnly = True
        ctGridCol3.Visible = True
        ctGridCol3.VisibleIndex = 2
        ctGridCol3.Width = 513
        '
        'GridColumn5
        '
        ctGridCol4.Caption = col5FieldName
        ctGridCol4.FieldName = col5FieldName
        ctGridCol4.Name = myName + "_GridColumn5"
        ctGridCol4.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol4.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol4.OptionsColumn.ReadOnly = True
        ctGridCol4.Visible = True
        ctGridCol4.VisibleIndex = 3
        ctGridCol4.Width = 55
        '
        'GridColumn6
        '
        ctGridCol5.Caption = col6FieldName
        ctGridCol5.FieldName = col6FieldName
        ctGridCol5.Name = myName + "_GridColumn6"
        ctGridCol5.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol5.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        ctGridCol5.OptionsColumn.ReadOnly = True
        ctGridCol5.Visible = True
        ctGridCol5.VisibleIndex = 4
        ctGridCol5.Width = 24
        '
        'RepositoryItemImageComboBox3
        '
        RepImageComboBox1.AutoHeight = False
        RepImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", True, 1)})
        RepImageComboBox1.Name = myName + "_RepositoryItemImageComboBox3"
        '
        'GridView6
        '
        GridView6.GridControl = ctGrid
        GridView6.Name = myName + "_GridView6"
        '
        'GC41
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        ' These form-level settings are applied again for every grid added, and they fix the
        ' client size at 834 by 375.
        Me.ClientSize = New System.Drawing.Size(834, 375)
        Me.ControlBox = False
        ' The panel, not the grid, is the form's direct child, so the form-level control scans
        ' never see the grid and reach its values through the hidden text box instead.
        Me.Controls.Add(ctOlKPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_GR_Execute"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecione as opções"
        CType(Me.RepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        ctOlKPanel.ResumeLayout(False)
        CType(ctGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ctView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)

        ' Data loads only after EndInit and ResumeLayout, using the shared connection and the
        ' TemWEB flag from Configuracoes.
        FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, ctGrid, sql, Configuracoes.Config.TemWEB)

        ' The button carries its own view, so btMarcarTodos_Click reaches the right grid without
        ' looking it up by name.
        ctButton.Tag = ctView
        ' ViewCaption stores the filter field name, and both handlers read each marked row's value
        ' from that column.
        ctView.ViewCaption = NameFieldFilter

        ' Adds an invisible text box named TX_ plus the view name, e.g. TX_GC_CLIENTES_GridView,
        ' with the GC_ token as its Tag. ReturnControlsConsultaSQL finds it by the TX_GC_ prefix
        ' and uses the Tag to locate the marker in the query.
        AddMyControlsText(50, 50, 250, 250, "TX_" + ctView.Name, , myName, False, 0)

        ' Both selection paths write to the same hidden box: the button marks or clears every row,
        ' and a cell edit rebuilds the list from the current marks.
        AddHandler ctButton.Click, AddressOf btMarcarTodos_Click
        AddHandler ctView.CellValueChanged, AddressOf GridView_CellValueChanged
    End Sub
#End Region

#End Region

#Region " Execução das Querys "

    ''' <summary>
    ''' Works on local copies and writes the three fields only after every control is processed, so
    ''' a failure leaves ConsultaSql, TituloSql and SubTituloSql as they were. The error is shown,
    ''' logged and rethrown to ExecutaF2.
    ''' </summary>
    Private Sub ReturnControlsConsultaSQL()
        Dim ctrl As Control
        Dim i, x As Integer
        Dim chave, cSQL, cTitulo, cSubTitulo As String

        Try
            cSQL = ConsultaSql
            cTitulo = TituloSql
            cSubTitulo = SubTituloSql

            ' Only top-level controls are scanned; the grids sit inside their panels and are
            ' reached through the hidden text boxes.
            For Each ctrl In Me.Controls
                '' Textbox
                If TypeOf (ctrl) Is Controles.TextoNumerico Then
                    ' For a hidden grid box, the Tag (e.g. GC_CLIENTES) finds where the marker
                    ' starts, and everything up to "#)\" is taken as the key. The full marker also
                    ' carries the table and field settings, which the box name does not hold.
                    If ctrl.Name.ToUpper.IndexOf("TX_GC_") > -1 Then ''' GC - Trata parâmetro que irá para a where
                        ' A box no handler has filled yet gets "'-1'", which the rewrite at the
                        ' end turns into -1.
                        If ctrl.Text.Trim.Length = 0 Then ctrl.Text = "'-1'"
                        ' IndexOf is case-sensitive, so the GC_ part of the marker in ConsultaSql
                        ' must be written in upper case to match the upper-cased Tag.
                        x = cSQL.IndexOf("\(#" & ctrl.Tag, 0)
                        i = cSQL.IndexOf("#)\", x + 1)
                        chave = cSQL.Substring(x + 3, i - x - 3)
                        ' The list goes in as it is, without doubling apostrophes, because the
                        ' handlers already quoted and escaped each entry. Example: "IN
                        ' (\(#GC_X;...#)\)" becomes "IN (5, 9, '-1')".
                        cSQL = cSQL.Replace("\(#" & chave & "#)\", ctrl.Text)
                        ' In titles, a grid is referenced by the hidden box's upper-cased name,
                        ' e.g. (#TX_GC_CLIENTES_GRIDVIEW#).
                        cTitulo = cTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                        cSubTitulo = cSubTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                    Else
                        ' For plain text boxes the query replace ignores case and doubles
                        ' apostrophes in the typed text, so O'Neil enters the query as O''Neil.
                        ' Titles receive the raw text.
                        cSQL = Microsoft.VisualBasic.Strings.Replace(cSQL, "\(#" + ctrl.Name.ToUpper + "#)\", ctrl.Text.Replace("'", "''"), 1, -1, Microsoft.VisualBasic.CompareMethod.Text)
                        cTitulo = cTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                        cSubTitulo = cSubTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                    End If
                End If

                '' Calendar
                If TypeOf (ctrl) Is DevExpress.XtraEditors.DateEdit Then
                    ' Date and check box markers are replaced case-sensitively against the
                    ' upper-cased control name, so they must be written in upper case, e.g.
                    ' \(#DT_INICIO#)\.
                    cSQL = cSQL.Replace("\(#" + ctrl.Name.ToUpper + "#)\", ctrl.Text)
                    cTitulo = cTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                    cSubTitulo = cSubTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", ctrl.Text)
                End If

                '' Checkbox
                If TypeOf (ctrl) Is DevExpress.XtraEditors.CheckEdit Then
                    ' Checked is converted to the string True or False when passed to Replace.
                    cSQL = cSQL.Replace("\(#" + ctrl.Name.ToUpper + "#)\", CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked)
                    cTitulo = cTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked)
                    cSubTitulo = cSubTitulo.Replace("(#" + ctrl.Name.ToUpper + "#)", CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked)
                End If
            Next

            ' Turns every '-1' in the query into a bare -1, including the end marker each grid
            ' list carries, so "5, 9, '-1'" becomes "5, 9, -1". The rewrite covers the whole query
            ' text, not just the inserted lists.
            ConsultaSql = cSQL.Replace("'-1'", "-1")
            TituloSql = cTitulo
            SubTituloSql = cSubTitulo

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The sender is the button and its Tag is the view stored by AddMyControlsGrid; any error is
    ''' ignored.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ClickGridMarcado(sender, sender.tag)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both sender members are resolved at run time; sender is the GridView raising the event. The
    ''' whole list is rebuilt from the marks on every cell change rather than adding or removing
    ''' only the changed row.
    ''' </summary>
    Private Sub GridView_CellValueChanged(ByVal sender As Object, ByVal e As Views.Base.CellValueChangedEventArgs)
        Dim ctrl As Control

        Dim strInSQL As New Text.StringBuilder

        Dim i As Integer = 0

        Me.Refresh()
        For i = 0 To sender.DataRowCount - 1
            ' Only rows whose Marcar cell displays as "Checked" are collected.
            If sender.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                ' Numeric values go in bare and others in single quotes with inner apostrophes
                ' doubled, and each entry is followed by ", ". Values 5 and 9 give "5, 9, ", while
                ' A'B and C give "'A''B', 'C', ".
                strInSQL.Append(IIf(IsNumeric(sender.GetRowCellDisplayText(i, sender.ViewCaption)), sender.GetRowCellDisplayText(i, sender.ViewCaption), "'" & CStr(sender.GetRowCellDisplayText(i, sender.ViewCaption)).Replace("'", "''") & "'") & ", ")
            End If
        Next

        '' Adiciona o ZERO para garantir!
        strInSQL.Append("'-1'")
        Me.Refresh()

        ' The list always ends with '-1', so an empty selection still yields a valid IN list and
        ' the last ", " is never left dangling.
        For Each ctrl In Me.Controls
            '' Textbox
            If TypeOf (ctrl) Is Controles.TextoNumerico Then
                ' The hidden box is matched by its full upper-cased name, TX_ plus the view name.
                If ctrl.Name.ToUpper = "TX_" & sender.Name.ToUpper Then ''' GC - Trata parâmetro que irá para a where
                    ctrl.Text = strInSQL.ToString
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks or clears every row depending on the button text, then rebuilds the list the same way
    ''' as GridView_CellValueChanged.
    ''' </summary>
    Private Sub ClickGridMarcado(ByRef sender As Object, ByRef grid As GridView)
        Try
            Dim ctrl As Control
            Dim Marcar As Boolean
            Dim strInSQL As New Text.StringBuilder

            ' The button text is the only record of the state: "Marcar Todas" means this click
            ' marks every row, and the caption is switched before the rows change.
            If sender.Text = "Marcar Todas" Then
                sender.Text = "Desmarca Todas"
                Marcar = True
            Else
                sender.Text = "Marcar Todas"
                Marcar = False
            End If

            Me.Refresh()
            For i As Integer = 0 To grid.DataRowCount - 1
                ' The list written after this loop overwrites any list the cell-change handler
                ' wrote in the meantime.
                grid.SetRowCellValue(i, "Marcar", Marcar)
                If grid.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    ' Same quoting as GridView_CellValueChanged. When clearing, no row matches and
                    ' the list ends up as just '-1'.
                    strInSQL.Append(IIf(IsNumeric(grid.GetRowCellDisplayText(i, grid.ViewCaption)), grid.GetRowCellDisplayText(i, grid.ViewCaption),
                     "'" + grid.GetRowCellDisplayText(i, grid.ViewCaption).Replace("'", "''") + "'") & ", ")
                End If
            Next
            Me.Refresh()

            '' Adiciona o ZERO para garantir!
            strInSQL.Append("'-1'")

            '' Joga o sql para a caixa de consulta
            For Each ctrl In Me.Controls
                '' Textbox
                If TypeOf (ctrl) Is Controles.TextoNumerico Then
                    If ctrl.Name.ToUpper = "TX_" & grid.Name.ToUpper Then ''' GC - Trata parâmetro que irá para a where
                        ctrl.Text = strInSQL.ToString
                    End If
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Substitutes the entered values, publishes the three strings through the shared FuncoesDados
    ''' fields and closes. If substitution throws, the error has already been shown and logged, the
    ''' form stays open and the FuncoesDados fields keep their earlier values.
    ''' </summary>
    Private Sub ExecutaF2()
        Try
            ReturnControlsConsultaSQL()
            FuncoesDados.ConsultaSqlTratada = ConsultaSql
            FuncoesDados.TituloSqlTratado = TituloSql
            FuncoesDados.SubTituloSqlTratado = SubTituloSql
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Close button: asks before closing and publishes nothing.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        ' Toolbar print button: the same path the load handler takes when the query has no
        ' parameters.
        ExecutaF2()
    End Sub

End Class
