' Routes a card (TEF) payment on the payment form to the handler that matches the configured TEF
' type and whether touch mode is on. Non-touch card paths set TipoTEF, TipoOperacaoTEF and
' MultiplyPgto and then call FinallyPagamento with the sale's GuidVendaGravar. AbrirGaveta opens
' the cash drawer only for cash or fully card-covered payments. VerificaDivisaoCupomIniciada
' checks the split-receipt table for the current table number.
Imports Util
Imports System.Data.SqlClient
Imports System.Linq

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.ServiceModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.XtraBars


Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports RenroNex.Helpers
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Variaveis Publicas
    '******************

#Region "Variaveis de TEF"
#End Region

    Private Sub Click_TEF_Padrao()
        Try
            ' ToUpper makes the "OUTROS" check case-insensitive. Any other TEF name goes to the
            ' standard touch or menu handler.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper <> "OUTROS" Then
                If ComCLS.UsandoTouch = True Then
                    btnTefTouch_Click(Nothing, Nothing)
                Else
                    btnMenuTEFPadrao_ItemClick(Nothing, Nothing)
                End If
            Else
                If Config.Config_Perifericos_TEF_Dedicado = True Then

                    ' In touch mode, Exit Sub stops the card fields from being set here, because
                    ' Click_Cartao_Touch handles the payment.
                    If ComCLS.UsandoTouch = True Then
                        Click_Cartao_Touch("Dedicado")
                        Exit Sub
                    End If

                    ' These fields are set before FinallyPagamento runs.
                    TipoTEF = "Dedicado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)

                Else

                    If ComCLS.UsandoTouch = True Then
                        Click_Cartao_Touch("GPDiscado")
                        Exit Sub
                    End If
                    ' This is the same as the dedicated branch but with type "GPDiscado", used
                    ' when no dedicated TEF peripheral is configured.
                    TipoTEF = "GPDiscado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)

                End If
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#Region "Metodos TEF Hipercard"
    Private Sub btnMenuTEFHipercard_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTEFHipercard.ItemClick
        Try
            Click_TEF_Hiper()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
    Private Sub Click_TEF_Hiper()
        Try
            If ComCLS.UsandoTouch = True Then
                Click_Cartao_Touch("Hipercard")
                Exit Sub
            End If

            TipoTEF = "Hipercard"
            TipoOperacaoTEF = "CARTAO"
            MultiplyPgto = True
            ' The last argument is False here, while the default TEF paths pass True.
            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

    Private Sub AbrirGaveta(ByVal tef As Boolean, ByVal ValorCompletoTef As Boolean)
        'VERIFICACAO GAVETA CONFIGURADA
        If tef = False Or ValorCompletoTef = True Then
            GavetaDinheito(False)
            ControleGaveta()
        End If
        'FIM VERIFICACAO GAVETA CONFIGURADA
    End Sub

    Private Function VerificaDivisaoCupomIniciada(ByVal divisaoIniciada As Boolean) As Boolean
        Dim ConexaoProd As String
        ' An offline terminal reads the local database instead of the main one.
        If ComCLS.TerminalOffLine = True Then
            ConexaoProd = Config.ConexaoDadosLocal
        Else
            ConexaoProd = Config.ConexaoDados
        End If

        ' With no card entries (Nothing or Count 0), no query runs and the function returns False.
        If IsNothing(CartoesCredito) = False Then
            If CartoesCredito.Count > 0 Then
                Dim SQL As String = ""

                ' With divisaoIniciada set, this matches splits that are closed or have a TEF NSU.
                ' Otherwise it matches splits still without an NSU. The Mesa value comes from
                ' arzNumero.
                If divisaoIniciada = True Then
                    SQL = String.Format("SELECT ISNULL([COO], 0) AS COO FROM [DIVIDE CUPOM] WHERE [Mesa] = {0} AND ([Encerrado] = 1 OR ISNULL([NsuTef],0) > 0)", Util.Numero.banco(arzNumero, False))
                Else
                    SQL = String.Format("SELECT ISNULL([COO], 0) AS COO FROM [DIVIDE CUPOM] WHERE [Mesa] = {0} AND ISNULL([NsuTef],0) = 0", Util.Numero.banco(arzNumero, False))
                End If

                Dim dt As New DataTable
                dt = ComCLS.GetDataTable(ConexaoProd, SQL, True)

                If IsNothing(dt) = False Then
                    ' Any matching row gives True. A null table or one with no rows falls through
                    ' to False.
                    If dt.Rows.Count > 0 Then
                        Return True
                    End If
                End If

            End If
        End If

        Return False
    End Function

End Class
