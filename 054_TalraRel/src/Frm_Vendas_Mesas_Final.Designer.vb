Partial Class FRM_Vendas_Mesas_Final
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButton3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cmdSupport As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cmdHome As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cmdNext As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents cmdPrevious As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Menu_Operacoes_Cancelar_Tudo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PowerButton11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton32 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton31 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton30 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton29 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaProdutos As System.Windows.Forms.ListView
    Friend WithEvents PowerButton13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblAtendenteProduto As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PowerButton15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents StiGroupLine1 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents StiGroupLine2 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents StiGroupLine3 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents StiGroupLine4 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ListaAgrupadas As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton17 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton18 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton19 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton20 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents lblTotalMesasAbertas As System.Windows.Forms.Label
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblStatusMesa As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents PwBtVersaoMisterChef As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents PwBtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFechaConta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRecebeConta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ArmazenaMesa As System.Windows.Forms.Label
    Friend WithEvents pboxStatusMesa As System.Windows.Forms.PictureBox
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PBOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pboxMesaAberta As System.Windows.Forms.PictureBox
    Friend WithEvents pboxMesaFechada As System.Windows.Forms.PictureBox
    Friend WithEvents pboxSemMesa As System.Windows.Forms.PictureBox
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents PBExibicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaHora As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents lblTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaAtendente As System.Windows.Forms.ColumnHeader
    Friend WithEvents PWBtHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblItens As System.Windows.Forms.Label
End Class
