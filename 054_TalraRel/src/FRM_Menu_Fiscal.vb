' A fiscal menu form in which the public MostraOpcoesECF flag controls which ECF-related buttons
' are enabled and whether the menu control shows ECF items. Pressing Escape or the end button
' closes the form through FrmClose. Each menu button press passes the shared CLS and ECF objects
' from FuncoesDados to the menu control.
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports SegurancaMisterChef
Imports TorneVan
Imports Stimulsoft.Report

Partial Public Class FRM_Menu_Fiscal

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Defaults to True, so every ECF option is enabled unless a caller clears it before the form
    ''' loads.
    ''' </summary>
    Public MostraOpcoesECF As Boolean = True

    Private Sub FRM_Menu_Fiscal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            PbMenuFiscalLX.Enabled = MostraOpcoesECF
            PbMenuFiscalLMFC.Enabled = MostraOpcoesECF
            PbMenuFiscalLMFS.Enabled = MostraOpcoesECF
            PbMenuFiscalEspelhoMFD.Enabled = MostraOpcoesECF
            PbMenuFiscalArqMFD.Enabled = MostraOpcoesECF
            PbMenuFiscalMeioPagamento.Enabled = MostraOpcoesECF
            PbMenuFiscalIdentificacaoPAFECF.Enabled = MostraOpcoesECF
            PbMenuFiscalTransferenciaMesa.Enabled = MostraOpcoesECF
            PbMenuFiscalMesasEmAberto.Enabled = MostraOpcoesECF

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Menu_Fiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                FrmClose()
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmClose()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuFiscal_MenuButtonPressed(ByVal sender As Object) Handles PbMenuFiscal.MenuButtonPressed

        Try

            ' These are assigned again on every press, so the menu always uses the current shared
            ' objects.
            PbMenuFiscal.UsarCLS = FuncoesDados.UsarCLS
            PbMenuFiscal.UsarECF = FuncoesDados.UsarECF
            PbMenuFiscal.ExibirItensECF = MostraOpcoesECF

        Catch ex As Exception
            ' Only this handler logs its errors; the others discard exceptions.
            FuncoesDados.UsarCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

End Class
