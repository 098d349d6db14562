' Lets the user pick a month, a year and, under the multi-store licence, a set of stores, then
' builds a Sintegra file per store and shows their joined text. Load calls frmOpen to set defaults
' and pre-mark the configured store. The menu item and the filter button both run frmSintegra.
' frmSintegra first clears the text box and asks abertoCaixa whether any register of that month is
' still open. txtMes and txtAno feed both the open-register query and the period given to each
' store's generator.
Imports DevExpress.XtraEditors
Imports MisterChefNet
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports System.Windows.Forms
Imports RenroNex
Imports System.Data.DataRowExtensions
Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Sintegra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Load swallows any error here, while frmOpen shows its own errors in a message box.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            Call frmOpen()
        Catch ex As Exception

        End Try
    End Sub

#Region "FUNÇÕES"
    Private Function frmOpen() As Boolean
        Dim result = False
        Try
            Me.OtkPanelPeriodo.Collapsed = True
            Me.OtkPanelLoja.Collapsed = False

            Me.txtMes.Enabled = False
            Me.txtAno.Enabled = False

            txtMes.Value = Now.Month
            txtAno.Value = Now.Year

            txtMes.Enabled = True
            txtAno.Enabled = True

            '27/02/2014
            ' Verifica multi-lojas
            If Licenca_Multilojas = False Then
                OtkPanelLoja.Visible = False

                BloqueiaMenu(btnMenuMarcarLojas)
                BloqueiaMenu(btnMenuDesmarcarLoja)
            Else
                OtkPanelLoja.Visible = True

                Call DesbloqueiaMenu(Me.btnMenuMarcarLojas, Shortcut.F9)
                Call DesbloqueiaMenu(Me.btnMenuDesmarcarLoja, Shortcut.F10)

                Call CarregaLojasRelatorios(Me.gdControl)

                ' Pre-marks every grid row whose store code matches ConfigLoja; both sides go
                ' through C_dblCampo before comparing.
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If C_dblCampo(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) = C_dblCampo((Me.GridView5.GetRowCellDisplayText(i, "Código Loja"))) Then
                        Call GridView5.SetRowCellValue(i, "Marcar", True)
                    End If
                Next
            End If

            ' Only reached when nothing threw; Load ignores this result.
            result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return result
    End Function

    Private Sub frmClear()
        Try
            rTxtSintegra.Text = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Generates the Sintegra file of the chosen month for each chosen store (the current store
    ''' without the multi-store licence) through ProcPAF's Frm_Vendas_Periodo.FrmSintegra, the
    ''' program's Sintegra writer, and shows the files' text. Open registers of the month stop it.
    ''' </summary>
    Private Function frmSintegra() As Boolean
        Dim result As Boolean = False
        Try
            frmClear()
            If Not abertoCaixa() Then Return False

            ' The period runs from day 1 to one month later minus a day. For month 4 it ends on
            ' day 30. For month 12, AddMonths rolls into January of the next year and then steps
            ' back to the 31st.
            Dim dataInicio As Date = DateSerial(CInt(txtAno.Value), CInt(txtMes.Value), 1)
            Dim lojas As New List(Of String)
            If Licenca_Multilojas Then
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    ' A row counts as chosen only when the Marcar cell's display text is
                    ' "Checked"; the store code is taken as the displayed text.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then lojas.Add(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                Next
            Else
                lojas.Add(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            End If
            If lojas.Count = 0 Then
                MsgBox("Nenhuma loja selecionada!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Return False
            End If

            lblAguarde.Visible = True
            FuncoesDados.FrmEvento()
            For Each loja As String In lojas
                Dim arqName As String = ""
                ' A new generator per store keeps one store's state from reaching the next. Store
                ' and licence are set before FrmLoad, and the period after it.
                Dim sintegra As New ProcPAF.Frm_Vendas_Periodo
                sintegra._LojaSelecionada = loja
                sintegra._MultiLoja = Licenca_Multilojas
                sintegra.FrmLoad()
                sintegra.itemDataUm = Format(dataInicio, "dd/MM/yyyy")
                sintegra.itemDataDois = Format(dataInicio.AddMonths(1).AddDays(-1), "dd/MM/yyyy")
                ' The generator returns the file path through arqName. A failure skips the
                ' remaining stores and leaves result False, but text already appended for earlier
                ' stores stays in the box.
                If Not sintegra.FrmSintegra(arqName) Then Exit Try
                ' Reads with the system's default ANSI code page and adds a line break after each
                ' file.
                rTxtSintegra.AppendText(System.IO.File.ReadAllText(arqName, System.Text.Encoding.Default) & vbCrLf)
            Next
            result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every exit, including the early returns before the label was shown.
            lblAguarde.Visible = False
        End Try
        Return result
    End Function

    Private Sub btnMenuGeraTxtSintegra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGeraTxtSintegra.ItemClick
        Try
            Call frmSintegra()
        Catch ex As Exception

        End Try
    End Sub


    Private Function abertoCaixa() As Boolean
        Dim result = False

        Try
            'Verifica se existe algum caixa aberto
            Dim cDados As DataSet
            Dim totalaberto As Integer
            Dim cont As Integer
            Dim abertos As String

            ' Lists the registers in use whose Data Caixa falls in the chosen month and year. A
            ' failed query returns False without a message from this method.
            If RetornaConsulta(cDados, Configuracoes.Config.ConexaoDados, "SELECT * FROM [Caixas em Uso] WHERE MONTH([Data Caixa]) = " & C_numCampo(txtMes.Text, False) & " AND YEAR([Data Caixa]) = " & C_numCampo(txtAno.Text, False) & " ORDER BY [Numero Caixa]", False) = False Then
                result = False
                GoTo Sair
            End If

            If cDados.Tables(0).Rows.Count = 0 Then
            Else
                For cont = 0 To cDados.Tables(0).Rows.Count - 1
                    ' abertos starts as Nothing, and string concatenation treats it as empty. Each
                    ' open register adds "number-name (date)" and a carriage return.
                    abertos += cDados.Tables(0).Rows(cont).Item("Numero Caixa") & "-" & cDados.Tables(0).Rows(cont).Item("Nome Caixa") & " (" & C_Date(CStr(cDados.Tables(0).Rows(cont).Item("Data Caixa"))) & ")" & Chr(13)
                Next
            End If

            ' Trim of Nothing yields "", so no rows means no register is open.
            If Trim(abertos) <> "" Then
                ' After the loop, cont equals the row count. With one row the loop runs for 0 and
                ' exits at 1, which picks the singular message.
                If cont = 1 Then
                    Call MsgBox("Não é possível gerar o sintegra, o seguinte caixa está aberto:" + Chr(13) + Chr(13) + abertos & Chr(13) & "feche-o para proseguir !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Else
                    Call MsgBox("Não é possível gerar o sintegra, os seguintes caixas estão abertos:" + Chr(13) + Chr(13) + abertos & Chr(13) & "feche-os para proseguir !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If
                GoTo Sair
            End If

            result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
' The GoTo jumps skip the line that sets result to True, so those paths return False.
Sair:
        Return result
    End Function
#End Region

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' Same route as the menu item; the Boolean result is discarded.
            Call frmSintegra()
        Catch ex As Exception

        End Try
    End Sub


End Class
