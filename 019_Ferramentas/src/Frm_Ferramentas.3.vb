' Maintenance tools form for the MisterChef database: menu handlers and helpers here reset stock,
' ordered and auxiliary-stock quantities per store, switch the special regime flag, clear an open
' cash register, and export printer control codes to a text file. The store routines read the
' shared arzLoja array from index 1. That array is seeded either from
' ClasseFuncoesGerais.ConfigLoja or by TelaEscolheLoja, depending on Licenca_Multilojas. Lookups
' through ComCLS return their values in the shared Retorno1..Retorno4 fields. Each caller reads
' those fields right after the lookup, before any other ComCLS call can replace them.
Imports System.Data.SqlClient
Imports DevExpress.Skins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util.DBUtil
Imports Controles
Imports Util.Conversoes.Converters
Imports Util.FileIO

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The custom skin assembly is registered before the start-up checks run, and any exception
    ''' from those checks is swallowed so the form still opens.
    ''' </summary>
    Private Sub Frm_Ferramentas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            CarregaInicio()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CarregaInicio()
        Try
            ' The Peltebex product-adjust menu item is shown only when the ini key in section
            ' "Dados do Cliente" reads exactly "1"; a missing key yields the default "0" and hides
            ' it.
            If Config.LeDadoArquivoIni("Dados do Cliente", "Peltebex", "0", "C:\Ms\MisterChefNet\Misterchefnet.ini") = "1" Then
                btnMenuManutencaoAjustaProdutoPeltebex.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                btnMenuManutencaoAjustaProdutoPeltebex.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            ' When the configuration load returns False, the user is warned and the rest of
            ' start-up is skipped; the form stays open either way.
            If ComCLS.ConfiguracaoMrCHEF(True, False) = False Then
                MontaMsgBoxLocal("Erro ao carregar as configurações !", 3, "Ferramentas.net")
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PwBtFim_Click(sender As Object, e As EventArgs) Handles btnFim.ItemClick
        Close()
    End Sub

    ''' <summary>
    ''' Registers one printer model's control sequences and, only when a picture path is given, its
    ''' image.
    ''' </summary>
    Private Sub AdicionaImpressora(Modelo As String, Expandido As String, Normal As String, CorteParcial As String, CorteTotal As String, Foto As String)

        Try
            ' The callee receives CorteTotal before CorteParcial, the reverse of this method's
            ' parameter order, so keep the two aligned with the callee's signature when editing.
            ComCLS.AdicionaImpressoraCodigo(Modelo, Expandido, Normal, CorteTotal, CorteParcial)
            If Foto <> "" Then
                ComCLS.SalvaImagemImpressora(Foto, Modelo)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a readable dump of every printer model's four control sequences, shows it in TextBox1
    ''' and writes it to ImpressorasCodigos.txt.
    ''' </summary>
    Private Sub CaracteresImpressoras()
        Try
            Dim CON As New SqlConnection(Config.ConexaoDadosLocal)
            Dim CMD As New SqlCommand("Select [Modelo Impressora] from ImpressorasCodigos", CON)
            CON.Open()
            Dim RD As SqlDataReader = CMD.ExecuteReader
            TextBox1.Text = ""
            While RD.Read = True
                ' The four requested fields come back in Retorno1..Retorno4, in the order
                ' Expandido, Normal, Corte Parcial, Corte Total. The source passed is the text
                ' "ImpressoraCaracteres " followed by the model read from the reader. A failed
                ' lookup for any model stops the whole export, so no file is written.
                If ComCLS.ProcuraCampos("Expandido", "Normal", "Corte Parcial", "Corte Total", "", "", "", "", "", "", Config.ConexaoDadosLocal, "ImpressoraCaracteres " & C_Texto(RD.Item(0)), False) = False Then
                    MontaMsgBoxLocal("Erro ao carregar o caracter expandido!", 3, "Ferramentas.net")
                    Exit Sub
                End If

                ' Each character becomes "Chr(n)", where n is its Asc code, and the parts are
                ' joined with "+". For example, a two-character value with codes 65 and 66 yields
                ' "Chr(65)+Chr(66)", and an empty value yields an empty string.
                Dim Expandido As String = ""
                ' The Int16 counter limits a sequence to 32767 characters before the loop
                ' overflows.
                For ii As Int16 = 1 To ComCLS.Retorno1.Length()
                    If Expandido = "" Then
                        Expandido = "Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno1, ii, 1)) & ")"
                    Else
                        Expandido = Expandido & "+Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno1, ii, 1)) & ")"
                    End If
                Next

                Dim Normal As String = ""
                For ii As Int16 = 1 To ComCLS.Retorno2.Length()
                    If Normal = "" Then
                        Normal = "Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno2, ii, 1)) & ")"
                    Else
                        Normal = Normal & "+Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno2, ii, 1)) & ")"
                    End If
                Next

                Dim CorteParcial As String = ""
                For ii As Int16 = 1 To ComCLS.Retorno3.Length()
                    If CorteParcial = "" Then
                        CorteParcial = "Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno3, ii, 1)) & ")"
                    Else
                        CorteParcial = CorteParcial & "+Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno3, ii, 1)) & ")"
                    End If
                Next

                Dim CorteTotal As String = ""
                For ii As Int16 = 1 To ComCLS.Retorno4.Length()
                    If CorteTotal = "" Then
                        CorteTotal = "Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno4, ii, 1)) & ")"
                    Else
                        CorteTotal = CorteTotal & "+Chr(" & Microsoft.VisualBasic.Asc(Mid(ComCLS.Retorno4, ii, 1)) & ")"
                    End If
                Next

                ' Every model line starts with a newline, so the text, and the file, begins with
                ' an empty line.
                TextBox1.Text += vbNewLine & RD.Item(0) & " - Expandido:" & Expandido & " Normal: " & Normal & " Corte Parcial: " & CorteParcial & " Corte Total:" & CorteTotal

            End While
            CON.Close()
            ' The file is written only after all rows are read, and the connection is closed
            ' first.
            Grava_Arquivo_Texto("C:\Ms\MisterChefNet\ImpressorasCodigos.txt", TextBox1.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the special regime flag on every row of the local sales configuration table, since the
    ''' update has no WHERE clause; the success message appears only when the update reports
    ''' success.
    ''' </summary>
    Private Sub PBMenuECF_RegimeEspecial_Ativar_Click(sender As Object, e As EventArgs) Handles btnMenuECF_RegimeEspecial_Ativar.ItemClick
        Try
            Dim Query As String = "UPDATE [Configurações Vendas] SET [Regime Especial] = 1"
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Query, False, True, False) = False Then
                MsgBox("Erro ao atualizar banco de configurações !", MsgBoxStyle.Critical, "Ferramentas.net")
                Exit Sub
            End If
            MsgBox("Regime especial ATIVADO !", MsgBoxStyle.Information, "Ferramentas.net")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of the activate handler: clears the flag on every row of the local sales
    ''' configuration table.
    ''' </summary>
    Private Sub PBMenuECF_RegimeEspecial_Desativar_Click(sender As Object, e As EventArgs) Handles MenuECF_RegimeEspecial_Desativar.ItemClick
        Try
            Dim Query As String = "UPDATE [Configurações Vendas] SET [Regime Especial] = 0"
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, Query, False, True, False) = False Then
                MsgBox("Erro ao atualizar banco de configurações!", MsgBoxStyle.Critical, "Ferramentas.net")
                Exit Sub
            End If
            MsgBox("Regime especial DESATIVADO !", MsgBoxStyle.Information, "Ferramentas.net")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets stock quantity to 0 for each selected store and logs a stock-movement history entry per
    ''' store. Returns True after the loop finishes, or False on cancel, refusal or a failed update.
    ''' </summary>
    Private Function ZeraEstoque() As Boolean
        ZeraEstoque = False
        Try
            ' With a single-store licence, only slot 1 is filled from the configured store, so the
            ' loop relies on slot 2 already being empty to stop after one store.
            If Licenca_Multilojas = False Then
                arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja
            Else
                If TelaEscolheLoja() = False Then
                    Exit Function
                End If
            End If

            ' The answer is compared only to MsgBoxResult.No; any other result goes ahead with the
            ' update.
            Dim Resposta As Double = MontaMsgBoxLocal("Zerar estoque?", 5, "Ferramentas.net")
            If Resposta = MsgBoxResult.No Then
                Exit Function
            End If

            Dim ii As Integer = 1
            ' Walks arzLoja from index 1 until the next slot's Numero is empty. Example: slots
            ' 1="3", 2="5", 3="" update stores 3 and 5, then stop. At most 100 stores are
            ' processed; when ii reaches 100, slot 101 is still read, so the array must reach
            ' index 101 unless an empty slot comes earlier.
            While True
                ' The store number is concatenated unquoted into the SQL, so it must be a bare
                ' numeric value.
                Dim Query As String = "UPDATE [Estoque] SET [Quantidade Estoque] = 0 WHERE [Loja] = " & arzLoja(ii).Numero

                If DBUtil.QueryExecuteBD(Config.ConexaoDados, Query, False, True, False) = False Then
                    MontaMsgBoxLocal("Erro ao zerar estoque Loja " & arzLoja(ii).Numero & "!", 3, "Ferramentas.net")
                    ' A failure stops at that store; stores already updated stay at zero, since
                    ' nothing here rolls them back.
                    Exit Function
                End If
                ' The history entry is written after the store's update succeeds. The False
                ' argument differs from the True passed by the auxiliary-stock routine.
                ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, "0", "", "0", "ENTRADA/SAIDA", "FERRAMENTAS - ZERAR ESTOQUE", arzLoja(ii).Numero, False, "")
                If arzLoja(ii + 1).Numero = "" Then
                    ZeraEstoque = True
                    Exit While
                End If
                ii += 1
                If ii > 100 Then
                    ZeraEstoque = True
                    Exit While
                End If
            End While
            MontaMsgBoxLocal("Estoque zerado com sucesso!", 1, "Ferramentas.net")
            ZeraEstoque = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same store loop as ZeraEstoque, but it clears the Encomendado column and writes no history
    ''' entry.
    ''' </summary>
    Private Function ZeraEncomendado() As Boolean
        ZeraEncomendado = False
        Try
            If Licenca_Multilojas = False Then
                arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja
            Else
                If TelaEscolheLoja() = False Then
                    Exit Function
                End If
            End If

            Dim Resposta As Double = MontaMsgBoxLocal("Zerar encomendado?", 5, "Ferramentas.net")
            If Resposta = MsgBoxResult.No Then
                Exit Function
            End If

            Dim ii As Integer = 1
            While True
                Dim Query As String = "UPDATE [Estoque] SET [Encomendado] = 0 WHERE [Loja] = " & arzLoja(ii).Numero
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, Query, False, True, False) = False Then
                    MontaMsgBoxLocal("Erro ao zerar encomendado Loja " & arzLoja(ii).Numero & "!", 3, "Ferramentas.net")
                    Exit Function
                End If
                If arzLoja(ii + 1).Numero = "" Then
                    ZeraEncomendado = True
                    Exit While
                End If
                ii += 1
                If ii > 100 Then
                    ZeraEncomendado = True
                    Exit While
                End If
            End While
            MontaMsgBoxLocal("Encomendado zerado com sucesso!", 1, "Ferramentas.net")
            ZeraEncomendado = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same store loop as ZeraEstoque against the auxiliary stock table; history entries are logged
    ''' with True and the auxiliary description.
    ''' </summary>
    Private Function ZeraEstoqueAuxiliar() As Boolean
        ZeraEstoqueAuxiliar = False
        Try
            If Licenca_Multilojas = False Then
                arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja
            Else
                If TelaEscolheLoja() = False Then
                    Exit Function
                End If
            End If

            Dim Resposta As Double = MontaMsgBoxLocal("Zerar estoque auxiliar?", 5, "Ferramentas.net")
            If Resposta = MsgBoxResult.No Then
                Exit Function
            End If

            Dim ii As Integer = 1
            While True
                Dim Query As String = "UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = 0 WHERE [Loja] = " & arzLoja(ii).Numero

                If DBUtil.QueryExecuteBD(Config.ConexaoDados, Query, False, True, False) = False Then
                    MontaMsgBoxLocal("Erro ao zerar estoque auxiliar Loja " & arzLoja(ii).Numero & "!", 3, "Ferramentas.net")
                    Exit Function
                End If
                ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, "0", "", "0", "ENTRADA/SAIDA", "FERRAMENTAS - ZERAR ESTOQUE AUXILIAR", arzLoja(ii).Numero, True, "")
                If arzLoja(ii + 1).Numero = "" Then
                    ZeraEstoqueAuxiliar = True
                    Exit While
                End If
                ii += 1
                If ii > 100 Then
                    ZeraEstoqueAuxiliar = True
                    Exit While
                End If
            End While
            MontaMsgBoxLocal("Estoque auxiliar zerado com sucesso!", 1, "Ferramentas.net")
            ZeraEstoqueAuxiliar = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes every auxiliary stock row of each selected store, not just zeroing them, and logs no
    ''' history; the store loop and its limits match ZeraEstoque.
    ''' </summary>
    Private Function EliminarEstoqueAuxiliar() As Boolean
        EliminarEstoqueAuxiliar = False
        Try
            If Licenca_Multilojas = False Then
                arzLoja(1).Numero = ClasseFuncoesGerais.ConfigLoja
            Else
                If TelaEscolheLoja() = False Then
                    Exit Function
                End If
            End If

            Dim Resposta As Double = MontaMsgBoxLocal("Eliminar os produtos do estoque auxiliar?", 5, "Ferramentas.net")
            If Resposta = MsgBoxResult.No Then
                Exit Function
            End If

            Dim ii As Integer = 1
            While True
                Dim Query As String = "DELETE FROM [Estoque Auxiliar] " & "WHERE [Loja] = " & arzLoja(ii).Numero

                If DBUtil.QueryExecuteBD(Config.ConexaoDados, Query, False, True, False) = False Then
                    MontaMsgBoxLocal("Erro ao eliminar estoque auxiliar Loja " & arzLoja(ii).Numero & "!", 3, "Ferramentas.net")
                    Exit Function
                End If

                If arzLoja(ii + 1).Numero = "" Then
                    EliminarEstoqueAuxiliar = True
                    Exit While
                End If
                ii += 1
                If ii > 100 Then
                    EliminarEstoqueAuxiliar = True
                    Exit While
                End If
            End While
            MontaMsgBoxLocal("Produtos do estoque auxiliar eliminados com sucesso!", 1, "Ferramentas.net")
            EliminarEstoqueAuxiliar = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the receipts of the most recently opened cash register. It runs a local backup first
    ''' and, when a separate data server holds pending signed-account rows, a server backup too. It
    ''' then deletes those rows and resets the register's in-use state.
    ''' </summary>
    Private Function ZeraCaixaAberto() As Boolean
        Try
            ZeraCaixaAberto = False

            ' Ordering by opening date/time descending makes Retorno1 and Retorno2 hold the latest
            ' register number and its machine name; a failed lookup exits silently with False.
            If ComCLS.ProcuraCampoBD("Nº Caixa", "Nome Caixa", Config.ConexaoDadosLocal, "SELECT [Nº Caixa], [Nome Caixa] FROM [Abertura Caixa] ORDER BY [Data/Hora Abertura] DESC", False) = False Then
                Exit Function
            End If
            If ComCLS.Retorno1 = "" Then 'Não está aberto 
                MsgBox("Não existe caixa aberto para ser zerado !", MsgBoxStyle.Exclamation, "Ferramentas.net")
                Exit Function
            End If

            ' The number is copied now, because later ComCLS lookups write to the same shared
            ' return fields.
            Dim strNumero_Caixa As String = ComCLS.Retorno1

            ' Only machines that do not import cash registers must match the open register. CDbl2
            ' compares the numbers numerically, so "01" and "1" match, and the machine name is
            ' compared case-insensitively.
            If MsgBox("Este computador efetua importação de caixa?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Pririro MisterChef") = MsgBoxResult.No Then
                If CDbl2(ComCLS.Retorno1) <> CDbl2(Config.CaixaNumero) Then
                    MsgBox("Este caixa não foi aberto, o zeramento deve ser feito no caixa: " & ComCLS.Retorno1 & " maquina: " & ComCLS.Retorno2, MsgBoxStyle.Exclamation, "Ferramentas.net")
                    Exit Function
                End If
                If UCase(ComCLS.Retorno2) <> UCase(Config.ConsultaNomePC()) Then
                    MsgBox("Este caixa não foi aberto, o zeramento deve ser feito no caixa: " & ComCLS.Retorno1 & " maquina: " & ComCLS.Retorno2, MsgBoxStyle.Exclamation, "Ferramentas.net")
                    Exit Function
                End If
            End If

            ' DefaultButton2 makes No the default, so pressing Enter cancels the clearing.
            If MsgBox("Essa rotina limpa todos os recebimentos efetuados nesse caixa até o momento !" & vbCr & "Continuar ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Ferramentas.net") = MsgBoxResult.No Then
                ZeraCaixaAberto = False
                Exit Function
            End If

            ' The local backup must succeed before anything is deleted; on failure the routine
            ' stops with no data changed.
            If BackupDataBase("Zera Caixa") = False Then
                MsgBox("Erro ao fazer backup do banco MISTERCHEFNET !", MsgBoxStyle.Exclamation, "Ferramentas.net")
                Exit Function
            End If
            Dim Query As String

            ' The extra server backup runs only when the main data server differs from the local
            ' one. It also needs the pending-row query to report rows for this register, meaning
            ' entries not yet closed and flagged to be recorded.
            If UCase(Config.ServidorDados) <> UCase(Config.ServidorDadosLocal) Then
                If ComCLS.ProcuraCampos1("N Controle", Config.ConexaoDados, "SELECT [N Controle] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(strNumero_Caixa) & " AND [Gravar em Moviment] = 1 AND [Nº Fechamento] IS NULL", False) = True Then
                    Query = " declare @Path varchar(500) ,"
                    Query = Query & "		@DBName varchar(128)"
                    Query = Query & " select @DBName = 'MISTERCHEFNET'"
                    Query = Query & " select @Path = 'C:\Ms\Misterchefnet\Dados\'"
                    Query = Query & " declare		@FileName varchar(4000)"
                    ' The backup file name is built from the database name plus the date in style
                    ' 112 (yyyymmdd) and the time in style 108 with colons removed (hhmmss),
                    ' giving MISTERCHEFNET_Full_<yyyymmdd>_<hhmmss>.bak in the given folder on the
                    ' server.
                    Query = Query & "		select @FileName = @Path + @DBName + '_Full_'"
                    Query = Query & "							+ convert(varchar(8),getdate(),112) + '_'"
                    Query = Query & "							+ replace(convert(varchar(8),getdate(),108),':','')"
                    Query = Query & "							+ '.bak'"
                    Query = Query & "			backup database @DBName"
                    Query = Query & "				to disk = @FileName            "
                    ' Connects to the master database with the configured credentials and pooling
                    ' turned off, and runs the backup statement there.
                    If DBUtil.QueryExecuteBD("data source=" & Config.ServidorDados & ";database=master; UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;", Query, False, True, False) = False Then
                        MsgBox("Erro ao efetuar backup no servidor !", MsgBoxStyle.Critical, "Ferramentas.net")
                        Exit Function
                    End If
                End If

            End If

            ' The local clean-up procedure runs before the server-side delete, so a failure here
            ' leaves the signed-account rows untouched.
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Execute Limpa_Caixa_Aberto", False, True, False) = False Then
                ZeraCaixaAberto = False
                Exit Function
            End If

            ' Uses the same filter as the pending-row check above, so the rows covered by the
            ' server backup are the ones deleted.
            Query = "DELETE FROM [Conta Corrente Assinada] " & "WHERE [Nº Caixa Unificado] = " & crtNumero(strNumero_Caixa) & " AND [Gravar em Moviment] = 1 AND [Nº Fechamento] IS NULL"

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, Query, False, True, False) = False Then
                MsgBox("Erro ao zerar as assinadas !", MsgBoxStyle.Critical, "Ferramentas.net")
                Exit Function
            End If

            ' The in-use reset uses the configured register number, not the number found in the
            ' lookup; the method returns True only when this last step succeeds.
            If ComCLS.ColocaCaixaemUSO(True, False, Config.CaixaNumero, "", "") Then
                MsgBox("Operação realizada com sucesso !", MsgBoxStyle.Information, "Ferramentas.net")
                ZeraCaixaAberto = True
                Exit Function
            Else
                MsgBox("Erro ao zerar caixa em uso !", MsgBoxStyle.Critical, "Ferramentas.net")
                ZeraCaixaAberto = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Steps the waiting label through zero to three trailing dots and back to none on each call;
    ''' any other label text is left unchanged.
    ''' </summary>
    Private Sub MudaTextoAguarde()
        Try
            Select Case btnAguarde.Text
                Case "Aguarde, executando processo"
                    btnAguarde.Text = "Aguarde, executando processo."
                Case "Aguarde, executando processo."
                    btnAguarde.Text = "Aguarde, executando processo.."
                Case "Aguarde, executando processo.."
                    btnAguarde.Text = "Aguarde, executando processo..."
                Case "Aguarde, executando processo..."
                    btnAguarde.Text = "Aguarde, executando processo"
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuSuporteCopiarBancoParaEnvio_Click(sender As Object, e As EventArgs)

    End Sub

End Class
