' Generates a pre-PIS/COFINS SPED text file for a single store over a date range, writes it under
' a fixed folder and shows its contents in txtSPED. On load the period defaults to the whole
' previous month, and with a multi-store license the store grid is shown with the configured store
' ticked. gerarPrePisCofins checks the dates and requires exactly one ticked store. It then
' configures a ProcPAF period window and a Frm_Vendas_Periodo generator, whose progress events
' drive the progress bar through ProgressSPEDItem and ProgressSPEDTotal. The remaining private
' functions format pipe-delimited EFD fields, clean document text and look up municipality codes.
Imports System.ComponentModel
Imports ClassesMisterChefNet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports Util
Imports ClassesMisterChefNet.Configuracoes.Config
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.IO
Imports ProcPAF.FuncoesAuxiliares
Imports System.Windows.Forms

Public Class FRM_SPED_PIS_COFINS

    ''' <summary>
    ''' Used by btFiltrar_Click, which runs gerarPrePisCofins through InvokeAsync instead of calling
    ''' it directly.
    ''' </summary>
    Dim m_AsyncManager As New Util.AsyncManager

    Private item01, item02, item03, item04, item05, item06, item07, item08, item09, item10 As String
    Private item11, item12, item13, item14, item15, item16, item17, item18, item19, item20 As String
    Private item21, item22, item23, item24, item25, item26, item27, item28, item29, item30 As String
    Private item31, item32, item33, item34, item35, item36, item37, item38, item39, item40 As String

    Dim X As Integer
    Dim dsC As DataSet
    Dim QueryCmd As String

    'Controle 
    Dim itemHora As String = Now
    Dim arqConfiq As String = "C:\Ms\MisterChefNet\EFD.ini"

    'Arquivo TXT
    '(0000)
    Private itemGera0 As Boolean = True

    Dim itemReg0 As String
    Dim itemReg0T As Integer = 0

    Dim itemReg0000T As Integer = 0
    Dim itemReg0001T As Integer = 0

    Dim itemReg0005T As Integer = 0
    Dim itemReg0100T As Integer = 0
    Dim itemReg0110T As Integer = 0
    Dim itemReg0140T As Integer = 0
    Dim itemReg0150T As Integer = 0
    Dim itemReg0190T As Integer = 0
    Dim itemReg0200T As Integer = 0
    Dim itemReg0220T As Integer = 0
    Dim itemReg0400T As Integer = 0
    Dim itemReg0450T As Integer = 0
    Dim itemReg0460T As Integer = 0

    Dim itemReg0990T As Integer = 0

    'C
    Dim itemRegCT As Integer = 0
    'D
    Dim itemRegDT As Integer = 0
    'E
    Dim itemRegET As Integer = 0
    'G
    Dim itemRegGT As Integer = 0
    'H
    Dim itemRegHT As Integer = 0

    Dim itemReg1T As Integer = 0

    '(9999)
    Private itemGera9 As Boolean = True

    Dim itemReg9 As String
    Dim itemReg9T As Integer = 0

    Dim itemReg9001T As Integer = 0
    Dim itemReg9900T As Integer = 0

    Dim itemReg9990T As Integer = 1
    Dim itemReg9999T As Integer = 1

    '(9999)

    Dim paf_laudo As String
    ''' <summary>
    ''' FreeFile only returns the next unused file number when the form is constructed; nothing is
    ''' opened or reserved until a file is opened with that number.
    ''' </summary>
    Dim intFile As Integer = FreeFile()


    ''' <summary>
    ''' Pairs an id with a type name; both are set only by the constructor and read back through
    ''' read-only properties.
    ''' </summary>
    Protected Structure TipoItem
        Private NomeTipo As String
        Private Id As String

        Public Sub New(ByVal idT As String, ByVal tipo As String)
            Me.NomeTipo = tipo
            Me.Id = idT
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

    ''' <summary>
    ''' The skin assembly is registered before frmOpen fills the controls; an exception from either
    ''' step is caught and not reported, so the form still opens.
    ''' </summary>
    Private Sub FRM_SPED_PIS_COFINS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            Call frmOpen()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every step finishes; any exception is logged, shown, and leaves the
    ''' result False. The text written here has an unpadded month, and CarregaDatas then sets the
    ''' same previous-month range through the editors' DateTime values.
    ''' </summary>
    Private Function frmOpen() As Boolean
        frmOpen = False

        Try
            Dim Data As DateTime = DateTime.Now.AddMonths(-1)

            txtDataInicio.Text = String.Format("{0}/{1}/{2}", "01", Data.Month, Data.Year)
            txtDataFim.Text = String.Format("{0}/{1}/{2}", DateTime.DaysInMonth(Data.Year, Data.Month), Data.Month, Data.Year)

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregaDatas()

            If Licenca_Multilojas = False Then
                OtkPanelLoja.Visible = False
            Else
                OtkPanelLoja.Visible = True

                GridView5.ExpandAllGroups()
                CarregaLojasRelatorios(gdControl)

                ' Ticks the grid row whose store code matches ConfigLoja; both sides go through
                ' C_dblCampo before they are compared, so the match is not on raw display text.
                For X As Integer = 0 To GridView5.DataRowCount - 1
                    If C_dblCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = C_dblCampo(GridView5.GetRowCellDisplayText(X, "Código Loja")) Then
                        GridView5.SetRowCellValue(X, "Marcar", True)

                    End If
                Next X
            End If

            frmOpen = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub frmClear()
        Try
            txtSPED.Text = Nothing
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the first day of last month as the text "01/MM/yyyy" and parses it with CDate, so it
    ''' relies on a day-first culture. The last day is the start plus one month minus one day: 31
    ''' for a 31-day month, 29 for a leap-year February.
    ''' </summary>
    Private Function CarregaDatas()
        Try
            Dim data As DateTime = DateAdd(DateInterval.Month, -1, Now)
            Dim dtDataIni As DateTime = CDate("01/" & data.ToString("MM/yyyy"))
            Dim dtDataFim As DateTime = dtDataIni.AddMonths(1).AddDays(-1)

            txtDataInicio.DateTime = dtDataIni
            txtDataFim.DateTime = dtDataFim

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every result starts with the "|" field separator. TamanhoFixo pads with spaces and cuts to
    ''' exactly Tamanho characters. A longer value is cut by Meio from position 1. An obligatory
    ''' value shorter than Tamanho is padded on the right, so "AB" with Tamanho 5 gives "|AB   ". A
    ''' non-obligatory value is written as is. On an exception the result is the empty string, with
    ''' no separator.
    ''' </summary>
    Private Function StringConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, _
                                          ByVal Tamanho As Integer, Optional ByVal itemObrigado As Boolean = False, _
                                          Optional ByVal TamanhoFixo As Boolean = False) As String
        StringConverteEFD = ""

        Try
            Dim itemCaracteres As Integer = 0

            ' NUL characters are removed first because Trim does not remove them.
            Campo = Replace(Campo, Chr(0), "")

            If IsNothing(Campo) = False Then
                Campo = Campo.Trim()
            End If

            If IsNothing(Campo) Then
                Campo = ""
            End If

            '<Adição de espação quando possuir 'tamanho fixo'>
            If TamanhoFixo Then
                StringConverteEFD = "|" + (Strings.Left(Campo.Trim + Space(Tamanho), Tamanho))
                Exit Function
            End If
            '<Adição de espação quando possuir 'tamanho fixo'>

            If Len(Campo) > Tamanho Then
                StringConverteEFD = "|" + Meio(Campo, 1, Tamanho)
                Exit Function
            End If

            If Len(Campo) = Tamanho Or itemObrigado = False Then
                StringConverteEFD = "|" + Campo
            Else
                itemCaracteres = Tamanho - Len(Campo)
                StringConverteEFD = "|" + Campo + Space(itemCaracteres)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Tamanho is text converted with CInt and sets the total digit count. NumDec sets the decimal
    ''' digits, which are part of that count. Example: Campo "12,5", Tamanho 6, comma, obligatory,
    ''' NumDec 2: "0.00" gives "12,50", dropping the comma gives 1250, the mask gives "001250", and
    ''' the comma is put back before the last two digits, giving "|0012,50". Removing "," assumes
    ''' the current culture writes the decimal separator as a comma.
    ''' </summary>
    Private Function NumeroConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, _
                                          ByVal Tamanho As String, ByVal itemVirgula As Boolean, _
                                          Optional ByVal itemObrigado As Boolean = False, _
                                          Optional ByVal NumDec As Integer = 2) As String
        Dim auxiliarTam As String
        Dim auxiliarTamDec As String
        NumeroConverteEFD = ""

        Try
            For x As Integer = 1 To CInt(Tamanho)
                auxiliarTam += "0"
            Next

            For y As Integer = 1 To NumDec
                auxiliarTamDec += "0"
            Next

            ' A value that is only blanks counts as empty here, but the non-obligatory branch
            ' writes Campo unchanged, blanks included.
            If Trim(Campo) = "" Then
                If itemObrigado = False Then
                    NumeroConverteEFD = "|" + Campo
                    Exit Function
                Else

                    If itemVirgula = False Then
                        NumeroConverteEFD = "|" + (C_dblCampo(0).ToString(auxiliarTam))
                    Else
                        ' An empty obligatory field is written as zeros of the full width, with the decimal comma.
                        NumeroConverteEFD = C_dblCampo(Replace(C_dblCampo(0).ToString("0." + auxiliarTamDec), ",", "")).ToString(auxiliarTam)
                        NumeroConverteEFD = ("|" & Strings.Left(NumeroConverteEFD, Len(NumeroConverteEFD) - NumDec) + "," & Strings.Right(NumeroConverteEFD, NumDec))
                    End If
                    Exit Function
                End If
            Else
                If itemObrigado = False Then
                    If itemVirgula = False Then
                        ' Non-obligatory numbers get no zero padding: "0" rounds to a whole number
                        ' and "0." plus NumDec zeros keeps the decimals.
                        NumeroConverteEFD = "|" + C_dblCampo(Campo).ToString("0")
                    Else
                        NumeroConverteEFD = "|" + C_dblCampo(Campo).ToString("0." + auxiliarTamDec)
                    End If
                    Exit Function
                Else

                    If itemVirgula = False Then
                        NumeroConverteEFD = "|" & C_dblCampo(Campo).ToString(auxiliarTam)
                    Else
                        NumeroConverteEFD = C_dblCampo(Replace(C_dblCampo(Campo).ToString("0." + auxiliarTamDec), ",", "")).ToString(auxiliarTam)
                        NumeroConverteEFD = ("|" & Strings.Left(NumeroConverteEFD, Len(NumeroConverteEFD) - NumDec) + "," & Strings.Right(NumeroConverteEFD, NumDec))
                    End If

                End If

            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Blank, "null" and non-date text give "|" or, when obligatory, "|" followed by eight spaces,
    ''' the width of a date. A valid date keeps characters 1–2, 4–5 and the last four, so text in
    ''' dd/MM/yyyy form becomes "|ddMMyyyy". Other layouts accepted by IsDate would be cut at the
    ''' same positions.
    ''' </summary>
    Private Function EpoochConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, _
                                       ByVal itemObrigado As Boolean) As String
        EpoochConverteEFD = ""

        Try
            'Para quando o tamanho final do campo não seja um campo tipo data
            If Campo Is Nothing Or Trim(Campo) = "" Or Trim(Campo) = "null" Then
                If itemObrigado = False Then
                    EpoochConverteEFD = "|"
                Else
                    EpoochConverteEFD = "|" + Space(8)
                End If
                Exit Function
            End If


            If Not IsDate(Campo) Then
                If itemObrigado = False Then
                    EpoochConverteEFD = "|"
                Else
                    EpoochConverteEFD = "|" + Space(8)
                End If

                Exit Function
            Else
                EpoochConverteEFD = "|" & Strings.Left(Campo, 2) + Meio(Campo, 4, 2) + Strings.Right(Campo, 4)

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With ComDesc the item cost is multiplied by (1 − ratio); without it, by the ratio itself.
    ''' Example: ItemCusto "10", RateioCusto "0,1", ComDesc True gives 10 × 0,9 = 9, formatted to
    ''' four decimals. After an exception the result stays "0", from the initial numeric 0.
    ''' </summary>
    Private Function RateioDesconto(ByVal TotalCusto As String, ByVal RateioCusto As String, ByVal ItemCusto As String, Optional ByVal ComDesc As Boolean = True) As String
        RateioDesconto = 0

        Try

            If Not ComDesc Then
                RateioDesconto = FormatNumber(C_moneyCampo(CDbl(ItemCusto) * C_dblCampo(RateioCusto)), 4)
            Else
                RateioDesconto = FormatNumber(C_moneyCampo(CDbl(ItemCusto) * C_dblCampo(1 - C_dblCampo(RateioCusto))), 4)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' In VB, comparing a string to Nothing also matches "", so both null and empty return "".
    ''' </summary>
    Private Function StringClear(ByVal Campo As String, Optional ByVal IE As Boolean = False) As String
        StringClear = ""

        Try
            If Campo = Nothing Then
                StringClear = ""
                Exit Function
            End If

            If Trim(Campo) = "" Then
                StringClear = ""
                Exit Function
            End If

            ' Strips separators, so "ab.1-2" becomes "AB12" after the upper-casing below.
            Campo = Replace(Campo, "/", "")
            Campo = Replace(Campo, "-", "")
            Campo = Replace(Campo, "=", "")
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", "")

            ' With IE set, the words ISENTA and ISENTO are removed after upper-casing, so an
            ' exempt registration like "Isento" cleans to "".
            If Trim(Campo) <> "" And IE = True Then
                Campo = Replace(UCase(Campo), "ISENTA", "")
                Campo = Replace(UCase(Campo), "ISENTO", "")
            End If


            If Campo <> "" Then
                StringClear = UCase(Campo)
            Else
                StringClear = Campo
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The name is quoted through C_strCampo before it goes into the SQL, and the first matching
    ''' row's code is returned. When there is no row, the query fails or an exception is caught, the
    ''' Long result stays at Nothing, which is 0.
    ''' </summary>
    Private Function CodigoMunicipio(ByVal NomeMunicipio) As Long
        CodigoMunicipio = Nothing

        Try
            Dim sqlC As DataSet
            Dim sqlCmd As String

            sqlCmd = "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " + Util.Conversoes.Converters.C_strCampo(NomeMunicipio, False, 1, False)

            If RetornaConsulta(sqlC, Configuracoes.Config.ConexaoDados, sqlCmd, False) Then
                If sqlC.Tables(0).Rows.Count > 0 Then
                    CodigoMunicipio = CLng(sqlC.Tables(0).Rows(0).Item("CODIGO IBGE"))
                    Exit Function
                End If
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

            m_AsyncManager.InvokeAsync(AddressOf Me.gerarPrePisCofins, True)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnMenuMarcarLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarLojas.ItemClick

    End Sub

    Private Sub btnMenuDesmarcarLoja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarLoja.ItemClick

    End Sub

    Private Sub gerarPrePisCofins()

        Try
            'Se a validação dos filtros retornou falso, não continuar o processamento
            If Not ValidarFiltros() Then Exit Sub

            'Captura o periodo  do relatório
            FuncaoPeriodoInicio = txtDataInicio.Text
            FuncaoPeriodoFinall = txtDataFim.Text

            Dim pasta As String
            Dim pastaDestino As String
            Dim qtdLojasSelecionadas As Integer

            'Arquivo temporário e final do SPED
            pasta = "C:\Ms\Misterchefnet\SPED\"

            'Verificar pasta exitem, caso contrário criá-la
            If Not IO.Directory.Exists(pasta) Then
                ' The output folder is fixed and created on demand, so the first run on a machine
                ' works without setup.
                IO.Directory.CreateDirectory(pasta)
            End If

            'Pegar lojas selecionadas
            qtdLojasSelecionadas = 0
            Dim Loja As Integer = 0
            If Licenca_Multilojas = False Then

                Loja = ClasseFuncoesGerais.ConfigLoja
                qtdLojasSelecionadas = 1

            Else

                '<Laço de repetição para descobrir as LOJAS selecionado ao clicar BtnGerarArquivo>
                For I As Integer = 0 To GridView5.DataRowCount - 1
                    ' The check column is read by its display text, so only rows showing "Checked"
                    ' count.
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        ' Loja keeps the last ticked store; this is only used when exactly one is
                        ' ticked, because more than one stops below.
                        Loja = GridView5.GetRowCellDisplayText(I, "Código Loja")
                        qtdLojasSelecionadas = qtdLojasSelecionadas + 1
                    End If
                Next I
                '</Laço de repetição para descobrir as LOJAS selecionado ao clicar BtnGerarArquivo>

            End If

            'Verificar se mais de uma loja foi selecionada
            If qtdLojasSelecionadas > 1 Then
                MessageBox.Show(Me, "Apenas uma loja é permitida nessa tela.", Configuracoes.Config.paf_aplicativo, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If

            If qtdLojasSelecionadas = 0 Then
                MessageBox.Show(Me, "Selecione uma Loja.", Configuracoes.Config.paf_aplicativo, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The period and SPED type "P" are set before PageLoad, and
            ' validaInformacoesDataPerfil runs after it, in that order.
            Dim JanelaDataPAF As New ProcPAF.FRM_Periodo
            If SeVazio(txtDataInicio.Text) = False Then JanelaDataPAF.DataInicial = txtDataInicio.Text
            If SeVazio(txtDataFim.Text) = False Then JanelaDataPAF.DataFinal = txtDataFim.Text
            JanelaDataPAF.itemEFD = False
            JanelaDataPAF.tipoSPED = "P"
            JanelaDataPAF.ComCLS = ComCLS
            JanelaDataPAF.PageLoad()
            JanelaDataPAF.validaInformacoesDataPerfil()

            Dim tela As New ProcPAF.Frm_Vendas_Periodo

            ' Progress handlers are attached before FrmLoad and FrmEFD, so events raised during
            ' loading and generation reach the progress bar.
            AddHandler tela.ProgressSPEDItem, AddressOf Me.ProgressSPEDItem
            AddHandler tela.ProgressSPEDTotal, AddressOf Me.ProgressSPEDTotal
            tela._LojaSelecionada = Loja
            tela._MultiLoja = Licenca_Multilojas
            tela.TransformarServicoEmAcrescimo = False
            tela.FazerRateioDeAcrescimoDesconto = True
            tela.FrmLoad()

            ' Pre_SpedPisCofins and ComCLS are assigned after FrmLoad and before FrmEFD produces
            ' the file.
            tela.Pre_SpedPisCofins = True
            tela.ComCLS = ComCLS

            Dim arquivo As String
            Dim arquivoAuxiliar As String
            Dim arquivoFinal As String
            ' The slashes are removed from the dates, so store 3 with dd/MM/yyyy dates gives
            ' SPED_PREPISCOFINS_LOJA3_ddMMyyyy_ddMMyyyy.txt.
            arquivoAuxiliar = String.Format("SPED_PREPISCOFINS_LOJA{0}_{1}_{2}.txt", Loja, txtDataInicio.Text.Replace("/", ""), txtDataFim.Text.Replace("/", ""))

            '<Aqui o arquivo será gerado>
            arquivo = Path.Combine(pasta, arquivoAuxiliar)
            '<Aqui o arquivo será gerado>

            Dim Sped = New ClasseSpedFiscalFiltros()

            ' Generation is judged only by whether the file exists afterwards; FrmEFD's own
            ' outcome is not inspected.
            tela.FrmEFD(arquivo, Sped, False)

            ' the free name beside the file just written (before it, the name was the file's own)
            arquivoFinal = ComCLS.GetNomeArquivo(arquivo)


            ' The generated file is copied to the name returned by GetNomeArquivo, overwriting any
            ' file there, and the temporary file is deleted. The text box and the message then
            ' show the final name.
            If System.IO.File.Exists(arquivo) Then
                ProgressSPEDTotal("Concluído", 100)
                System.IO.File.Copy(arquivo, arquivoFinal, True)

                'Deletando arquivo anterior
                System.IO.File.Delete(arquivo)

                '<Abaixo o arquivo é exibido na área de contenção do SPED>'
                txtSPED.Text = System.IO.File.ReadAllText(arquivoFinal)

                '<Exibir alrrte ao Termino da Tarefa>'

                MsgBox("O arquivo (" & arquivoFinal & ") foi gerado !", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, Configuracoes.Config.paf_nome)
            Else
                MsgBox("Não foi possível gerar o arquivo (" & arquivo & "), tente novamente mais tarde.", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            ' Unlike the helpers, this call passes True to GravaLogErro and shows no MsgBox of its
            ' own.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps every group of the store grid expanded after the user regroups it, matching the
    ''' ExpandAllGroups call in frmOpen.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click_1(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        gerarPrePisCofins()
    End Sub

    ''' <summary>
    ''' Equal dates are accepted. Text that Convert.ToDateTime cannot parse throws, and the
    ''' exception reaches the catch in gerarPrePisCofins.
    ''' </summary>
    Private Function ValidarFiltros() As Boolean
        If Convert.ToDateTime(txtDataInicio.Text) > Convert.ToDateTime(txtDataFim.Text) Then
            MessageBox.Show(Me, "Data início é maior do que a data fim.", Configuracoes.Config.paf_aplicativo, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' percent is a fraction here: 0,25 moves the bar to 25.
    ''' </summary>
    Public Sub ProgressSPEDItem(ByVal percent As Decimal)
        pbControle.Position = percent * 100
        FrmEvento()
    End Sub

    ''' <summary>
    ''' Unlike ProgressSPEDItem, percent is used as-is, so the final call with 100 fills the bar.
    ''' </summary>
    Public Sub ProgressSPEDTotal(ByVal message As String, ByVal percent As Decimal)
        gbTexto.Text = message
        pbControle.Position = percent
        FrmEvento()
    End Sub

    ''' <summary>
    ''' The menu item runs the same path as the filter button; any exception is caught and dropped.
    ''' </summary>
    Private Sub btnMenuGeraSPEDPrePisCofins_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGeraSPEDPrePisCofins.ItemClick
        Try
            btFiltrar_Click_1(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub
End Class
