' Partial form class that sets up and guards a Sintegra text-generation screen. On load, frmOpen
' collapses the period panel, defaults month and year to the current date and, only with the
' multi-store license, shows the store grid with the current store ticked. Both the menu item and
' the filter button start generation through frmSintegra. abertoCaixa reports cash registers still
' open in the chosen month and year and returns False so a caller can stop.
Option Strict Off
Option Explicit On

Imports ClassesSelleRioNet.CLS_DataSalao

Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    '----------------------------------------------------------------
#Region "Variáveis"
    '----------------------------------------------------------------

    '----------------------------------------------------------------
#End Region '***( V A R I A V E I S )********************************
    '----------------------------------------------------------------


    '----------------------------------------------------------------
#Region "Eventos"
    '----------------------------------------------------------------

    Private Sub FRM_Sintegra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*****[ INICIALIZAÇÃO DO MÓDULO ]************************************

        Try
            ' frmOpen catches its own errors, shows them and returns False; the result is ignored
            ' here.
            frmOpen()
        Catch ex As Exception
        End Try
    End Sub


#End Region ' ***( E V E N T O S )***********************************
    '----------------------------------------------------------------


    '----------------------------------------------------------------
#Region "Funções"
    '----------------------------------------------------------------

    Private Function frmOpen() As Boolean
        '*****[ FUNÇÃO P/ INICIAR O MÓDULO ]*********************************

        Dim Cont As Integer

        ' The month and year editors are disabled while their values are set, then enabled again.
        Try

            ' **[ variaveis de controle da tela ]*********************************
            OtkPanelPeriodo.Collapsed = True
            OtkPanelLoja.Collapsed = False
            ' **[ variaveis de controle da tela ]*********************************


            '*** [ INICALIZAÇÃO DE DATA E HORA ] ********

            txtMes.Enabled = False
            txtAno.Enabled = False

            txtMes.Value = Now.Month
            txtAno.Value = Now.Year

            txtMes.Enabled = True
            txtAno.Enabled = True

            '*** [ INICALIZAÇÃO DE DATA E HORA ] ********

            '***[ verificação da licença multi loja, cria menu de loja ] ***************************
            If Licenca_Multilojas = False Then
                ' Without the multi-store license the store panel is hidden and the F9/F10 mark
                ' and unmark menu items are blocked, leaving only the current store.
                OtkPanelLoja.Visible = False
                BloqueiaMenu(pbMenuMarcarLojas)
                BloqueiaMenu(PbMenuDesmarcarLoja)
            Else
                OtkPanelLoja.Visible = True
                DesbloqueiaMenu(pbMenuMarcarLojas, Shortcut.F9)
                DesbloqueiaMenu(PbMenuDesmarcarLoja, Shortcut.F10)

                ' ** carrega grid da tela de loja
                CarregaLojasRelatorios(gdControl)


                ' ** seleciona loja unica atual
                For Cont = 0 To GridView5.DataRowCount - 1
                    ' Both sides go through C_dblCampo, so the configured store code and the
                    ' grid's display text are compared as numbers, not as text.
                    If C_dblCampo(UsarCLS.ConfigLoja) = C_dblCampo(GridView5.GetRowCellDisplayText(Cont, "Código Loja")) Then
                        GridView5.SetRowCellValue(Cont, "Marcar", True)
                    End If
                Next

            End If
            '***[ verificação da licença multi loja ] ***************************

            Return True

        Catch ex As Exception
            ' After the message the function returns its default, False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Empties the rich text box rTxtSintegra.
    ''' </summary>
    Private Sub frmClear()
        Try
            rTxtSintegra.Text = Nothing
        Catch Ex As Exception
        End Try
    End Sub


#Region "frmSintegra"

    Private Sub PbMenuGeraTxtSintegra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGeraTxtSintegra.Click
        Try
            frmSintegra()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The query returns False at once if it fails. On an error the function shows the message and
    ''' also returns False.
    ''' </summary>
    Private Function abertoCaixa() As Boolean
        Dim rsAux As DataSet
        Dim Cont As Integer
        Dim CaixasAberto As String

        Try
            ' ** verifica caixas abertos no mês/ano selecionado
            If RetornaConsulta(rsAux, UsarCLS.ConexaoDados, "SELECT * FROM [Caixas em Uso] WHERE MONTH([Data Caixa]) = " & C_numCampo(txtMes.Text, False) & " AND YEAR([Data Caixa]) = " & C_numCampo(txtAno.Text, False) & " ORDER BY [Numero Caixa]", False) = False Then Return False
            If rsAux.Tables(0).Rows.Count <> 0 Then
                For Cont = 0 To rsAux.Tables(0).Rows.Count - 1
                    ' Each open register adds one line, "number-name (date)" ending in Chr(13).
                    ' With no rows CaixasAberto stays Nothing, Trim gives "" and the function
                    ' returns True.
                    CaixasAberto = CaixasAberto + (rsAux.Tables(0).Rows(Cont)("Numero Caixa") & "-" & rsAux.Tables(0).Rows(Cont)("Nome Caixa") & " (" & C_Date(CStr(rsAux.Tables(0).Rows(Cont)("Data Caixa"))) & ")" & Chr(13))
                Next
            End If
            ' ** verifica caixas abertos no mês/ano selecionado

            If Trim(CaixasAberto) <> "" Then
                ' After the loop Cont equals the row count. With one row the loop runs with Cont =
                ' 0 and ends at 1, which picks the singular message. With two or more rows the
                ' plural message is shown.
                If Cont = 1 Then
                    MsgBox("Não é possível gerar o sintegra, o seguinte caixa está aberto:" + Chr(13) + Chr(13) + CaixasAberto + Chr(13) + "feche-o para proseguir !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                Else
                    MsgBox("Não é possível gerar o sintegra, os seguintes caixas estão abertos:" + Chr(13) + Chr(13) + CaixasAberto + Chr(13) + "feche-os para proseguir !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                End If
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region
#End Region ' ***( F U N Ç Õ E S )***********************************
    '----------------------------------------------------------------

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' The filter button starts the same generation as the menu item. Its errors are discarded.
        Try
            frmSintegra()
        Catch ex As Exception
        End Try
    End Sub

End Class
