Imports SegurancaSelleRio.Classes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports ClassesSelleRioNet.ClassesDiversas
Imports ClassesSelleRioNet.ControleCaixaNET
Imports ClassesSelleRioNet.ReportDLL.ClassesVendas
Imports System.Drawing.Printing
Imports Controles
Imports ClassesSelleRioNet.MovimentoCofreNET

Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents txtCampo1_1 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_2 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_3 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_4 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_5 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_6 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_7 As Controles.TextoNumerico
    Friend WithEvents txtCampo1_8 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_6 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_5 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_4 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_3 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_2 As Controles.TextoNumerico
    Friend WithEvents txtCampo2_1 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_5 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_4 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_3 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_2 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_1 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_6 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_11 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_10 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_9 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_8 As Controles.TextoNumerico
    Friend WithEvents txtCampo3_7 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_6 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_5 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_4 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_2 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_1 As Controles.TextoNumerico
    Friend WithEvents txtCampo4_3 As Controles.TextoNumerico
    Friend WithEvents outlookOutro As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents lblCampo2_1 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2_6 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2_5 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2_4 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2_3 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2_2 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_1 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_8 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_7 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_6 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_5 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_4 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_3 As System.Windows.Forms.Label
    Friend WithEvents lblCampo1_2 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_11 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_10 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_9 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_8 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_7 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_1 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_6 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_5 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_4 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_3 As System.Windows.Forms.Label
    Friend WithEvents lblCampo3_2 As System.Windows.Forms.Label
    Friend WithEvents lblCampo4_6 As System.Windows.Forms.Label
    Friend WithEvents lblCampo4_5 As System.Windows.Forms.Label
    Friend WithEvents lblCampo4_4 As System.Windows.Forms.Label
    Friend WithEvents lblCampo4_2 As System.Windows.Forms.Label
#End Region

End Class
