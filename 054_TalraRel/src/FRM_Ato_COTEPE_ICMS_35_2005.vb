' Builds a pipe-delimited text file of C020, C550 and C600 records for one store and a date range,
' then shows the file's text on the form. Loading the form fills the previous month as the default
' period and, with a multi-store licence, shows the store grid with the configured store checked.
' Generating checks the dates and the store choice, deletes any earlier file of the same name, and
' has GerarArquivo run three stored procedures in turn. Each result row is formatted field by
' field through StringConverteEFD, NumeroConverteEFD and EpoochConverteEFD and printed as one
' line. The file is then handed to ComSEG.PAFGeraEAD. The item fields, X, QueryCmd and intFile are
' class-level state that every record loop reuses.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters

Partial Public Class FRM_Ato_COTEPE_ICMS_35_2005

#Region " Variaveis "

    ''' <summary>
    ''' Runs gerarAtoCOTEPEICMS352005 on a worker thread when btFiltrar_Click is invoked.
    ''' </summary>
    Private m_AsyncManager As New Util.AsyncManager
    ''' <summary>
    ''' Formatted pieces of the record being built. GerarArquivo overwrites them for every row and
    ''' joins them in numeric order, so each piece must be set before the line for that row is
    ''' assembled.
    ''' </summary>
    Private item01 As String
    Private item02 As String
    Private item03 As String
    Private item04 As String
    Private item05 As String
    Private item06 As String
    Private item07 As String
    Private item08 As String
    Private item09 As String
    Private item10 As String
    Private item11 As String
    Private item12 As String
    Private item13 As String
    Private item14 As String
    Private item15 As String
    Private item16 As String
    Private item17 As String
    Private item18 As String
    Private item19 As String
    Private item20 As String
    Private item21 As String
    Private item22 As String
    Private item23 As String
    Private item24 As String
    Private item25 As String
    Private item26 As String
    Private item27 As String
    Private item28 As String
    Private item29 As String
    Private item30 As String
    Private item31 As String
    Private item32 As String
    Private item33 As String
    Private item34 As String
    Private item35 As String
    Private item36 As String
    Private item37 As String
    Private item38 As String
    Private item39 As String
    Private item40 As String
    ''' <summary>
    ''' Row index shared by all three record loops in GerarArquivo.
    ''' </summary>
    Private X As Integer
    Private dsC As DataSet
    ''' <summary>
    ''' Holds the EXEC text for the stored procedure currently being run, rebuilt before each of the
    ''' three queries.
    ''' </summary>
    Private QueryCmd As String
    Private itemHora As String = Now
    Private arqConfiq As String = "C:\Ms\MisterChefNet\EFD.ini"

    '*** BLOCO 0 ***'
    Private itemGera0 As Boolean = True
    Private itemReg0 As String
    Private itemReg0T As Integer = 0
    Private itemReg0000T As Integer = 0
    Private itemReg0001T As Integer = 0
    Private itemReg0005T As Integer = 0
    Private itemReg0100T As Integer = 0
    Private itemReg0110T As Integer = 0
    Private itemReg0140T As Integer = 0
    Private itemReg0150T As Integer = 0
    Private itemReg0190T As Integer = 0
    Private itemReg0200T As Integer = 0
    Private itemReg0220T As Integer = 0
    Private itemReg0400T As Integer = 0
    Private itemReg0450T As Integer = 0
    Private itemReg0460T As Integer = 0
    Private itemReg0990T As Integer = 0
    Private itemRegCT As Integer = 0
    Private itemRegDT As Integer = 0
    Private itemRegET As Integer = 0
    Private itemRegGT As Integer = 0
    Private itemRegHT As Integer = 0
    Private itemReg1T As Integer = 0

    '*** BLOCO 9 ***'
    Private itemGera9 As Boolean = True
    Private itemReg9 As String
    Private itemReg9T As Integer = 0
    Private itemReg9001T As Integer = 0
    Private itemReg9900T As Integer = 0
    Private itemReg9990T As Integer = 1
    Private itemReg9999T As Integer = 1

    Private paf_laudo As String
    ''' <summary>
    ''' File number taken from FreeFile when the form is constructed. GerarArquivo opens, writes and
    ''' closes the output file with this number.
    ''' </summary>
    Private intFile As Integer = FreeFile()

#End Region

#Region " ~~~~~~~~~~~~~~~~~~~~~~~~ GENERICO ~~~~~~~~~~~~~~~~~~~~~~~~ "

    ''' <summary>
    ''' Immutable pair of an id and a type name, exposed only through the two read-only properties.
    ''' </summary>
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String

        ' Construtor da Struct TipoItem, carrega a estrutura da CLASSE existente...
        Public Sub New(ByVal idT As String, ByVal tipo As String)
            NomeTipo = tipo
            Id = idT
        End Sub

        Public ReadOnly Property getTipo() As String
            Get
                Return NomeTipo
            End Get
        End Property

        Public ReadOnly Property getId() As String
            Get
                Return Id
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' Any exception from skin registration or frmOpen is discarded here, so the form still opens
    ''' with whatever state was set before the failure.
    ''' </summary>
    Private Sub FRM_SPED_PIS_COFINS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            frmOpen()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the default period and the store grid were set up without an
    ''' exception. Errors are logged and shown instead of raised.
    ''' </summary>
    Private Function frmOpen() As Boolean

        Dim retorno As Boolean = False
        Try

            Dim DataInicio As Date

            DataInicio = Date.Now.AddMonths(-1)
            ' The month is not zero-padded in these texts. CarregaDatas runs right after and sets
            ' the same period through the DateTime properties, so the final display comes from
            ' there.
            txtDataInicio.Text = String.Format("{0}/{1}/{2}", "01", DataInicio.Month, DataInicio.Year)
            txtDataFim.Text = String.Format("{0}/{1}/{2}", DateTime.DaysInMonth(DataInicio.Year, DataInicio.Month), DataInicio.Month, DataInicio.Year)
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregaDatas()

            ' With a single-store licence the panel stays hidden and gerarAtoCOTEPEICMS352005 uses
            ' the configured store directly.
            If Not Licenca_Multilojas Then
                OtkPanelLoja.Visible = False
            Else
                OtkPanelLoja.Visible = True
                GridView5.ExpandAllGroups()
                CarregaLojasRelatorios(gdControl)
                For rows As Integer = 0 To GridView5.DataRowCount - 1
                    ' Both codes go through C_dblCampo before comparison, so only the row whose
                    ' code matches the configured store is pre-checked.
                    If C_dblCampo(ClasseFuncoesGerais.ConfigLoja) = C_dblCampo(GridView5.GetRowCellDisplayText(rows, "Código Loja")) Then
                        GridView5.SetRowCellValue(rows, "Marcar", True)
                    End If
                Next rows
            End If

            retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)

        End Try

        Return retorno

    End Function

    ' Limpar Formulário
    Private Sub frmClear()

        Try
            txtAtoCotepe.Text = vbNullString

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sets the period to the whole previous calendar month. Go back one month from now, take the
    ''' 1st of that month, add one month and subtract a day. For a run in March, the 1st of February
    ''' plus one month is the 1st of March, minus one day gives the last day of February (28 or 29).
    ''' </summary>
    Private Function CarregaDatas()
        Try

            Dim dtInicio As Date
            Dim dtFinal As Date
            Dim ultimoDiaMes As Date

            dtInicio = DateAdd(DateInterval.Month, -1, Now)
            ' Despite its name, this holds the first day of the month. Parsing "01/MM/yyyy" with
            ' CDate depends on the current culture reading the day first.
            ultimoDiaMes = CDate("01/" + dtInicio.ToString("MM/yyyy"))

            dtFinal = ultimoDiaMes.AddMonths(1).AddDays(-1)

            txtDataInicio.DateTime = ultimoDiaMes
            txtDataFim.DateTime = dtFinal

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region " ~~~~~~~~~~~~~~~~~~~~~~~~ COMANDOS DE STRING ~~~~~~~~~~~~~~~~~~~~~~~~ "

    ''' <summary>
    ''' Produces one text field prefixed with "|". A value longer than Tamanho is cut to Tamanho
    ''' characters. A value of exactly Tamanho, or any optional value, is kept as is. Only a
    ''' mandatory value shorter than Tamanho is right-padded with spaces. For example, "2" with
    ''' Tamanho 2 and itemObrigado True gives "|2 ", while the same value as optional gives "|2".
    ''' </summary>
    Private Function StringConverteEFD(ByVal itemReg As String _
                                     , ByVal NomeCampo As String _
                                     , ByVal Campo As String _
                                     , ByVal Tamanho As Integer _
                                     , Optional ByVal itemObrigado As Boolean = False _
                                     , Optional ByVal TamanhoFixo As Boolean = False) As String

        StringConverteEFD = ""

        Try
            Dim cont As Integer = 0


            ' The two checks after Replace make Campo a trimmed string, or an empty one if it is
            ' Nothing, before its length is measured.
            Campo = Replace(Campo, vbNullChar, "")
            If Not IsNothing(Campo) Then Campo = Campo.Trim()
            If IsNothing(Campo) Then Campo = ""

            ' //: Ajusta o tamanho do campo para o tamanha da totalização.
            If TamanhoFixo Then
                StringConverteEFD = Microsoft.VisualBasic.Left(Campo.Trim() + Microsoft.VisualBasic.Space(Tamanho), Tamanho)
            End If

            ' A Tamanho equal to the value's own length, as GerarArquivo passes for COD_NAT and
            ' COD_INF_OBS, means that field is never cut.
            If Len(Campo) > Tamanho Then
                StringConverteEFD = "|" & Meio(Campo, 1, Tamanho)
                Exit Function
            ElseIf Len(Campo) = Tamanho Or Not itemObrigado Then
                StringConverteEFD = "|" & Campo
                Exit Function
            End If


            cont = Tamanho - Len(Campo)
            StringConverteEFD = "|" & Campo & Microsoft.VisualBasic.Space(cont)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Function

#Region " ~~~~~~~~~~~~~~~~~~~~~~~~ COMANDOS DE NUMERO ~~~~~~~~~~~~~~~~~~~~~~~~ "

    ''' <summary>
    ''' Produces one numeric field prefixed with "|". The result depends on whether the value is
    ''' mandatory (itemObrigado) and whether it carries decimals (itemVirgula). Tamanho sets the
    ''' minimum digit count through a mask of that many zeros, and NumDec sets the number of decimal
    ''' places.
    ''' </summary>
    Private Function NumeroConverteEFD(ByVal itemReg As String _
                                     , ByVal NomeCampo As String _
                                     , ByVal Campo As String _
                                     , ByVal Tamanho As String _
                                     , ByVal itemVirgula As Boolean _
                                     , Optional ByVal itemObrigado As Boolean = False _
                                     , Optional ByVal NumDec As Integer = 2) As String


        NumeroConverteEFD = ""

        Try

            Dim strDec As String
            Dim strDecZero As String
            Dim i As Integer = 1
            Dim j As Integer = 1

            ' strDec becomes a zero mask such as "00" for Tamanho 2, which left-pads to at least
            ' that many digits. With Tamanho 0 it stays Nothing.
            For i = 1 To Tamanho
                strDec = strDec + "0"
            Next i

            For j = 1 To NumDec
                strDecZero = strDecZero + "0"
            Next j

            ' A blank optional value passes through unchanged after the "|". A blank mandatory
            ' value becomes zero in the selected format.
            If Trim(Campo) = "" Then
                If Not itemObrigado Then
                    NumeroConverteEFD = "|" & Campo
                    Exit Function
                ElseIf Not itemVirgula Then
                    NumeroConverteEFD = "|" & C_dblCampo(0).ToString(strDec)
                    Exit Function
                Else
                    ' Formats zero with decimals, strips the decimal comma, and pads the result
                    ' with the Tamanho mask.
                    NumeroConverteEFD = "|" & C_dblCampo(Replace(C_dblCampo(0).ToString("0." & strDecZero), ",", "")).ToString(strDec)
                    Exit Function
                End If
            End If

            If Not itemObrigado Then
                If Not itemVirgula Then
                    ' Optional integers are rounded to a whole number with no padding. For
                    ' example, IND_OPER 1 gives "|1".
                    NumeroConverteEFD = "|" & C_dblCampo(Campo).ToString("0")
                    Exit Function
                Else
                    ' Optional decimals, which covers every VL_ field in GerarArquivo, are written
                    ' with NumDec places and the current culture's decimal separator. For example,
                    ' 12.5 gives "12,50" where the separator is a comma.
                    NumeroConverteEFD = "|" & C_dblCampo(Campo).ToString("0." & strDecZero)
                End If
            Else
                If Not itemVirgula Then
                    ' Mandatory integers are left-padded with zeros to Tamanho. For example,
                    ' COD_SIT 2 with Tamanho 2 gives "|02".
                    NumeroConverteEFD = "|" & C_dblCampo(Campo).ToString(strDec)
                    Exit Function
                Else
                    ' Removing the comma scales the value to an integer count of hundredths, which
                    ' is then padded and split again. With Tamanho 8 and NumDec 2, 12.5 goes
                    ' "12,50" → "1250" → "00001250" → "|000012,50". This relies on a comma being
                    ' the culture's decimal separator.
                    NumeroConverteEFD = C_dblCampo(Replace(C_dblCampo(Campo).ToString("0." & strDecZero), ",", "")).ToString(strDec)
                    NumeroConverteEFD = "|" & Microsoft.VisualBasic.Left(NumeroConverteEFD, Len(NumeroConverteEFD) - NumDec) & "," & Microsoft.VisualBasic.Right(NumeroConverteEFD, NumDec)
                End If
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region " ~~~~~~~~~~~~~~~~~~~~~~~~ COMANDOS DE DATA ~~~~~~~~~~~~~~~~~~~~~~~~ "

    ''' <summary>
    ''' Turns a date text into "|" plus eight characters. It takes characters 1–2, two characters
    ''' from position 4 and the last four, so a dd/MM/yyyy value becomes ddMMyyyy. Blank, "null" or
    ''' non-date input gives "|" when optional, or "|" plus eight spaces when mandatory.
    ''' </summary>
    Private Function EpoochConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal itemObrigado As Boolean) As String

        EpoochConverteEFD = ""

        Try

            If Campo Is Nothing Or Trim(Campo) = "" Or Trim(Campo) = "null" Then
                If Not itemObrigado Then
                    EpoochConverteEFD = "|"
                    Exit Function
                End If
                EpoochConverteEFD = "|" & Space(8)
                Exit Function
            End If

            If Not IsDate(Campo) Then
                If Not itemObrigado Then
                    EpoochConverteEFD = "|"
                    Exit Function
                End If
                EpoochConverteEFD = "|" & Space(8)
                Exit Function
            End If

            EpoochConverteEFD = "|" & Microsoft.VisualBasic.Left(Campo, 2) & Meio(Campo, 4, 2) & Microsoft.VisualBasic.Right(Campo, 4)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns ItemCusto times RateioCusto when ComDesc is False. Otherwise, which is the default,
    ''' it returns ItemCusto times (1 − RateioCusto), formatted to four decimals. For example,
    ''' ItemCusto 10 and rate 0.2 give 8.0000 with the discount applied, or 2.0000 without it.
    ''' </summary>
    Private Function RateioDesconto(ByVal TotalCusto As String, ByVal RateioCusto As String, ByVal ItemCusto As String, Optional ByVal ComDesc As Boolean = True) As String
        RateioDesconto = 0
        Try

            If Not ComDesc Then
                RateioDesconto = FormatNumber(C_moneyCampo(ItemCusto * C_dblCampo(RateioCusto)), 4)
            Else
                RateioDesconto = FormatNumber(C_moneyCampo(ItemCusto * C_dblCampo(1 - C_dblCampo(RateioCusto))), 4)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Strips "/", "-", "=", "." and "," and upper-cases the result. For example,
    ''' "12.345.678/0001-90" becomes "12345678000190". With IE True, the words ISENTA and ISENTO are
    ''' also removed, so "Isento" becomes an empty string. Null or blank input returns an empty
    ''' string.
    ''' </summary>
    Private Function StringClear(ByVal Campo As String, Optional ByVal IE As Boolean = False) As String
        StringClear = ""

        Try

            If Campo = vbNullString Then
                StringClear = ""
                Exit Function
            ElseIf Trim(Campo) = "" Then
                StringClear = ""
                Exit Function
            End If

            Campo = Replace(Campo, "/", "")
            Campo = Replace(Campo, "-", "")
            Campo = Replace(Campo, "=", "")
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", "")

            If Not Trim(Campo) = "" And IE Then
                Campo = Replace(UCase(Campo), "ISENTA", "")
                Campo = Replace(UCase(Campo), "ISENTO", "")
            End If

            If Not Campo = "" Then
                StringClear = UCase(Campo)
            Else
                StringClear = Campo
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Looks up the code of the municipality whose name matches exactly and returns the first row
    ''' found. With no match, a failed query or an exception, the function returns the Long default
    ''' of 0.
    ''' </summary>
    Private Function CodigoMunicipio(ByVal NomeMunicipio) As Long

        Try

            Dim _ConsultaIBGE As String = "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " & C_strCampo(NomeMunicipio)
            Dim TabelaIBGE As DataSet

            If RetornaConsulta(TabelaIBGE, Config.ConexaoDados, _ConsultaIBGE, False) Then
                If (TabelaIBGE.Tables(0).Rows.Count > 0) Then
                    CodigoMunicipio = TabelaIBGE.Tables(0).Rows(0)("CODIGO IBGE")
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

#Region "Eventos Form e Menu e Botoes"

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Queues the whole generation on m_AsyncManager instead of running it on the caller's thread.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            m_AsyncManager.InvokeAsync(New Threading.ThreadStart(AddressOf gerarAtoCOTEPEICMS352005), True)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuMarcarLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarLojas.ItemClick

    End Sub

    Private Sub btnMenuDesmarcarLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarLoja.ItemClick

    End Sub

    ''' <summary>
    ''' Generation sequence. The period and store must pass validation before anything is written.
    ''' The output folder is created if needed and any earlier file with the same name is removed.
    ''' GerarArquivo writes the file, ComSEG.PAFGeraEAD is called on it, and the success message
    ''' appears only if the file still exists afterwards.
    ''' </summary>
    Private Sub gerarAtoCOTEPEICMS352005()
        Try

            If Not ValidarFiltros() Then
                Exit Sub
            End If

            ' Publishes the chosen period to ProcPAF.FuncoesAuxiliares before the file is
            ' generated.
            ProcPAF.FuncoesAuxiliares.FuncaoPeriodoInicio = txtDataInicio.Text
            ProcPAF.FuncoesAuxiliares.FuncaoPeriodoFinall = txtDataFim.Text

            Dim PastaLeitura As String = "C:\Ms\Misterchefnet\"

            If Not System.IO.Directory.Exists(PastaLeitura) Then
                System.IO.Directory.CreateDirectory(PastaLeitura)
            End If

            Dim nome As String
            Dim lojafilter As Integer = 0
            Dim lojaCount As Integer = 0

            If Not Licenca_Multilojas Then
                lojafilter = CInt(ClasseFuncoesGerais.ConfigLoja)
                lojaCount = 1
            Else
                ' Counts the checked rows by display text and keeps the code of the last one, so
                ' the two checks below can require exactly one store.
                For Loja As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(Loja, "Marcar") = "Checked" Then
                        lojafilter = CInt(GridView5.GetRowCellDisplayText(Loja, "Código Loja"))
                        lojaCount += 1
                    End If
                Next Loja
            End If

            If lojaCount > 1 Then
                MessageBox.Show(Me, "Apenas uma loja é permitida nessa tela.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If lojaCount = 0 Then
                MessageBox.Show(Me, "Selecione uma Loja.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The name joins the store code and both period texts with the slashes removed. For
            ' example, store 3 gives COTEPE35053_ddMMyyyy_ddMMyyyy.txt.
            nome = String.Format("COTEPE3505{0}_{1}_{2}.txt", lojafilter, txtDataInicio.Text.Replace("/", ""), txtDataFim.Text.Replace("/", ""))


            Dim pastaDestino As String = System.IO.Path.Combine(PastaLeitura, nome)
            Dim arqName As String = pastaDestino

            ' Deleting first means a file found afterwards can only come from this run.
            ' GerarArquivo also deletes its own output when it fails.
            If System.IO.File.Exists(arqName) Then
                System.IO.File.Delete(arqName)
            End If

            GerarArquivo(arqName, lojafilter)

            ComSEG.PAFGeraEAD(arqName)

            If System.IO.File.Exists(arqName) Then
                ' The existence check covers GerarArquivo's failure paths, which delete the file
                ' and leave none.
                ProgressSPEDTotal("Concluído", 100)

                txtAtoCotepe.Text = System.IO.File.ReadAllText(arqName)

                MsgBox("O arquivo (" & arqName & ") foi gerado !", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, Config.paf_nome)
            Else
                MsgBox("Não foi possível gerar o arquivo (" & arqName & "), tente novamente mais tarde.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every C020 record, then every C550 record, then every C600 record, in that order.
    ''' Each block runs its stored procedure with the period and store and prints one line per row.
    ''' If any query fails or an exception is raised, the file is closed and deleted, and the method
    ''' returns without raising.
    ''' </summary>
    Private Sub GerarArquivo(ByRef arqName As String, ByVal lojaSelecionada As String)


        Dim dsC As New DataSet
        Dim strLinha As String

        Try

            FileOpen(intFile, arqName, OpenMode.Output, OpenAccess.Write)

            ' The SQL block comment only labels the batch. The three arguments are the start date,
            ' the end date and the store.
            QueryCmd = "/********* REGISTRO C020:  *********/"
            QueryCmd += "EXEC [DF_Retorna_C020] "
            QueryCmd += C_dateCampo(txtDataInicio.Text)
            QueryCmd += "," & C_dateCampo(txtDataFim.Text)
            QueryCmd += "," & C_numCampo(lojaSelecionada)

            ' Releases the previous result before each query assigns a new one to dsC.
            If Not dsC Is Nothing Then
                dsC.Dispose()
            End If

            If Not RetornaConsulta(dsC, Config.ConexaoDados, QueryCmd) Then
                FileClose(intFile)
                ' Dir returning a name means the file exists, so it is removed to leave no partial
                ' output.
                If Dir(arqName) <> vbNullString Then Kill(arqName)
                Exit Sub
            End If

            For X = 0 To dsC.Tables(0).Rows.Count - 1


                ' The record code is the first field, so every line starts with "|C020".
                item01 = StringConverteEFD("C020", "LIN", "C020", 4)
                item02 = NumeroConverteEFD("C020", "IND_OPER", dsC.Tables(0).Rows(X).Item("IND_OPER"), 1, False, False, 2)
                item03 = NumeroConverteEFD("C020", "IND_EMIT", dsC.Tables(0).Rows(X).Item("IND_EMIT"), 1, False, False, 2)
                item04 = StringConverteEFD("C020", "COD_PART", dsC.Tables(0).Rows(X).Item("COD_PART"), 60)
                ' COD_MOD is mandatory, so a one-character code is padded with a space to two
                ' characters.
                item05 = StringConverteEFD("C020", "COD_MOD", dsC.Tables(0).Rows(X).Item("COD_MOD"), 2, True)
                ' COD_SIT is a mandatory integer and is left-padded to two digits.
                item06 = NumeroConverteEFD("C020", "COD_SIT", dsC.Tables(0).Rows(X).Item("COD_SIT"), 2, False, True, 2)
                item07 = StringConverteEFD("C020", "SER", dsC.Tables(0).Rows(X).Item("SER"), 3)
                item08 = NumeroConverteEFD("C020", "NUM_DOC", dsC.Tables(0).Rows(X).Item("NUM_DOC"), 9, False, False, 2)
                item09 = StringConverteEFD("C020", "CHV_NFE", dsC.Tables(0).Rows(X).Item("CHV_NFE"), 44)
                ' Dates go through C_Date first. Because they are optional, an empty date becomes
                ' a bare "|".
                item10 = EpoochConverteEFD("C020", "DT_EMIS", C_Date(dsC.Tables(0).Rows(X)("DT_EMIS")), False)
                item11 = EpoochConverteEFD("C020", "DT_DOC", C_Date(dsC.Tables(0).Rows(X)("DT_DOC")), False)
                item12 = StringConverteEFD("C020", "COD_NAT", dsC.Tables(0).Rows(X).Item("COD_NAT"), Len(dsC.Tables(0).Rows(X).Item("COD_NAT").ToString()))
                item13 = NumeroConverteEFD("C020", "IND_PGTO", dsC.Tables(0).Rows(X).Item("IND_PGTO"), 1, False, False, 2)
                ' Monetary fields use Tamanho 0, so no zero padding is applied, only two decimal
                ' places.
                item14 = NumeroConverteEFD("C020", "VL_DOC", dsC.Tables(0).Rows(X).Item("VL_DOC"), 0, True, False, 2)
                item15 = NumeroConverteEFD("C020", "VL_DESC", dsC.Tables(0).Rows(X).Item("VL_DESC"), 0, True, False, 2)
                item16 = NumeroConverteEFD("C020", "VL_ACMO", dsC.Tables(0).Rows(X).Item("VL_ACMO"), 0, True, False, 2)
                item17 = NumeroConverteEFD("C020", "VL_MERC", dsC.Tables(0).Rows(X).Item("VL_MERC"), 0, True, False, 2)
                item18 = NumeroConverteEFD("C020", "VL_FRT", dsC.Tables(0).Rows(X).Item("VL_FRT"), 0, True, False, 2)
                item19 = NumeroConverteEFD("C020", "VL_SEG", dsC.Tables(0).Rows(X).Item("VL_SEG"), 0, True, False, 2)
                item20 = NumeroConverteEFD("C020", "VL_OUT_DA", dsC.Tables(0).Rows(X).Item("VL_OUT_DA"), 0, True, False, 2)
                item21 = NumeroConverteEFD("C020", "VL_BC_ICMS", dsC.Tables(0).Rows(X).Item("VL_BC_ICMS"), 0, True, False, 2)
                item22 = NumeroConverteEFD("C020", "VL_ICMS", dsC.Tables(0).Rows(X).Item("VL_ICMS"), 0, True, False, 2)
                item23 = NumeroConverteEFD("C020", "VL_BC_ST", dsC.Tables(0).Rows(X).Item("VL_BC_ST"), 0, True, False, 2)
                item24 = NumeroConverteEFD("C020", "VL_ICMS_ST", dsC.Tables(0).Rows(X).Item("VL_ICMS_ST"), 0, True, False, 2)
                item25 = NumeroConverteEFD("C020", "VL_AT", dsC.Tables(0).Rows(X).Item("VL_AT"), 0, True, False, 2)
                item26 = NumeroConverteEFD("C020", "VL_IPI", dsC.Tables(0).Rows(X).Item("VL_IPI"), 0, True, False, 2)
                item27 = StringConverteEFD("C020", "COD_INF_OBS", dsC.Tables(0).Rows(X).Item("COD_INF_OBS"), Len(dsC.Tables(0).Rows(X).Item("COD_INF_OBS").ToString()))

                ' Print adds no line break of its own. The trailing "|" closes the last field and
                ' vbNewLine ends the record.
                strLinha = item01 & item02 & item03 & item04 & item05 & item06 & item07 & item08 & item09 & item10 & item11 & item12 & item13 & item14 & item15 & item16 & item17 & item18 & item19 & item20 & item21 & item22 & item23 & item24 & item25 & item26 & item27 & "|" & vbNewLine


                Print(intFile, strLinha)
            Next

            QueryCmd = "/********* REGISTRO C550:  *********/"
            QueryCmd += "EXEC [DF_Retorna_C550] "
            QueryCmd += C_dateCampo(txtDataInicio.Text)
            QueryCmd += "," & C_dateCampo(txtDataFim.Text)
            QueryCmd += "," & C_numCampo(lojaSelecionada)

            If Not dsC Is Nothing Then
                dsC.Dispose()
            End If

            If Not RetornaConsulta(dsC, Config.ConexaoDados, QueryCmd) Then
                FileClose(intFile)
                If Dir(arqName) <> vbNullString Then Kill(arqName)
                Exit Sub
            End If

            For X = 0 To dsC.Tables(0).Rows.Count - 1


                item01 = StringConverteEFD("C550", "REG", "C550", 4)
                ' CPF and CNPJ are optional, so they are cut to 11 and 14 characters when longer
                ' but never padded.
                item02 = StringConverteEFD("C550", "CPF", dsC.Tables(0).Rows(X).Item("CPF"), 11)
                item03 = StringConverteEFD("C550", "CNPJ", dsC.Tables(0).Rows(X).Item("CNPJ"), 14)
                item04 = StringConverteEFD("C550", "COD_MOD", dsC.Tables(0).Rows(X).Item("COD_MOD"), 2, True)
                item05 = NumeroConverteEFD("C550", "COD_SIT", dsC.Tables(0).Rows(X).Item("COD_SIT"), 2, False, True, 2)
                item06 = StringConverteEFD("C550", "SER", dsC.Tables(0).Rows(X).Item("SER"), 3)
                item07 = NumeroConverteEFD("C550", "SUB", dsC.Tables(0).Rows(X).Item("SUB"), 1, False, False, 2)
                item08 = NumeroConverteEFD("C550", "NUM_DOC", dsC.Tables(0).Rows(X).Item("NUM_DOC"), 9, False, False, 2)
                item09 = EpoochConverteEFD("C550", "DT_DOC", C_Date(dsC.Tables(0).Rows(X)("DT_DOC")), False)
                item10 = StringConverteEFD("C550", "COP", dsC.Tables(0).Rows(X).Item("COP"), 4)
                item11 = NumeroConverteEFD("C550", "VL_DOC", dsC.Tables(0).Rows(X).Item("VL_DOC"), 0, True, False, 2)
                item12 = NumeroConverteEFD("C550", "VL_DESC", dsC.Tables(0).Rows(X).Item("VL_DESC"), 0, True, False, 2)
                item13 = NumeroConverteEFD("C550", "VL_ACMO", dsC.Tables(0).Rows(X).Item("VL_ACMO"), 0, True, False, 2)
                item14 = NumeroConverteEFD("C550", "VL_MERC", dsC.Tables(0).Rows(X).Item("VL_MERC"), 0, True, False, 2)
                item15 = NumeroConverteEFD("C550", "VL_BC_ICMS", dsC.Tables(0).Rows(X).Item("VL_BC_ICMS"), 0, True, False, 2)
                item16 = NumeroConverteEFD("C550", "VL_ICMS", dsC.Tables(0).Rows(X).Item("VL_ICMS"), 0, True, False, 2)
                item17 = StringConverteEFD("C550", "COD_INF_OBS", dsC.Tables(0).Rows(X).Item("COD_INF_OBS"), Len(dsC.Tables(0).Rows(X).Item("COD_INF_OBS").ToString()))


                strLinha = item01 & item02 & item03 & item04 & item05 & item06 & item07 & item08 & item09 & item10 & item11 & item12 & item13 & item14 & item15 & item16 & item17 & "|" & vbNewLine


                Print(intFile, strLinha)
            Next

            QueryCmd = "/********* REGISTRO C600:  *********/"
            QueryCmd += "EXEC [DF_Retorna_C600] "
            QueryCmd += C_dateCampo(txtDataInicio.Text)
            QueryCmd += "," & C_dateCampo(txtDataFim.Text)
            QueryCmd += "," & C_numCampo(lojaSelecionada)

            If Not dsC Is Nothing Then
                dsC.Dispose()
            End If

            If Not RetornaConsulta(dsC, Config.ConexaoDados, QueryCmd) Then
                FileClose(intFile)
                If Dir(arqName) <> vbNullString Then Kill(arqName)
                Exit Sub
            End If

            For X = 0 To dsC.Tables(0).Rows.Count - 1


                item01 = StringConverteEFD("C600", "LIN", "C600", 4)
                item02 = StringConverteEFD("C600", "CPF", dsC.Tables(0).Rows(X).Item("CPF"), 11)
                item03 = StringConverteEFD("C600", "CNPJ", dsC.Tables(0).Rows(X).Item("CNPJ"), 14)
                item04 = StringConverteEFD("C600", "COD_MOD", dsC.Tables(0).Rows(X).Item("COD_MOD"), 2, True)
                item05 = NumeroConverteEFD("C600", "COD_SIT", dsC.Tables(0).Rows(X).Item("COD_SIT"), 2, False, True, 2)
                ' Counter fields such as ECF_CX, CRO and CRZ are optional integers written without
                ' padding.
                item06 = NumeroConverteEFD("C600", "ECF_CX", dsC.Tables(0).Rows(X).Item("ECF_CX"), 0, False, False, 2)
                item07 = StringConverteEFD("C600", "ECF_FAB", dsC.Tables(0).Rows(X).Item("ECF_FAB"), 20)
                item08 = NumeroConverteEFD("C600", "CRO", dsC.Tables(0).Rows(X).Item("CRO"), 0, False, False, 2)
                item09 = NumeroConverteEFD("C600", "CRZ", dsC.Tables(0).Rows(X).Item("CRZ"), 0, False, False, 2)
                item10 = NumeroConverteEFD("C600", "NUM_DOC", dsC.Tables(0).Rows(X).Item("NUM_DOC"), 9, False, False, 2)
                item11 = EpoochConverteEFD("C600", "DT_DOC", C_Date(dsC.Tables(0).Rows(X)("DT_DOC")), False)
                item12 = StringConverteEFD("C600", "COP", dsC.Tables(0).Rows(X).Item("COP"), 4)
                item13 = NumeroConverteEFD("C600", "VL_DOC", dsC.Tables(0).Rows(X).Item("VL_DOC"), 0, True, False, 2)
                item14 = NumeroConverteEFD("C600", "VL_CANC_ICMS", dsC.Tables(0).Rows(X).Item("VL_CANC_ICMS"), 0, True, False, 2)
                item15 = NumeroConverteEFD("C600", "VL_DESC_ICMS", dsC.Tables(0).Rows(X).Item("VL_DESC_ICMS"), 0, True, False, 2)
                item16 = NumeroConverteEFD("C600", "VL_ACMO_ICMS", dsC.Tables(0).Rows(X).Item("VL_ACMO_ICMS"), 0, True, False, 2)
                item17 = NumeroConverteEFD("C600", "VL_BC_ICMS", dsC.Tables(0).Rows(X).Item("VL_BC_ICMS"), 0, True, False, 2)
                item18 = NumeroConverteEFD("C600", "VL_ICMS", dsC.Tables(0).Rows(X).Item("VL_ICMS"), 0, True, False, 2)
                item19 = NumeroConverteEFD("C600", "VL_ISEN", dsC.Tables(0).Rows(X).Item("VL_ISEN"), 0, True, False, 2)
                item20 = NumeroConverteEFD("C600", "VL_NT", dsC.Tables(0).Rows(X).Item("VL_NT"), 0, True, False, 2)
                item21 = NumeroConverteEFD("C600", "VL_ST", dsC.Tables(0).Rows(X).Item("VL_ST"), 0, True, False, 2)

                strLinha = item01 & item02 & item03 & item04 & item05 & item06 & item07 & item08 & item09 & item10 & item11 & item12 & item13 & item14 & item15 & item16 & item17 & item18 & item19 & item20 & item21 & "|" & vbNewLine

                Print(intFile, strLinha)
            Next

            ' The file is closed only after all three blocks. The catch closes it too, so the file
            ' number is released on either path.
            FileClose(intFile)

        Catch ex As Exception
            FileClose(intFile)

            If Dir(arqName) <> vbNullString Then Kill(arqName)

        End Try


    End Sub

    ''' <summary>
    ''' Keeps every group of the store grid expanded after regrouping, so all store rows stay
    ''' visible for checking.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        gerarAtoCOTEPEICMS352005()
    End Sub

    ''' <summary>
    ''' Rejects only a start later than the end, so an equal start and end pass. Text that cannot be
    ''' converted to a date throws, and gerarAtoCOTEPEICMS352005 catches and logs it.
    ''' </summary>
    Private Function ValidarFiltros() As Boolean
        If Convert.ToDateTime(txtDataInicio.Text) > Convert.ToDateTime(txtDataFim.Text) Then
            MessageBox.Show(Me, "Data início é maior do que a data fim.", Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

#End Region

#Region "Delegates"

    ''' <summary>
    ''' Takes a fraction and scales it to the bar's position. For example, 0.25 gives position 25.
    ''' </summary>
    Public Sub ProgressSPEDItem(ByVal percent As Decimal)

        pbControle.Position = percent * 100
        FrmEvento()

    End Sub

    ''' <summary>
    ''' Takes a percent that is already on the 0–100 scale. gerarAtoCOTEPEICMS352005 passes 100 with
    ''' "Concluído" once the file exists.
    ''' </summary>
    Public Sub ProgressSPEDTotal(ByVal message As String, ByVal percent As Decimal)

        Me.gbTexto.Text = message
        pbControle.Position = percent
        FrmEvento()

    End Sub

    ''' <summary>
    ''' Runs the same synchronous path as the button, and any exception raised here is discarded.
    ''' </summary>
    Private Sub btnMenuGeraSPEDPrePisCofins_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGeraSPEDPrePisCofins.ItemClick
        Try


            btFiltrar_Click_1(Nothing, Nothing)

        Catch ex As Exception

        End Try

    End Sub
#End Region
End Class
