' Holds part of the employee registration form: a spool-file printout of the employees listed in
' GridView2, a helper that adds rows to ds2, a default value for the repique box, and the state
' and city combo boxes. PrintCadastro builds a header, a body and a footer as one string, then
' writes it as a text file to a local or network Spool folder. Picking a state reloads cbCidade
' with the cities whose IBGE code starts with that state's value. PreencheUFCidadeDefault depends
' on that reload, so the state must be set before the city.
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"
#End Region

#Region "IMPRESSAO"
    Private Function PrintCadastro() As Boolean
        ' The result stays False on every early exit and on any exception, and becomes True only
        ' after the file has been written.
        PrintCadastro = False
        'Montagem Do Arquivo De Impressao
        Try

            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para ser impresso !", 48, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim FonteImpr As String
            FonteImpr = "CAIXA"

            'nro vedore
            Dim NumeroVendedor As String
            NumeroVendedor = UsarCLS.TerminalNumero

            'endereco completo arquivo ini
            Dim EnderecoArquivoIni As String
            EnderecoArquivoIni = "C:\Ms\MisterChefNet\MisterChefNet.ini"

            ' Loads the print font settings for this terminal before the header, advance, cut,
            ' model and destination helpers below read them for the same font and terminal.
            UsarCLS.CarregaFonteImpressao(ConexaoFuncoesDadosLocal, FonteImpr, EnderecoArquivoIni, UsarCLS.TerminalNumero)

            'cabecalho padrao
            Dim cabecalho As String
            cabecalho = UsarCLS.MontaCabecalhoArquivoImpressao(EnderecoArquivoIni, FonteImpr, NumeroVendedor)

            '############### Corpo
            Dim linhas As String
            linhas = UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            linhas = linhas & UsarCLS.Expandido & "    FUNCIONARIOS    " & UsarCLS.PulaLinhaImpressao
            linhas = linhas & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
            linhas = linhas & UsarCLS.Normal & "Data: " & Now.ToShortDateString & " " & Now.ToShortTimeString & UsarCLS.PulaLinhaImpressao

            linhas = linhas & UsarCLS.Normal & "Cod       Funcionario                   " & UsarCLS.PulaLinhaImpressao
            linhas = linhas & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao

            Dim i As Integer
            For i = 0 To Me.GridView2.DataRowCount - 1
                ' Each line is 8 characters of code, 2 spaces and 30 of name, 40 in all, which
                ' matches the 40-character header and separator lines.
                linhas = linhas & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo(Me.GridView2.GetRowCellDisplayText(i, "Código Funcionário"), 8, 1) & "  " & UsarCLS.Formata_Texto_Fixo(Me.GridView2.GetRowCellDisplayText(i, "Nome Funcionário"), 30, 1) & UsarCLS.PulaLinhaImpressao
            Next


            'versao do paf
            Dim paf_versao As String = "V." & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease

            linhas = linhas & "===MISTER CHEF.net===========" & paf_versao & "====" & UsarCLS.PulaLinhaImpressao

            Dim ApenasRodape As String
            ' The footer is built in segments: a 997 segment with the paper advance, an optional
            ' 998 segment with the cut characters, and a closing 999.
            ApenasRodape = "997" & UsarCLS.MontaAvancoArquivoImpressao(EnderecoArquivoIni, FonteImpr, NumeroVendedor) & UsarCLS.PulaLinhaImpressao
            Dim CorteParcial As String
            Dim Corte As String = UsarCLS.MontaCorteArquivoImpressao(EnderecoArquivoIni, FonteImpr, NumeroVendedor)
            If Corte = "1" Then
                ' Only when the cut setting is "1" is the partial-cut sequence looked up for the
                ' printer model. The result comes back in UsarCLS.Retorno1, and a failed lookup
                ' aborts the print before any file is written.
                If Not UsarCLS.ProcuraCampos1("Corte Parcial", UsarCLS.ConexaoDados, "ImpressoraCaracteres " & UsarCLS.C_strCampo(UsarCLS.MontaModeloArquivoImpressao(EnderecoArquivoIni, FonteImpr, NumeroVendedor), False, 1, False), False) Then
                    MontaMsgBox("Erro ao carregar o caracter de corte!", 3, UsarCLS.paf_nome)
                    Exit Function
                End If

                CorteParcial = UsarCLS.Retorno1
                ApenasRodape = ApenasRodape & "998" & CorteParcial & UsarCLS.PulaLinhaImpressao
            End If
            ApenasRodape = ApenasRodape & "999"

            'impressora de definiada
            Dim computador As String = UsarCLS.ConsultaNomePC()
            Dim enderecopc As String = UsarCLS.MontaDestinoArquivoImpressao(EnderecoArquivoIni, FonteImpr, NumeroVendedor)

            ' The file name is the computer name followed by a sequence number; for example,
            ' computer PC01 with sequence 15 gives PC0115.txt.
            Dim nSeq As String = UsarCLS.ControleImpressaoRetornaNumero(computador)
            Dim arquivo As String

            ' When the destination is this computer, the file goes to the local spool path;
            ' otherwise it goes to the Spool share on the named machine through a UNC path.
            If Trim(UCase(enderecopc)) = UsarCLS.ConsultaNomePC() Then
                arquivo = "C:\Ms\Spool\" & computador & nSeq & ".txt"
            Else
                arquivo = "\\" & enderecopc & "\Spool\" & computador & nSeq & ".txt"
            End If


            If UsarCLS.Grava_Arquivo_Texto(arquivo, cabecalho & linhas & ApenasRodape) = False Then
                MontaMsgBox("Erro ao tentar imprimir no computador: " & enderecopc & Chr(13) & MENSAGEM_ERRO, 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Waits two seconds after the file is written before showing the confirmation.
            Threading.Thread.Sleep(2000)
            MontaMsgBox("Impresso OK!", 1, UsarCLS.paf_nome)
            PrintCadastro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "GRID"

    ''' <summary>
    ''' Appends one row to the first table of ds2, putting Codigo in column 0 and Perfil in column
    ''' 1. The table therefore needs at least two columns.
    ''' </summary>
    Private Sub rowColunaDataset(ByVal Codigo As String, ByVal Perfil As String)
        Try
            Dim drow As DataRow
            drow = ds2.Tables(0).NewRow
            drow.Item(0) = Codigo
            drow.Item(1) = Perfil
            ds2.Tables(0).Rows.Add(drow)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "VALOR PADRAO REPIQUE"

    Private Sub txtRepique_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRepique.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter fills the box with the default value "0,00". Handled stays False, so the
                ' key still goes on to other handlers.
                PreencheComValorPadrao(Me.txtRepique, "0,00")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


#End Region
#Region "cb IBGE"

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            Dim _Sql As String
            If Me.cbEstado.SelectedValue >= 0 Then
                ' Matches cities whose IBGE code, as text, starts with the two characters of the
                ' selected state value. Single quotes are doubled before being put into the SQL.
                _Sql = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & Replace(CStr(Me.cbEstado.SelectedValue), "'", "''") & "' order by [Municipio] asc"
                PreencheComboBox(Me.cbCidade, _Sql, "Cidade", "Codigo")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PreencheUFCidadeDefault()
        ' The state is set first, because its change event reloads cbCidade, and the city can only
        ' be found after that reload. If FindStringExact finds no match, it returns -1 and the
        ' selection is cleared.
        Me.cbEstado.SelectedIndex = Me.cbEstado.FindStringExact(UsarCLS.ConfigEstado)
        Me.cbCidade.SelectedIndex = Me.cbCidade.FindStringExact(UsarCLS.ConfigCidade)
    End Sub

    Private Sub cbCidade_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCidade.GotFocus
    End Sub

    Private Sub cbEstado_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEstado.GotFocus
    End Sub

#End Region

End Class
