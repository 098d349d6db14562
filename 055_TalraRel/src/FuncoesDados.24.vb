' Collects the user-interface entry points for PAF-ECF reports, register export and import,
' period, ECF and invoice-number selection, payment, table viewing, analysis reports, cashier
' opening, media types and delivery fees. Most functions open a modal form and return True once it
' closes. Some instead judge success by shared state the form leaves behind: FuncaoPeriodoInicio,
' UsarCLS.Retorno1, UsarCLS.NumeroBNF or dsMultiploPgto. The ECF report routines ask for
' confirmation and then pass UsarCLS configuration values to UsarECF. Every procedure catches its
' own exceptions and shows or logs them through MsgBox or UsarCLS.MontaMsgErro and MontaInsertErro
' rather than passing them to the caller.
Imports System
Imports Microsoft
Imports Microsoft.VisualBasic
Imports ClassesSelleRioNet
Imports Controles
Imports Util

Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Imports System.Threading
Imports System.Management
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Web.Mail
Imports System.Web.Mail.MailMessage
Imports System.Collections

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization.Formatters.Soap
Imports Stimulsoft.Report

Imports NITGEN.SDK.NBioBSP

Partial Module FuncoesDados

#Region "Variáveis do Menu"

#End Region

#Region "Variáveis Utilizadas"

#End Region

#Region "PAF - Variaveis Publicas"

#End Region

#Region "ECF - Relatórios em Aberto"
    ''' <summary>
    ''' Does nothing unless UsarCLS.UsandoECF is True. No return value is ever assigned, so callers
    ''' learn the outcome only through the messages shown.
    ''' </summary>
    Public Function RelatorioMovimentoAbertoECF(ByVal Controle)

        Try
            If UsarCLS.UsandoECF = True Then
                ' Style 36 is Yes/No buttons with a question icon, and 6 is the Yes result.
                ' Answering No resets Controle through LimpaeFoco and leaves before anything is
                ' printed.
                If MsgBox("Imprimir o relatório de mesas em aberto ?", 36, "PAF-ECF") = 6 Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If


                ' Only a True result from UsarECF resets Controle. A False result shows the error
                ' box and leaves Controle as it was.
                If UsarECF.StampEmAbertoECF(UsarCLS.ConexaoDados, _
                                         UsarCLS.Config_Perifericos_Modelo_ECF, _
                                         UsarCLS.ConfigEstado, _
                                         UsarCLS.ComPAF, _
                                         UsarCLS.Config_Perifericos_Serie_ECF, _
                                         True, _
                                         UsarCLS.ConexaoDadosLocal, _
                                         UsarCLS.Config_Data_Movimento_ECF, _
                                         UsarCLS.CaixaNumero, _
                                         UsarCLS.ConfigLoja, _
                                         UsarCLS.Config_Perifericos_Numero_ECF _
                                         ) = True Then

                    LimpaeFoco(Controle, False)

                Else
                    MsgBox("Erro ao imprimir relatório mesas em aberto !", 16, "PAF-ECF")

                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Follows the same confirm-then-print pattern as RelatorioMovimentoAbertoECF. It passes
    ''' UsarCLS.paf_md5 as an extra last argument and omits the literal True flag.
    ''' </summary>
    Public Function RelatorioIdentificaPAF(ByVal Controle)

        Try

            If UsarCLS.UsandoECF = True Then
                If MsgBox("Imprimir o relatório de identificação do PAF-ECF ?", 36, "PAF-ECF") = 6 Then
                    FrmEvento()
                Else
                    LimpaeFoco(Controle, False)
                    Exit Function
                End If


                If UsarECF.ImprimeIdentificaPAF(UsarCLS.ConexaoDados, _
                                                UsarCLS.Config_Perifericos_Modelo_ECF, _
                                                UsarCLS.ConfigEstado, _
                                                UsarCLS.ComPAF, _
                                                UsarCLS.Config_Perifericos_Serie_ECF, _
                                                UsarCLS.ConexaoDadosLocal, _
                                                UsarCLS.Config_Data_Movimento_ECF, _
                                                UsarCLS.CaixaNumero, _
                                                UsarCLS.ConfigLoja, _
                                                UsarCLS.Config_Perifericos_Numero_ECF, _
                                                UsarCLS.paf_md5 _
                                                ) = True Then

                    LimpaeFoco(Controle, False)

                Else
                    MsgBox("Erro ao imprimir relatório de identificação do PAF-ECF !", 16, "PAF-ECF")

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region "Gerenciamento - Cadastros"

    ''' <summary>
    ''' RotinaErro is set first so that MontaInsertErro records which routine failed. The result is
    ''' True only when the form reports InventarioTouchOK after it closes; an exception leaves it
    ''' False.
    ''' </summary>
    Public Function TelaInventarioTouch() As Boolean

        TelaInventarioTouch = False

        UsarCLS.RotinaErro = "TelaInventarioTouch"

        Try

            Dim arzForm As New FRM_Inventario_Touch

            arzForm.ShowDialog()

            If arzForm.InventarioTouchOK = True Then
                TelaInventarioTouch = True
                Exit Function
            Else
                TelaInventarioTouch = False
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' The export screens return True as soon as the dialog closes, whatever the user did in it.
    ''' False comes back only when creating or showing the form throws.
    ''' </summary>
    Public Function TelaExportaFuncionario() As Boolean

        TelaExportaFuncionario = False

        Try


            Dim arzForm As New FRM_Exporta_Cadastro_Funcionario

            arzForm.ShowDialog()

            TelaExportaFuncionario = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    Public Function TelaExportaCliente() As Boolean

        TelaExportaCliente = False

        Try

            Dim arzForm As New FRM_Exporta_Cadastro_Clientes

            arzForm.ShowDialog()

            TelaExportaCliente = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Function

    Public Function TelaExportaProduto() As Boolean

        TelaExportaProduto = False

        Try

            Dim arzForm As New FRM_Exporta_Cadastro_Produtos

            arzForm.ShowDialog()

            TelaExportaProduto = True

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region "Gerenciamento - Importação"

    ''' <summary>
    ''' Passing False always opens the import form. Passing True opens it only when the matching
    ''' UsarCLS import-check setting is on. For example, True with the setting off shows nothing but
    ''' still returns True.
    ''' </summary>
    Public Function TelaFuncionarioImporta(ByVal arzConfig As Boolean) As Boolean

        TelaFuncionarioImporta = False

        Try

            If arzConfig = False OrElse UsarCLS.Config_Vendas_Checar_Importacao_Funcionario = True Then

                Dim arzFoneF As New FRM_Importa_Cadastro_Funcionario
                arzFoneF.ShowDialog()

            End If

            TelaFuncionarioImporta = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Uses the same rule as TelaFuncionarioImporta, driven by the client import-check setting.
    ''' </summary>
    Public Function TelaImportaCliente(ByVal Configuracao As Boolean) As Boolean

        TelaImportaCliente = False

        Try

            If Configuracao = False OrElse UsarCLS.Config_Vendas_Checar_Importacao_Clientes = True Then

                Dim arzImportaC As New FRM_Importacao_Clientes
                arzImportaC.ShowDialog()

            End If

            TelaImportaCliente = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Uses the same rule as TelaFuncionarioImporta, driven by the price-table import-check
    ''' setting.
    ''' </summary>
    Public Function TelaImportaProduto(ByVal Configuracao As Boolean) As Boolean

        TelaImportaProduto = False

        Try

            If Configuracao = False OrElse UsarCLS.Config_Vendas_Checar_Importacao_Tabela_Precos = True Then

                Dim arzImportaP As New FRM_Importacao_Produtos
                arzImportaP.ShowDialog()

            End If

            TelaImportaProduto = True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region "Cadastro - Identificação Período"

    ''' <summary>
    ''' Success is read from the shared FuncaoPeriodoInicio after the form closes. It is not cleared
    ''' here first, so any non-empty value present at that point counts as a chosen period.
    ''' </summary>
    Public Function TelaEscolhePeriodo() As Boolean

        TelaEscolhePeriodo = False

        Try
            Dim arzPeriodo As New FRM_Periodo
            arzPeriodo.ShowDialog()

            If FuncaoPeriodoInicio <> "" Then
                TelaEscolhePeriodo = True
            Else
                TelaEscolhePeriodo = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Success depends on UsarCLS.Retorno1 being non-empty once FRM_Cadastro_ECF closes.
    ''' </summary>
    Public Function TelaEscolheECF() As Boolean

        TelaEscolheECF = False

        Try
            Dim arzECF As New FRM_Cadastro_ECF
            arzECF.ShowDialog()

            If UsarCLS.Retorno1 <> "" Then
                TelaEscolheECF = True
            Else
                TelaEscolheECF = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Function

    ''' <summary>
    ''' Reads the same FuncaoPeriodoInicio as TelaEscolhePeriodo, so both screens report their
    ''' choice through one shared variable.
    ''' </summary>
    Public Function TelaEscolheIntervalo() As Boolean

        TelaEscolheIntervalo = False

        Try
            Dim arzPeriodo As New FRM_Intervalo
            arzPeriodo.ShowDialog()

            If FuncaoPeriodoInicio <> "" Then
                TelaEscolheIntervalo = True
            Else
                TelaEscolheIntervalo = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region "Gerenciamento - Formas de Pagtos Diversos"

    ''' <summary>
    ''' Verifica and Valor are handed to the form before it opens. The result is True when the first
    ''' table of the shared dsMultiploPgto holds at least one row after the dialog closes.
    ''' </summary>
    Public Function TelaMultiploPgto(ByVal Verifica As Boolean, ByVal Valor As String) As Boolean

        TelaMultiploPgto = False

        Try

            Dim arzFormPgto As New FRM_Varios_Pagamentos

            arzFormPgto.ArmazenaVerifica = Verifica

            arzFormPgto.ArmazenaValor = Valor

            arzFormPgto.ShowDialog()

            If dsMultiploPgto.Tables(0).Rows.Count > 0 Then
                TelaMultiploPgto = True
            Else
                TelaMultiploPgto = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Sets both report date strings to empty so that the next report starts without a previous
    ''' date range.
    ''' </summary>
    Public Sub LimpaDtRelatorio()

        Try

            arzDataUmRelatorio = ""

            arzDataDoisRelatorio = ""

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Gerenciamento - Visualizando Mesas"


    ''' <summary>
    ''' Order matters here. The current user is stored, optionally replaced after a password prompt,
    ''' checked for access, and restored by VoltaUsuarioLogado both on denial and after the dialog.
    ''' </summary>
    Public Function TelaVisualizaMesaGeral(ByVal Password As Boolean, ByVal TelaFRM As String) As Boolean

        TelaVisualizaMesaGeral = False

        UsarCLS.RotinaErro = "TelaVisualizaMesaGeral"

        Try

            If UsuarioArmazenaLogado() = False Then
                TelaVisualizaMesaGeral = False
                Exit Function
            End If

            Dim arzNomeForm As String

            ' The comparison ignores case, so "mesa" selects "VISUALIZA MESAS GERAL". Any other
            ' text, including empty, selects the cards screen.
            If UCase(TelaFRM) = "MESA" Then
                arzNomeForm = "VISUALIZA MESAS GERAL"
            Else
                arzNomeForm = "VISUALIZA CARTOES GERAL"
            End If

            ' The password prompt and the user switch happen only when Password is True. The
            ' access check below runs in both cases.
            If Password = True Then
                If TelaPassword(False, arzNomeForm, "Visualizar", True) = False Then
                    TelaVisualizaMesaGeral = False
                    Exit Function
                Else
                    If UsuarioTrocaLogado() = False Then
                        TelaVisualizaMesaGeral = False
                        Exit Function
                    End If
                End If
            End If


            ' The access check uses the selected screen name and UsarCLS.ConfigUsuarioCodigo,
            ' which may hold the user switched in just above.
            If UsarCLS.ChecaDireitoAcesso(arzNomeForm, UsarCLS.ConfigUsuarioCodigo, "", "0", "0", "0", "1") = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                VoltaUsuarioLogado()
                ' The result stays False from the initial assignment, and the logged user has
                ' already been restored.
                Exit Function
            End If

            Dim arzTela As New FRM_Visualiza_Mesa_Geral

            ' The form receives the original TelaFRM text, not the upper-cased copy used to choose
            ' the screen name.
            arzTela.arzFRM = TelaFRM

            arzTela.ShowDialog()

            If VoltaUsuarioLogado() = False Then
                TelaVisualizaMesaGeral = False
                Exit Function
            End If

            TelaVisualizaMesaGeral = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Empties the shared ArmazenaCodigoCardapio value.
    ''' </summary>
    Public Sub LimpaTxtCardapio()
        Try
            ArmazenaCodigoCardapio = ""
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Relatórios de Analise"

    ''' <summary>
    ''' TrocaLojaPadrao is called both before and after the report form. If the second call fails,
    ''' the function returns False even though the report was already shown.
    ''' </summary>
    Public Function TelaRelatorioAnaliseProduto() As Boolean

        TelaRelatorioAnaliseProduto = False

        UsarCLS.RotinaErro = "TelaCadastroClientes"

        Try

            If TrocaLojaPadrao() = False Then
                TelaRelatorioAnaliseProduto = False
                Exit Function
            End If

            Dim arzTela As New FRM_Relatorio_Analise_Produto_2
            arzTela.ShowDialog()

            If TrocaLojaPadrao() = False Then
                TelaRelatorioAnaliseProduto = False
                Exit Function
            End If

            TelaRelatorioAnaliseProduto = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Caixa"

    ''' <summary>
    ''' Returns True only when no other cashier, meaning any Nome Caixa different from NomePC, is
    ''' open in [ECFs em Uso] with an ECF movement date earlier than dtMovimento. Any query or
    ''' connection error is shown and the result stays False.
    ''' </summary>
    Public Function ValidaDiaMovimentoECF(ByVal Conn As String, ByVal NomePC As String, ByVal dtMovimento As String) As Boolean

        ValidaDiaMovimentoECF = False

        Dim ConexCaixa As SqlConnection

        Try
            ConexCaixa = New SqlConnection(Conn)

            ' The SQL is built by concatenation. crtData and crtTexto produce the date and text
            ' literals.
            Dim mSQL As String = "SELECT * FROM [ECFs em Uso] WHERE [Data Movimento ECF] < " & crtData(dtMovimento) & " AND [Nome Caixa] <> " & crtTexto(NomePC)
            Dim mCmd As New SqlClient.SqlCommand(mSQL, ConexCaixa)
            ConexCaixa.Open()

            Dim mRD As SqlClient.SqlDataReader
            mRD = mCmd.ExecuteReader()

            Dim Existe As Integer = 0
            Dim Tudo As String

            Do While mRD.Read()

                ' A row counts only when both the cashier name and the date are present. Rows with
                ' either column null never block opening.
                If Not IsDBNull(mRD.Item("Nome Caixa")) And Not IsDBNull(mRD.Item("Data Movimento ECF")) Then

                    Existe = Existe + 1
                    ' Tudo begins as Nothing, which VB concatenation treats as empty. Each counted
                    ' row appends "name - date" followed by Chr(13).
                    Tudo = Tudo + mRD.Item("Nome Caixa")
                    Tudo = Tudo + (" - " & mRD.Item("Data Movimento ECF") & Chr(13))

                End If

            Loop

            ' The count chooses the wording. One blocking cashier gets the singular message, two
            ' or more get the plural, and zero returns True.
            If Existe = 1 Then
                MsgBox("O seguinte caixa está aberto com data de movimento do ECF anterior a este: " & Chr(13) & Chr(13) & Tudo & Chr(13) & "Efetue a redução Z do mesmo, para que este possa ser aberto !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            ElseIf Existe > 1 Then
                MsgBox("Os seguintes caixas estão abertos com data de movimento do ECF anteriores a este: " & Chr(13) & Chr(13) & Tudo & Chr(13) & "Efetue a redução Z dos mesmos, para que este possa ser aberto !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)

            Else
                ValidaDiaMovimentoECF = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ' Close has its own Try because ConexCaixa is still Nothing when the SqlConnection
            ' constructor throws. Any exception from Close is ignored so that it cannot replace
            ' the function's result.
            Try
                ConexCaixa.Close()
            Catch ex As Exception

            End Try
        End Try

    End Function

#End Region

#Region "Nota Fiscal Avulsa"

    Public Function TelaNotaFiscalNumero() As Boolean

        TelaNotaFiscalNumero = False

        Try
            Dim arzNota As New FRM_Nota_Fiscal_Identificacao
            arzNota.ShowDialog()

            ' The form is expected to leave the chosen number in UsarCLS.NumeroBNF, and an empty
            ' value means nothing was chosen.
            If UsarCLS.NumeroBNF <> "" Then
                TelaNotaFiscalNumero = True
            Else
                TelaNotaFiscalNumero = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Function

#End Region

#Region "ECF"

    Public Function TelaChecaECF() As Boolean

        TelaChecaECF = False

        UsarCLS.RotinaErro = "TelaChecaECF"

        Try
            Dim arzTeste As New Frm_Checagem_ECF
            arzTeste.ShowDialog()
            ' DoEvents processes pending window messages left after the dialog closes. The result
            ' is set to True before the two-second Sleep, which blocks the calling thread before
            ' returning.
            System.Windows.Forms.Application.DoEvents()
            TelaChecaECF = True

            Thread.Sleep(2000)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

#Region "Customização"

    ''' <summary>
    ''' Objeto is late-bound, so any control with a DataSource property is accepted. It receives a
    ''' list whose first entry is an empty string followed by every non-null Midia value. For
    ''' example, rows A and B produce "", "A", "B".
    ''' </summary>
    Public Sub CarregaTipoMidia(ByVal Objeto)

        Try
            Dim arzDataSet As New DataSet
            arzDataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM [Tipo Midia] WHERE [Midia] <> '' AND [Midia] IS NOT NULL", UsarCLS.TemWEB)

            Dim arzI As Integer = 0

            Dim arzArray As New ArrayList

            With arzArray
                .Add("")
                ' With no rows the list holds only the blank entry. The IsDBNull check repeats a
                ' filter the query already applies.
                For arzI = 0 To arzDataSet.Tables(0).Rows.Count - 1
                    If Not IsDBNull(arzDataSet.Tables(0).Rows(arzI).Item("Midia")) Then
                        .Add(arzDataSet.Tables(0).Rows(arzI).Item("Midia"))
                    End If
                Next
            End With

            Objeto.DataSource = arzArray

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub

#End Region

#Region "Delivery"

    ''' <summary>
    ''' Returns True whenever the delivery fee form opens and closes without an exception.
    ''' </summary>
    Public Function TelaAtualizaTaxaEntrega() As Boolean

        TelaAtualizaTaxaEntrega = False

        Try

            Dim arzForm As New FRM_Atualizacao_Taxa_Entrega
            arzForm.ShowDialog()

            TelaAtualizaTaxaEntrega = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

End Module
