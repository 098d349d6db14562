' Windows form that generates a SPED fiscal text file for one store and one date range, then shows
' the result. On load it collapses the filter panels and, under a multi-store licence, loads the
' store grid and ticks the configured store. It also defaults the dates to the previous calendar
' month. The generate button and the menu item both run btFiltrar_Click. That handler checks the
' filters and resolves exactly one store, then maps the record checkboxes into a filter object. It
' configures a ProcPAF.Frm_Vendas_Periodo instance with the store, period and profile, and runs
' either the legacy or the newer generator. Success is judged only by whether the output file
' exists afterwards.
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices
Imports Util

Partial Public Class FRM_SPED
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_SPED_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try


            ' The skin assembly is registered before frmOpen builds the UI; any exception here is
            ' swallowed, so a load failure leaves the form open with its designer defaults.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            Call frmOpen()

        Catch ex As Exception

        End Try
    End Sub

    Private Function frmOpen() As Boolean
        frmOpen = False
        Dim nmesAnterior As DateTime
        Try
            Me.OtkPanelPeriodo.Collapsed = True
            Me.OtkPanelLoja.Collapsed = True

            ' With a single-store licence the store panel is hidden, and btFiltrar_Click later
            ' takes the store from ConfigLoja instead of the grid.
            If Licenca_Multilojas = False Then
                Me.OtkPanelLoja.Visible = False
            Else
                Me.OtkPanelLoja.Visible = True
                CarregaLojasRelatorios(gdControl)
                For i As Integer = 0 To Me.GridView5.DataRowCount - 1

                    ' Both sides go through C_dblCampo before comparing, so the grid's display
                    ' text is not matched as a raw string.
                    If C_dblCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = C_dblCampo(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")) Then
                        Me.GridView5.SetRowCellValue(i, "Marcar", True)
                    End If

                Next


            End If

            ' Under a January clock, AddMonths(-1) lands in December of the prior year, so the
            ' range runs from the 1st to the 31st of that December; DaysInMonth handles
            ' 28/29/30/31.
            nmesAnterior = DateTime.Now.AddMonths(-1)
            Me.txtDataInicio.EditValue = New Date(nmesAnterior.Year, nmesAnterior.Month, 1)
            Me.txtDataFim.EditValue = New Date(nmesAnterior.Year, nmesAnterior.Month, Date.DaysInMonth(nmesAnterior.Year, nmesAnterior.Month))

            rdbPerfilA.Checked = True

            ' Reached only when every step above succeeded; on an exception the message is shown
            ' and the function returns False.
            frmOpen = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub frmClear()
        Try

            Me.txtSped.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuGeraTxtSped_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGeraTxtSped.ItemClick
        Try
            ' Reuses the button handler; btFiltrar_Click never reads sender or e, so passing
            ' Nothing is enough.
            btFiltrar_Click(sender:=Nothing, e:=Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Function abertoCaixa() As Boolean
        abertoCaixa = False

        Try

            Dim ObjDataSetCaixa As DataSet
            Dim nCont As Integer
            Dim ncaixasMensagem As String

            ' Selects open registers whose [Data Caixa] falls in the form's date range; if the
            ' query itself fails the function returns False without any message.
            If FuncoesDados.RetornaConsulta(ObjDataSetCaixa, ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT * FROM [Caixas em Uso] WHERE [Data Caixa] between " & Util.Data.banco(Me.txtDataInicio.Text, False) & " AND " & Util.Data.banco(Me.txtDataFim.Text, False) & " ORDER BY [Numero Caixa]", False) = False Then
                abertoCaixa = False

            Else

                If ObjDataSetCaixa.Tables(0).Rows.Count() <> 0 Then
                    For nCont = 0 To (ObjDataSetCaixa.Tables(0).Rows.Count() - 1)
                        ' Each open register adds one line of the form "number-name (date)" ending
                        ' in a carriage return.
                        ncaixasMensagem += ObjDataSetCaixa.Tables(0).Rows(nCont).Item("Numero Caixa") & "-" & ObjDataSetCaixa.Tables(0).Rows(nCont).Item("Nome Caixa") & " (" & C_Date(CStr(ObjDataSetCaixa.Tables(0).Rows(nCont).Item("Data Caixa"))) & ")" & vbCr
                    Next
                End If

                If Trim(ncaixasMensagem) <> "" Then
                    ' After the For loop, nCont equals the row count, so 1 picks the singular
                    ' message and 2 or more the plural one.
                    If nCont = 1 Then
                        Dim mensagemMenos As String = "Não é possível gerar o SPED, o seguinte caixa está aberto:" & vbCr & vbCr & ncaixasMensagem & vbCr & "feche-o para proseguir !"
                        MsgBox(mensagemMenos, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Else
                        Dim mensagemplural As String = "Não é possível gerar o SPED, os seguintes caixas estão abertos:" & vbCr & vbCr & ncaixasMensagem & vbCr & "feche-os para proseguir !"
                        MsgBox(mensagemplural, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    End If
                    abertoCaixa = False
                Else
                    ' With zero rows the message string stays Nothing, Trim yields "", and this is
                    ' the only branch that returns True.
                    abertoCaixa = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try

            Dim p As New v
            Dim arquivoIni As String
            Dim mCodLoja As Integer

            ' Generation stops silently here when ValidarFiltros returns False.
            If Not Me.ValidarFiltros() Then
                Exit Sub
            End If

            ' The output folder is created if missing, because both generator paths write into it.
            Dim pathIni As String = "C:\Ms\Misterchefnet\SPED\"
            If Not System.IO.Directory.Exists(pathIni) Then
                System.IO.Directory.CreateDirectory(pathIni)
            End If
            Dim mTotal As Integer = 0
            Dim i As Integer

            mCodLoja = 0
            ' mTotal counts selected stores. With one checked row, mCodLoja is that row's code.
            ' The mTotal > 1 and = 0 checks below reject every other count, so the loop's
            ' last-match assignment never matters.
            If Licenca_Multilojas = False Then
                mCodLoja = CInt(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                mTotal = 1
            Else
                For i = 0 To Me.GridView5.DataRowCount - 1
                    ' A grid row counts as selected when its "Marcar" display text is the literal
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        mCodLoja = CInt(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                        mTotal = mTotal + 1
                    End If
                Next

            End If

            If mTotal > 1 Then
                MessageBox.Show(Me, "Apenas uma loja é permitida nessa tela.", ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If mTotal = 0 Then
                MessageBox.Show(Me, "Selecione uma Loja.", ClassesMisterChefNet.Configuracoes.Config.paf_aplicativo, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub
            End If

            ' Each checkbox turns one SPED record type on or off in the filter object; the legacy
            ' path receives this object, while the newer path below does not use it.
            Dim filtros = New ClassesMisterChefNet.ClasseSpedFiscalFiltros
            filtros.Gerar0450 = chk0450.Checked
            filtros.Gerar0460 = chk0460.Checked

            filtros.GerarC100 = chkC100.Checked
            filtros.GerarC110 = chkC110.Checked
            filtros.GerarC113 = chkC113.Checked
            filtros.GerarC114 = chkC114.Checked
            filtros.GerarC170 = chkC170.Checked
            filtros.GerarC190 = chkC190.Checked
            filtros.GerarC195 = chkC195.Checked

            filtros.GerarC300 = chkC300.Checked
            filtros.GerarC320 = chkC320.Checked
            filtros.GerarC321 = chkC321.Checked
            filtros.GerarC350 = chkC350.Checked
            filtros.GerarC370 = chkC370.Checked
            filtros.GerarC390 = chkC390.Checked

            filtros.GerarC400 = chkC400.Checked
            filtros.GerarC405 = chkC405.Checked
            filtros.GerarC410 = chkC410.Checked
            filtros.GerarC420 = chkC420.Checked
            filtros.GerarC425 = chkC425.Checked
            filtros.GerarC460 = chkC460.Checked
            filtros.GerarC470 = chkC470.Checked
            filtros.GerarC490 = chkC490.Checked
            filtros.GerarC495 = chkC495.Checked

            filtros.GerarC800 = chkC800.Checked
            filtros.GerarC850 = chkC850.Checked
            filtros.GerarC860 = chkC860.Checked
            filtros.GerarC890 = chkC890.Checked

            Dim objfrm As New ProcPAF.Frm_Vendas_Periodo

            ' The progress display is reset to 0 before the child form's progress events are wired
            ' to this form's handlers.
            ProgressSPEDTotal("Gerando SPED...", 0D)
            AddHandler objfrm.ProgressSPEDItem, AddressOf ProgressSPEDItem
            AddHandler objfrm.ProgressSPEDTotal, AddressOf ProgressSPEDTotal


            objfrm._LojaSelecionada = CStr(mCodLoja)
            objfrm._MultiLoja = Licenca_Multilojas
            objfrm.TransformarServicoEmAcrescimo = False
            objfrm.FazerRateioDeAcrescimoDesconto = True
            ' FrmLoad runs after the store, multi-store and adjustment flags are set; the Pre_Sped
            ' flags and ComCLS are assigned after it.
            objfrm.FrmLoad()
            objfrm.Pre_SpedPisCofins = False
            objfrm.Pre_SpedSintegra = False
            objfrm.ComCLS = FuncoesDados.ComCLS

            ' Slashes are stripped from the date texts, so store 3 with dd/MM/yyyy fields gives
            ' SPED_LOJA3_ddMMyyyy_ddMMyyyy.txt.
            Dim resultName As String = String.Format("SPED_LOJA{0}_{1}_{2}.txt", mCodLoja, Me.txtDataInicio.Text.Replace("/", ""), Me.txtDataFim.Text.Replace("/", ""))
            p.en = System.IO.Path.Combine(pathIni, resultName)

            objfrm._LojaSelecionada = CStr(mCodLoja)
            objfrm.itemDataUm = txtDataInicio.Text
            objfrm.itemDataDois = txtDataFim.Text

            ' Profile A or B comes from its radio button, and C is the fallback when neither is
            ' checked.
            If rdbPerfilA.Checked = True Then
                objfrm.itemPerfilSPED = "A"
            ElseIf rdbPerfilB.Checked = True Then
                objfrm.itemPerfilSPED = "B"
            Else
                objfrm.itemPerfilSPED = "C"
            End If

            objfrm.itemRetificacaoSPED = chkRetificacao.Checked
            objfrm.GerarC495 = chkC495.Checked


            ' The period start is copied into a shared field on ProcPAF.FuncoesAuxiliares before
            ' either generator runs.
            ProcPAF.FuncoesAuxiliares.FuncaoPeriodoInicio = objfrm.itemDataUm

            Dim inicio As DateTime = DateTime.Now
            ' The SPEDAntigo key in the INI file, default "0", picks the generator. When it is
            ' true, FrmEFD writes straight to p.en; otherwise the command from ObterComandoSPED
            ' runs through AsyncManager with its own progress message.
            If CBool2(ClassesMisterChefNet.ClasseFuncoesGerais.CampoLeINI("RELATORIO", "SPEDAntigo", "0", "C:\ms\misterchefnet\misterchefnet.ini")) Then
                objfrm.FrmEFD(p.en, filtros, False)
            Else
                Dim montagem = New v.z
                montagem.ep = p
                montagem.eo = ObterComandoSPED(mCodLoja, objfrm.itemPerfilSPED)
                Dim asy = New Util.AsyncManager
                asy.MessageProgressBar = "Aguarde, Gerando SPED..."
                asy.InvokeAsync(AddressOf montagem.eq, True)
            End If

            ' GetNomeArquivo gives the final file name for the generated path; the file is then
            ' copied there and the temporary one deleted.
            arquivoIni = FuncoesDados.ComCLS.GetNomeArquivo(p.en)

            If (System.IO.File.Exists(p.en)) Then
                ProgressSPEDTotal("Concluído", 100D)

                System.IO.File.Copy(p.en, arquivoIni, True)
                System.IO.File.Delete(p.en)
                ' The final file is read back as ISO-8859-1 so accented characters display
                ' correctly in txtSped.
                txtSped.Text = System.IO.File.ReadAllText(arquivoIni, System.Text.Encoding.GetEncoding("ISO-8859-1"))
                ' The elapsed time is measured from just before the generator choice, so it covers
                ' generation but not validation.
                MsgBox("O arquivo (" & arquivoIni & ") foi gerado!" + vbCrLf + " Tempo: " & DateTime.Now.Subtract(inicio).ToString(""), MsgBoxStyle.SystemModal + MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Else
                MsgBox("Não foi possível gerar o arquivo (" & p.en & "), tente novamente mais tarde." + vbCrLf + " Tempo: " & DateTime.Now.Subtract(inicio).ToString(""), MsgBoxStyle.SystemModal + MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If


        Catch ex As Exception
            ' Any exception is passed to the error logger with this form, instead of being shown
            ' through MsgBox as in frmOpen.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)

        End Try
    End Sub

End Class
