' Prepares the order-ticket folder tree under C:\Ms\Comandas, fills the form's combos from fixed
' lists and database queries, then copies the saved settings from rf.ini and from a per-sector ini
' file into the controls. The Load handler runs FormLoad and closes the form when it returns
' False. FormLoad depends on call order: the combo loaders run before ComandoPreencheIMP, because
' that routine builds its file and section names from cbSetor.SelectedValue and
' CbImpressoraSelecionada.Text. CarregaBoxCPU also sets the shared redeConfig connection string. A
' printer image can be stored in the database from a picture file, and the save button hands off
' to ConfiguracaoUpdateBD.
Imports System.Data.SqlClient

Imports System.IO
Imports DevExpress.XtraEditors

Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports Util
Imports Util.Texto
Partial Public Class FRM_Configuracoes_Comandas
    Inherits System.Windows.Forms.Form


#Region "Procedure"

    ''' <summary>
    ''' Registers the skin assembly before any other work, then runs FormLoad. A False result closes
    ''' the form, and the empty Catch swallows any exception raised on the way.
    ''' </summary>
    Private Sub FRM_Configuracoes_Comandas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            If Not Me.FormLoad Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step reaches the end. Any exception shows its message, returns
    ''' the initial False, and the Finally block always restores the cursor.
    ''' </summary>
    Private Function FormLoad() As Boolean

        FormLoad = False

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait cursor paint before the slower folder, share and database work starts.
            Application.DoEvents()
            ' Each folder is checked on its own, so a partly created tree is completed. The
            ' Setores subfolder holds the SetorN.ini files that ComandoPreencheIMP reads.
            If Not Directory.Exists("C:\Ms\Comandas") Then
                Directory.CreateDirectory("C:\Ms\Comandas")
            End If

            If Not Directory.Exists("C:\Ms\Comandas\Resp") Then
                Directory.CreateDirectory("C:\Ms\Comandas\Resp")
            End If

            If Not Directory.Exists("C:\Ms\Comandas\Setores") Then
                Directory.CreateDirectory("C:\Ms\Comandas\Setores")
            End If

            'Compartilha as Pastas;
            ComCLS.CompartilhaPath("C:\Ms\Comandas", "Comandas")

            'Cria o arquivo com o range de Numeros para o Setor Funcionar;
            ComCLS.GerarRFINI()

            'Pega Valores para os BOXs;

            CarregaBoxPRT()
            ' The sector, model and port lists must be filled before ComandoPreencheIMP runs,
            ' since setting Text on these combos picks from their items.
            CarregaBoxSTR()
            CarregaBoxCPU()
            CarregaBoxIMP()
            CarregaBoxAVC()
            CarregaBoxTTV()

            'Exibe no forms as configuracoes;
            Me.CbNome.Visible = True
            Me.lblTopo.Text = "Computador:"

            ' Reads the general settings from rf.ini. It also needs cbPortaX64, which
            ' CarregaBoxPRT has already filled.
            ComandoPreencheX64()
            lblComputador.Text = ConsultaNomePC()
            lblDominio.Text = ComCLS.NomeGrupoDominio
            lblIP.Text = IPComputador()


            ' The selected text becomes part of the ini section name. For example, a text of 1
            ' reads the section "IMPRESSORA 1".
            Me.CbImpressoraSelecionada.SelectedIndex = 0
            ComandoPreencheIMP()

            ' Guarded because the sector query may return no rows.
            If cbSetor.Items.Count > 0 Then cbSetor.SelectedIndex = 0

            ' The model names read from the sector file go through Texto.banco and
            ' CarregaImpressora to produce the images for the main and auxiliary printers.
            Me.PictureBox2.Image = CarregaImpressora(Texto.banco(CbPadraoImpressora.Text))
            Me.PictureBox3.Image = CarregaImpressora(Texto.banco(CbAuxiliarImpressora.Text))

            LimpaeFoco(cbSetor)
            tbControl.SelectedTabPageIndex = 0
            FormLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Function
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Regenerates RF.ini when it is missing, then fills cbSetor with the 32 numbers 0 to 31 and
    ''' selects the first one.
    ''' </summary>
    Private Sub CarregaTerminaisINICIO()

        Try
            If IO.File.Exists("C:\Ms\Misterchefnet\RF.ini") = False Then
                ComCLS.GerarRFINI()
            End If

            Dim Arraylist As New ArrayList

            With Arraylist
                For I As Short = 0 To 31
                    .Add(I)
                Next
            End With
            PreencheCombo(cbSetor, 0, Arraylist)

            cbSetor.SelectedIndex = 0

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the sectors ordered by name, showing Setor and using Código Setor as the value. That
    ''' value later forms the sector file name.
    ''' </summary>
    Private Sub CarregaBoxSTR()
        Try
            PreencheComboBox(cbSetor, "Select [Código Setor], Setor from [Setores de Impressão RF] Order by Setor", "Setor", "Código Setor")

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each combo is bound to the result of its own CarregaDominioPC call. Binding one list object
    ''' to several combos on the same form would make them share one current position.
    ''' </summary>
    Private Sub CarregaBoxCPU()
        Try
            'Cria array list e pega a lista de pcs salvas;
            Dim Arraylist As New ArrayList
            Dim ArraylistAUX As New ArrayList

            Arraylist = ComCLS.CarregaDominioPC
            Dim ArraylistPadrao As New ArrayList
            ArraylistPadrao = ComCLS.CarregaDominioPC

            ArraylistAUX = ComCLS.CarregaDominioPC
            PreencheCombo(Me.CbNome, 0, Arraylist)
            PreencheCombo(Me.CbPadraoComputador, 0, ArraylistPadrao)
            PreencheCombo(Me.CbAuxiliarComputador, 0, ArraylistAUX)

            ' Falls back to the local machine name when the domain list is empty, so CbNome always
            ' has at least one entry.
            If CbNome.Items.Count = 0 Then
                Dim ArraylistLocal As New ArrayList
                With ArraylistLocal

                    .Add(ConsultaNomePC)

                End With
                CbNome.DataSource = ArraylistLocal
            End If


            ' Selects this computer and builds redeConfig from the instance that TestarInstancia
            ' returns for it. Pooling=false makes each open create a new physical connection.
            If CbNome.Items.Count <> 0 Then
                CbNome.Text = ConsultaNomePC()
                redeConfig = "data source=" & TestarInstancia(InstanciaDadosLocal, CbNome.Text) & ";database=" & BancoDadosLocal & "; UID=" & UsuarioDadosLocal & "; pwd=" & SenhaDadosLocal & ";Pooling = false;"
            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Windows paths ignore case, so this is the same RF.ini checked in CarregaTerminaisINICIO.
    ''' </summary>
    Private Sub ComandoPreencheX64()
        Dim arquivo As String
        arquivo = "c:\ms\misterchefnet\rf.ini"

        Try
            'Pega as Portas que estavam configuradas pelo arquivo de Inicio; 
            'Busca os 2500
            cbPortaX64.Text = LeDadoArquivoIni("CONFIGURACOES GERAIS", "Serial", "1", arquivo)
            txtLicenca.Text = LeDadoArquivoIni("CONFIGURACOES GERAIS", "Licenca", "30000", arquivo)
            txtRFInicial.Text = LeDadoArquivoIni("CONFIGURACOES GERAIS", "RF Inicial", "1", arquivo)
            txtRFFinal.Text = LeDadoArquivoIni("CONFIGURACOES GERAIS", "RF Final", Licenca_RF, arquivo)

            ' Only the exact text "1" checks the box; a missing key, "0" or any other text leaves
            ' it unchecked.
            If LeDadoArquivoIni("CONFIGURACOES GERAIS", "2500", "0", arquivo) = "1" Then
                chk2500.Checked = True
            Else
                chk2500.Checked = False
            End If

            If LeDadoArquivoIni("CONFIGURACOES GERAIS", "CONFERENCIA", "0", arquivo) = "1" Then
                chkConferencia.Checked = True
            Else
                chkConferencia.Checked = False
            End If

            cbVenda.Text = LeDadoArquivoIni("CONFIGURACOES GERAIS", "Venda", "MESA", arquivo)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Has no Try block, so a failure here reaches the Catch in FormLoad. For example, a sector
    ''' value of 3 reads C:\Ms\Comandas\Setores\Setor3.ini.
    ''' </summary>
    Private Sub ComandoPreencheIMP()
        Dim ArquivoIMP As String
        ArquivoIMP = "C:\Ms\Comandas\Setores\Setor" & cbSetor.SelectedValue & ".ini"

        Me.CbPadraoComputador.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Maquina", "", ArquivoIMP)
        Me.CbPadraoPorta.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Porta", "", ArquivoIMP)
        Me.CbPadraoImpressora.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Modelo", "", ArquivoIMP)
        Me.cbPadraoTentativas.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Tentativas", "", ArquivoIMP)
        Me.txtIP.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "IP", "", ArquivoIMP)

        ' The defaults differ per key. A missing Corte gives "Não", while a missing Checar Porta
        ' gives "Sim".
        If LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Corte", "", ArquivoIMP) = "1" Then
            Me.cbPadraoCorte.Text = "Sim"
        Else
            Me.cbPadraoCorte.Text = "Não"
        End If

        If LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Checar Porta", "1", ArquivoIMP) = "1" Then
            Me.cbPadraoChecagem.Text = "Sim"
        Else
            Me.cbPadraoChecagem.Text = "Não"
        End If

        Me.cbPadraoAvanco.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Avanco", "0", ArquivoIMP)

        'Segunda Impressora;
        If LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Auxiliar", "1", ArquivoIMP) = "1" Then
            Me.chkAuxiliar.Checked = True
        Else
            Me.chkAuxiliar.Checked = False
        End If
        Me.CbAuxiliarComputador.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "MaquinaAux", "", ArquivoIMP)
        Me.CbAuxiliarPorta.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "PortaAux", "", ArquivoIMP)
        Me.CbAuxiliarImpressora.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "ModeloAux", "", ArquivoIMP)
        ' When the key is absent, the production point name defaults to the printer selection
        ' text.
        TxtNomePontoProducao.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, ArquivoIMP)
        Me.txtIPAux.Text = LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "IPAux", "", ArquivoIMP)
        If LeDadoArquivoIni("IMPRESSORA " & CbImpressoraSelecionada.Text, "Expandido", "1", ArquivoIMP) = "1" Then
            Me.chkExpandido.Checked = True
        Else
            Me.chkExpandido.Checked = False
        End If

        ' Setting Text on these combos picks the matching item, so the stored indices follow the
        ' models just read from the file.
        Me.ModeloPadraoAnterior = Me.CbPadraoImpressora.SelectedIndex
        Me.ModeloAuxiliarAnterior = Me.CbAuxiliarImpressora.SelectedIndex

        'Carrega Estados Iniciais

        Ajusta_impressora_ETH(True)
        ' Called once with True and once with False so both settings are applied after loading.
        Ajusta_impressora_ETH(False)

    End Sub
    ''' <summary>
    ''' Offers feed values 1 to 20 and selects the first.
    ''' </summary>
    Private Sub CarregaBoxAVC()
        Try
            Dim Arraylist As New ArrayList
            With Arraylist
                For I As Short = 1 To 20
                    .Add(I)
                Next
            End With
            PreencheCombo(Me.cbPadraoAvanco, 0, Arraylist)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Offers retry counts 1 to 20 and selects the first.
    ''' </summary>
    Private Sub CarregaBoxTTV()
        Try
            Dim Arraylist As New ArrayList
            With Arraylist
                For I As Short = 1 To 20
                    .Add(I)
                Next
            End With
            PreencheCombo(Me.cbPadraoTentativas, 0, Arraylist)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both model combos run the same stored procedure, so each gets its own table to bind to.
    ''' </summary>
    Private Sub CarregaBoxIMP()
        Try
            PreencheComboBox(Me.CbPadraoImpressora, "Execute Impressoras_Select 0", "Modelo Impressora", "Código Impressora")
            PreencheComboBox(Me.CbAuxiliarImpressora, "Execute Impressoras_Select 0", "Modelo Impressora", "Código Impressora")

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The main port list holds COM1 to COM12, LPT1 to LPT9, ETH and USB (23 entries). The
    ''' auxiliary list stops at LPT4 (18 entries).
    ''' </summary>
    Private Sub CarregaBoxPRT()

        Try
            Dim Arraylist As New ArrayList
            Dim arraylistr As New ArrayList

            With Arraylist
                For I As Short = 1 To 12
                    .Add("COM" & I)
                Next
                For I As Short = 1 To 9
                    .Add("LPT" & I)
                Next
            End With
            Arraylist.Add("ETH")
            Arraylist.Add("USB")
            PreencheCombo(Me.CbPadraoPorta, 0, Arraylist)

            With arraylistr
                For I As Short = 1 To 12
                    .Add("COM" & I)
                Next
                For I As Short = 1 To 4
                    .Add("LPT" & I)
                Next
            End With

            arraylistr.Add("ETH")
            arraylistr.Add("USB")
            PreencheCombo(Me.CbAuxiliarPorta, 0, arraylistr)

            ' Plain numbers 1 to 12 for the RF serial port, matching the "1" default read in
            ' ComandoPreencheX64.
            Dim Arraylistr64 As New ArrayList

            With Arraylistr64
                For I As Short = 1 To 12
                    .Add(I)
                Next
            End With
            PreencheCombo(Me.cbPortaX64, 0, Arraylistr64)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Controle is typed as Object, so these member calls are resolved at run time. Index Indice is
    ''' set only when the bound list has items.
    ''' </summary>
    Private Sub PreencheCombo(ByVal Controle As Object, ByVal Indice As Integer, ByVal Lista As ArrayList)

        Controle.Items.Clear()
        Controle.DataSource = Lista

        If Controle.Items.Count > 0 Then Controle.SelectedIndex = Indice
    End Sub
    ''' <summary>
    ''' Binds the first table of the returned DataSet. Returns False on any failure, leaving the
    ''' previous binding in place.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As Object, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean
        Try

            Controle.DataSource = ComCLS.RetornaDataSet(ConexaoDados, Selecao).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            PreencheComboBox = False
        End Try
    End Function


#End Region

#Region "Logo"
    ''' <summary>
    ''' A cancelled or empty InputBox returns "", so nothing is saved. The image is stored for the
    ''' model selected in the main printer combo.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Caminho As String
        Caminho = InputBox("Caminho da foto", "Foto")
        If Caminho <> "" Then
            SalvaImagemImpressora(Caminho, CbPadraoImpressora.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file into a byte array sized from FS.Length and writes it in a single
    ''' UPDATE. Returns True only after the command runs, and the Using block closes the connection.
    ''' </summary>
    Private Function SalvaImagemImpressora(ByVal CaminhoImagem As String, ByVal CodigoImpressora As Integer) As Boolean

        SalvaImagemImpressora = False

        Try
            Dim FS As New FileStream(CaminhoImagem, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
            Dim SR As System.IO.StreamReader = New StreamReader(FS)
            Dim cn As New SqlConnection(Config.ConexaoDados)
            Dim cm As New SqlCommand("Update ImpressorasCodigos set Foto=@Foto Where [Código Impressora]=@Codigo", cn)
            Dim ImageData((FS.Length) - 1) As Byte
            FS.Read(ImageData, 0, FS.Length)
            cm.Parameters.Add("@Codigo", SqlDbType.VarChar, 255).Value = CodigoImpressora
            cm.Parameters.Add("@Foto", SqlDbType.Binary, FS.Length).Value = ImageData
            SR.Close()
            Using cn
                cm.Connection.Open()
                cm.ExecuteNonQuery()
            End Using
            SalvaImagemImpressora = True

        Catch ex As Exception
            MontaMsgErro(ex.Message)
            MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "Gravar"
    ''' <summary>
    ''' Saving is delegated to ConfiguracaoUpdateBD, and any exception from it is swallowed here.
    ''' </summary>
    Private Sub PBMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ConfiguracaoUpdateBD()
        Catch ex As Exception
        End Try

    End Sub
#End Region

End Class
