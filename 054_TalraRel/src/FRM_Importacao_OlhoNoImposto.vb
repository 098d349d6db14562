Imports System.Data
Imports System.Data.SqlClient

Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
Imports System.Threading
Imports System.IO

Imports FuncoesDados

Public Class FRM_Importacao_OlhoNoImposto

    Private Sub FRM_Importacao_Produtos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Visible = True
            Executar()
            Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Executar()

        Try

            pBar.Minimum = 1
            pBar.Maximum = 100

            pBar.Value = 2

            Dim fullArq As String
            Dim scripts As String

            Dim cArqs As String = "ftp://www.vendor.example"
            Dim cData As String = ""

            Dim newVersao As String = "1.1.A"
            Dim cVersao As String = ""

            lblProgresso.Visible = True
            lblProgresso.Text = "Aguarde, Comparando Versões..."
            pBar.Value = 25

            Application.DoEvents()

            Dim oFT As New IntegracaoSocioTorcedor.FTP(cArqs, "FTP_USER", "FTP_PASSWORD")
            Dim s As List(Of String) = oFT.directoryListSimple("OlhoNoImposto").ToList

            cVersao = s.LastOrDefault

            If String.IsNullOrEmpty(cVersao) Then
                Throw New Exception("Não foi possível encontrar os arquivos no site.")
            End If

            Dim dts As DataTable = ComCLS.GetDataTable(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, "SELECT TOP 1 ISNULL([Versao], '1.1.A') AS Versao, CONVERT(VARCHAR, [VigenciaFim], 103) AS DataFim FROM [OlhoNoImpostoNova]", True)

            If Not dts Is Nothing Then

                If dts.Rows.Count > 0 Then

                    newVersao = dts.Rows(0).Item(0).ToString
                    cData = dts.Rows(0).Item(1).ToString

                End If

            End If

            If CompararVersao(cVersao, newVersao) <= 0 Then
                MessageBox.Show(Me, "Alíquotas de impostos atualizados, validade até " + cData + ". Realizar atualização após esta data.", ClassesMisterChefNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            lblProgresso.Text = "Aguarde, Baixando Arquivo..."

            pBar.Value = 50

            Application.DoEvents()

            fullArq = String.Format("c:\ms\Misterchefnet\Dados\TabelaIBPTax{0}{1}.sql", ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper(), cVersao)
            scripts = String.Format("/OlhoNoImposto/{0}/Scripts/TabelaIBPTax{1}{0}.sql", cVersao, ClassesMisterChefNet.Configuracoes.Config.ConfigEstado.ToUpper())

            oFT.download(scripts, fullArq)

            lblProgresso.Text = "Aguarde, Executando os Scripts..."

            pBar.Value = 75

            Application.DoEvents()

            Dim _cSQL As String = File.ReadAllText(fullArq, System.Text.Encoding.GetEncoding("ISO-8859-1"))

            Using cn As New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal)

            Dim serverConnection As New ServerConnection(cn)

            cn.Open()

            Dim server As New Server(serverConnection)
            server.ConnectionContext.ExecuteNonQuery(_cSQL)

            End Using

            lblProgresso.Text = "Aguarde, Apagando Arquivos Temporários..."

            pBar.Value = 100

            Application.DoEvents()

            If File.Exists(fullArq) Then
                File.Delete(fullArq)
            End If

            Thread.Sleep(300)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Sub

    Private Function CompararVersao(ByVal versaoA As String, ByVal versaoB As String) As Integer
        Dim partesA() As String = versaoA.Split("."c)
        Dim partesB() As String = versaoB.Split("."c)
        For i As Integer = 0 To Math.Max(partesA.Length, partesB.Length) - 1
            Dim parteA As String = If(i < partesA.Length, partesA(i), "")
            Dim parteB As String = If(i < partesB.Length, partesB(i), "")
            Dim numeroA, numeroB As Integer
            Dim comparacao As Integer
            If Integer.TryParse(parteA, numeroA) AndAlso Integer.TryParse(parteB, numeroB) Then
                comparacao = numeroA.CompareTo(numeroB)
            Else
                comparacao = String.Compare(parteA, parteB, StringComparison.Ordinal)
            End If
            If comparacao <> 0 Then Return comparacao
        Next
        Return 0
    End Function

End Class
