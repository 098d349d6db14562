' Loads one printer's settings for the selected terminal from an INI file into the form's
' controls. It also fills the form's combo boxes from fixed lists or from a database query, and
' saves an image file into a printer's database row. Both INI reads and model lookups depend on
' CbImpressoraSelecionada and cbTerminal. ComandoPreencheIMP records the model combos'
' SelectedIndex after setting their Text, so that index matches the INI value only when
' CarregaBoxIMP has already filled those combos. Most loaders swallow exceptions silently, while
' the INI read, query and image save show and log them.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet

Partial Public Class FRM_Configuracoes_Terminais
    Inherits System.Windows.Forms.Form

    '@ Compatibilidade de Associação.

    Private Sub ComandoPreencheIMP()
        Try
            ' Every key lives in an INI section built from the printer and terminal, e.g. printer
            ' "COZINHA" on terminal "1" reads section "IMPRESSORA COZINHA TERMINAL 1". An empty
            ' default leaves the control blank when the key is absent.
            Me.CbPadraoComputador.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Maquina", "", ConfigIniPadrao)
            Me.CbPadraoPorta.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Porta", "", ConfigIniPadrao)
            Me.CbPadraoImpressora.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Modelo", "", ConfigIniPadrao)
            Me.cbPadraoTentativas.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Tentativas", "", ConfigIniPadrao)
            Me.txtIP.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "IP", "", ConfigIniPadrao)

            ' "Corte" defaults to empty, so a missing key shows "Não"; only the exact text "1"
            ' gives "Sim".
            If Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Corte", "", ConfigIniPadrao) = "1" Then
                Me.cbPadraoCorte.Text = "Sim"
            Else
                Me.cbPadraoCorte.Text = "Não"
            End If

            ' Unlike "Corte", "Checar Porta" defaults to "1", so a missing key shows "Sim".
            If Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Checar Porta", "1", ConfigIniPadrao) = "1" Then
                Me.cbPadraoChecagem.Text = "Sim"
            Else
                Me.cbPadraoChecagem.Text = "Não"
            End If

            ' The advance value is copied as text, with "0" when the key is absent.
            Me.cbPadraoAvanco.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Avanco", "0", ConfigIniPadrao)

            ' A missing "Auxiliar" key counts as "1" and leaves the auxiliary box checked.
            If Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Auxiliar", "1", ConfigIniPadrao) = "1" Then
                Me.chkAuxiliar.Checked = True
            Else
                Me.chkAuxiliar.Checked = False
            End If

            Me.CbAuxiliarComputador.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "MaquinaAux", "", ConfigIniPadrao)
            Me.CbAuxiliarPorta.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "PortaAux", "", ConfigIniPadrao)
            Me.CbAuxiliarImpressora.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "ModeloAux", "", ConfigIniPadrao)


            ' When no production point name is stored, the printer's own name from
            ' CbImpressoraSelecionada is shown instead.
            Me.TxtNomePontoProducao.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "NomePontoProducao", CbImpressoraSelecionada.Text, ConfigIniPadrao)
            Me.txtIPAux.Text = Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "IPAux", "", ConfigIniPadrao)

            ' "Expandido" also defaults to "1", so the box is checked unless the file stores
            ' another value.
            If Config.LeDadoArquivoIni("IMPRESSORA " + CbImpressoraSelecionada.Text + " TERMINAL " + cbTerminal.Text, "Expandido", "1", ConfigIniPadrao) = "1" Then
                Me.chkExpandido.Checked = True
            Else
                Me.chkExpandido.Checked = False
            End If

            ' These indexes are taken only after the model text is set, so they hold the model
            ' just loaded from the INI file.
            ModeloPadraoAnterior = CbPadraoImpressora.SelectedIndex
            ModeloAuxiliarAnterior = CbAuxiliarImpressora.SelectedIndex
            ' Called once with True and once with False as the first argument, after every field
            ' is loaded.
            Ajusta_impressora_ETH(True, False)
            Ajusta_impressora_ETH(False, False)

        Catch ex As Exception
            ' Any failure stops loading, so later fields keep their previous values; the message
            ' is shown and also logged.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the advance combo with the Int16 numbers 1 to 20 and selects the first; errors are
    ''' ignored.
    ''' </summary>
    Private Sub CarregaBoxAVC()
        Try
            Dim Lista As New ArrayList
            For i As Int16 = 1 To 20
                Lista.Add(i)
            Next
            PreencheCombo(cbPadraoAvanco, 0, Lista)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same 1 to 20 list as the advance combo, bound to the attempts combo.
    ''' </summary>
    Private Sub CarregaBoxTTV()
        Try
            Dim Lista As New ArrayList
            For i As Int16 = 1 To 20
                Lista.Add(i)
            Next
            PreencheCombo(cbPadraoTentativas, 0, Lista)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Four fixed operation names; index 0 selects "VENDA".
    ''' </summary>
    Private Sub CarregaBoxOPR()
        Try
            Dim Lista As New ArrayList
            Lista.Add("VENDA")
            Lista.Add("SAIDA PORTARIA")
            Lista.Add("SAIDA ENTREGADORES")
            Lista.Add("CONSULTA DE PRECOS")
            PreencheCombo(cbOperacao, 0, Lista)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Channel counts are bound as strings "0", "8" and "16", with "0" selected.
    ''' </summary>
    Private Sub CarregaBoxCHN()
        Try
            Dim Lista As New ArrayList
            Lista.Add("0")
            Lista.Add("8")
            Lista.Add("16")
            PreencheCombo(cbCanais, 0, Lista)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both model combos bind to the same query result, showing "Modelo Impressora" and holding
    ''' "Código Impressora" as the value. PreencheComboBox handles its own errors, so this Catch is
    ''' rarely reached.
    ''' </summary>
    Private Sub CarregaBoxIMP()
        Try
            PreencheComboBox(CbPadraoImpressora, "Execute Impressoras_Select 0", "Modelo Impressora", "Código Impressora")
            PreencheComboBox(CbAuxiliarImpressora, "Execute Impressoras_Select 0", "Modelo Impressora", "Código Impressora")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The main port list has 12 COM, 9 LPT, ETH and USB (23 items). The auxiliary list has 12 COM,
    ''' 4 LPT, ETH and USB (18 items). The collector port list holds the numbers 1 to 12.
    ''' </summary>
    Private Sub CarregaBoxPRT()
        Try
            Dim Lista As New ArrayList
            For i As Int16 = 1 To 12
                Lista.Add("COM" + CStr(i))
            Next
            For i As Int16 = 1 To 9
                Lista.Add("LPT" + CStr(i))
            Next
            Lista.Add("ETH")
            Lista.Add("USB")
            PreencheCombo(CbPadraoPorta, 0, Lista)

            Dim ListaAux As New ArrayList
            For i As Int16 = 1 To 12
                ListaAux.Add("COM" + CStr(i))
            Next
            For i As Int16 = 1 To 4
                ListaAux.Add("LPT" + CStr(i))
            Next
            ListaAux.Add("ETH")
            ListaAux.Add("USB")
            PreencheCombo(CbAuxiliarPorta, 0, ListaAux)

            Dim ListaPortaColleter As New ArrayList
            For i As Int16 = 1 To 12
                ListaPortaColleter.Add(i)
            Next
            PreencheCombo(cbPortaColleter, 0, ListaPortaColleter)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works late-bound on Object, so any control with Items, DataSource and SelectedIndex fits.
    ''' Indice is applied only when binding produced items, and any failure is ignored.
    ''' </summary>
    Private Sub PreencheCombo(ByVal Controle As Object, ByVal Indice As Integer, ByVal Lista As ArrayList)
        Try
            Controle.Items.Clear()
            Controle.DataSource = Lista
            If Controle.Items.Count > 0 Then
                Controle.SelectedIndex = Indice
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query through Modulo.ComCLS.RetornaDataSet on Config.ConexaoDados and binds its
    ''' first table. It returns True only when binding and both member names were set; on error it
    ''' shows and logs the message and returns False.
    ''' </summary>
    Public Function PreencheComboBox(ByVal Controle As Object, ByVal Selecao As String, ByVal ChaveGeralDisplay As String, ByVal ChaveGeralValor As String) As Boolean
        PreencheComboBox = False
        Try
            Controle.DataSource = Modulo.ComCLS.RetornaDataSet(Config.ConexaoDados, Selecao, False, True).Tables(0)
            Controle.DisplayMember = ChaveGeralDisplay
            Controle.ValueMember = ChaveGeralValor
            PreencheComboBox = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' InputBox returns an empty string on cancel, so nothing is saved then. The selected value of
    ''' the default model combo, its printer code, is passed as the Integer key.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim Imagem As String = InputBox("Caminho da foto", "Foto", "")
            If Not Imagem = "" Then
                SalvaImagemImpressora(Imagem, CbPadraoImpressora.SelectedValue)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the whole file into memory and writes it to the Foto column of the row whose code
    ''' matches. Returns True only after the update runs.
    ''' </summary>
    Private Function SalvaImagemImpressora(ByVal Imagem As String, ByVal Impressora As Integer) As Boolean
        SalvaImagemImpressora = False
        Try
            Dim arquivoFoto As System.IO.FileStream
            arquivoFoto = New System.IO.FileStream(Imagem, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
            Dim arquivoLeitor As System.IO.StreamReader = New System.IO.StreamReader(arquivoFoto)

            Dim SqlComm As SqlCommand
            Dim sqlConn As SqlConnection

            sqlConn = New SqlConnection(Config.ConexaoDados)
            SqlComm = New SqlCommand("Update ImpressorasCodigos set Foto=@Foto Where [Código Impressora]=@Codigo", sqlConn)
            '@ Armazena os dados binários da foto em um array de bytes
            Dim dadosBinariosFoto() As Byte
            ' ReDim takes an upper bound, so Length - 1 gives exactly Length bytes, e.g. a
            ' 1024-byte file gives bounds 0 to 1023.
            ReDim dadosBinariosFoto(arquivoFoto.Length - 1)
            '@ Lê os dados binários da foto no array de bytes
            arquivoFoto.Read(dadosBinariosFoto, 0, arquivoFoto.Length)
            arquivoFoto.Close()

            ' The integer code is sent as a VarChar parameter of size 255.
            SqlComm.Parameters.Add("@Codigo", SqlDbType.VarChar, 255).Value = Impressora

            ' The Binary parameter size equals the array length, so the whole file content is
            ' sent.
            SqlComm.Parameters.Add("@Foto", SqlDbType.Binary, dadosBinariosFoto.Length).Value = dadosBinariosFoto

            ' The connection is opened only for this single update and closed right after it.
            SqlComm.Connection.Open()
            SqlComm.ExecuteNonQuery()
            SqlComm.Connection.Close()
            SalvaImagemImpressora = True

        Catch ex As Exception
            ' On any failure, such as a missing file or a SQL error, the message is shown and
            ' logged, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
