' Downloads an electronic invoice XML by access key and saves it to disk, reporting the saved path
' back to the caller. Load obtains the web-service communicator, and Abort is returned if none
' exists. Pressing Enter in the key box runs the download. The download reads the store's CNPJ and
' IBGE state code from the database, sends them with the key, and writes the returned XML to a
' fixed folder. It then ends the dialog with OK and CaminhoXML set. Escape ends it with Cancel.
Imports EmissorEletronico
Imports EmissorEletronico.Common.Evento
Imports EmissorEletronico.NFeCommunicator
Imports RenroNex.Extensions
Imports RenroNex
Imports System.IO
Imports System.ServiceModel
Imports ClassesDraveDex.Configuracoes
Public Class FRM_Download_NFe

    ''' <summary>
    ''' Set once in carregarDadosIniciais. baixarNFe calls it without a null check.
    ''' </summary>
    Private m_comm As NFeWSCommunicator
    ''' <summary>
    ''' Holds the full path of the saved XML. It is assigned only on a successful download, so it is
    ''' meaningful only after an OK result.
    ''' </summary>
    Property CaminhoXML As String

    Private Sub FRM_Download_NFe_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        carregarDadosIniciais()
    End Sub

    Private Sub FRM_Download_NFe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub txtChaveAcesso_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtChaveAcesso.KeyDown
        If e.KeyCode = Keys.Enter Then
            baixarNFe()
        End If
    End Sub

    Private Sub carregarDadosIniciais()

        m_comm = FuncoesDados.ObterNFeWSCommunicator()
        If m_comm Is Nothing Then
            ' Abort lets the caller tell "no communicator available" apart from a user Cancel.
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        End If

    End Sub

    Private Sub baixarNFe()

        Try

            Dim chaveAcesso As String = txtChaveAcesso.Text.ExtractNumber()

            ' An access key has 44 digits, and only the result of ExtractNumber is measured. A
            ' shorter result stops here. A longer one still passes this check.
            If chaveAcesso.Length < 44 Then
                MessageBox.Show("Chave de acesso inválida.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            '=============================================================================================================
            Dim caminhostringConnection As String = Config.ConexaoDados

            ' An offline terminal reads the store data through the local connection instead.
            If FuncoesDados.ComCLS.TerminalOffLine = True Then
                caminhostringConnection = Config.ConexaoDadosLocal
            End If

            Dim Campos1 As String = "p_Obter_Loja_Por_ID " & Util.Numero.banco(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, False)

            ' The two named columns are CNPJ and IBGE Estado. Their values come back in Retorno1
            ' and Retorno2 in that order, which the DTO below depends on.
            If FuncoesDados.ComCLS.CampoOptional(caminhostringConnection, Campos1, False, False, "CNPJ", _
                                               "IBGE Estado", _
                                               "", "", "", "", "", "", "", "", "", _
                                               "", "", "", "", "", "", "", "", _
                                               "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                               "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                                               "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                MessageBox.Show("Erro ao recuperar informações da loja.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            '=============================================================================================================

            Dim baixar As New DownloadNFeDTO() With {.ChaveAcesso = chaveAcesso,
                                                     .CNPJ = FuncoesDados.ComCLS.Retorno1,
                                                     .CodigoIBGEUF = FuncoesDados.ComCLS.Retorno2.ToInt()}

            Dim retorno As RetornoDownload = m_comm.DownloadNFe(baixar)

            ' There are two failure shapes. When NFeDownload is absent, the top-level status is
            ' shown. When NFeDownload is present but has no Nota, its own status is shown.
            If retorno.NFeDownload Is Nothing OrElse retorno.NFeDownload.Nota Is Nothing Then

                Dim msg As String

                If retorno.NFeDownload IsNot Nothing Then
                    msg = retorno.NFeDownload.DescricaoStatus
                Else
                    msg = retorno.DescricaoStatus
                End If

                MessageBox.Show(msg, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return
            Else
                Dim folder As String = "C:\Ms\Dravedex\NFe\Download"

                If Not Directory.Exists(folder) Then
                    Directory.CreateDirectory(folder)
                End If

                ' The file is named after the key in the response, for example "<44 digits>.XML"
                ' inside the folder.
                Me.CaminhoXML = Path.Combine(folder, String.Format("{0}.XML", retorno.NFeDownload.ChaveAcesso))

                retorno.NFeDownload.Nota.Save(Me.CaminhoXML)
            End If

            ' This is reached only after the XML was saved, because the failure branch returns
            ' first.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As EndpointNotFoundException

            ' WCF raises this when the service endpoint cannot be reached. The form stays open so
            ' the user can retry.
            MessageBox.Show("Não existe conexão com internet ou site da sefaz fora do ar.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception

            ' Any other error is logged, and DialogResult stays unchanged, so the dialog remains
            ' open.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)

        End Try

    End Sub

End Class
