Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Código gerado pelo Windows Form Designer "

    Friend WithEvents PWBtObservacoes2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PWBTProduto12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PWBtListaSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblQtde As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PWBtListaDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtMais1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtMais2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtMenos2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtMenos1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblItens As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PnListaTotal As System.Windows.Forms.Panel
    Friend WithEvents lblOperacao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbAtendenteCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbAtendenteNome As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHEndereco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBLogoNFD As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBLogo2NFD As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtEntregarMesa As System.Windows.Forms.Label
    Friend WithEvents PbtxtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PblblOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaAgrupadas As System.Windows.Forms.ListView
    Friend WithEvents Col_Cartao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_CodigoCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_NomeCliente As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Limite As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Consumacao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_DifConsumacao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Sexo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_VIP As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtContadorInteiros As System.Windows.Forms.Label
    Friend WithEvents txtSubgrupoSelect As System.Windows.Forms.Label
    Friend WithEvents Col_Produto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Qtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Valor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Item As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtServico As System.Windows.Forms.Label

#End Region

End Class
