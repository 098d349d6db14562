' Shows a list of the fiscal notes of one order, optionally limited to one note type, under a
' header message. The ShowDialog overload loads the order through Pedido.ConsultarPedido with
' ConfigLoja and stores the trimmed message before opening the form modally. The Load handler then
' reads both fields, so the form expects to be opened through that overload. The OK button is the
' only code path here that sets DialogResult to OK.
Imports System.Windows.Forms
Imports ClassesMisterChefNet

Public Class FRM_Visualiza_Notas

    Private _pedido As Pedido
    Private _mensagem As String = String.Empty

    Public Sub New()

        InitializeComponent()

    End Sub

    Public Property OnlyTipoNota() As TipoNota
        Get
            Return _onlyTipoNota
        End Get
        Set(ByVal value As TipoNota)
            _onlyTipoNota = value
        End Set
    End Property
    ''' <summary>
    ''' TipoNota.Nothing means no filter, so every note of the order is listed.
    ''' </summary>
    Private _onlyTipoNota As TipoNota = TipoNota.Nothing

    Private Sub FRM_Visualiza_Notas_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        lblTopo.Text = _mensagem

        ' Each row shows the note type's description in the first column and NumeroNF in the
        ' second. EnsureVisible scrolls to the row just added. For example, with OnlyTipoNota set
        ' to one type, notes of any other type are skipped.
        For Each notaFiscal As NotaFiscalPedido In _pedido.NotasFiscais

            If _onlyTipoNota = TipoNota.Nothing Then
                Dim item = New ListViewItem(MovimentoUtil.GetDescricaoTipoNota(notaFiscal.TipoNota))
                item.SubItems.Add(notaFiscal.NumeroNF.ToString())
                lstNotas.Items.Add(item)
                lstNotas.EnsureVisible(lstNotas.Items.Count - 1)
            Else

                If notaFiscal.TipoNota = _onlyTipoNota Then
                    Dim item = New ListViewItem(MovimentoUtil.GetDescricaoTipoNota(notaFiscal.TipoNota))
                    item.SubItems.Add(notaFiscal.NumeroNF.ToString())
                    lstNotas.Items.Add(item)
                    lstNotas.EnsureVisible(lstNotas.Items.Count - 1)
                End If

            End If

        Next

    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Close()

    End Sub
    Public Overloads Function ShowDialog(codigoPedido As Integer, Optional mensagem As String = Nothing) As DialogResult
        Dim pedidoObj As New Pedido

        _pedido = pedidoObj.ConsultarPedido(codigoPedido, ConfigLoja)
        ' A missing message becomes an empty header rather than Nothing, and surrounding spaces
        ' are removed.
        _mensagem = If(mensagem, String.Empty).Trim()

        ' This blocks until the form closes. A close that does not go through btnOk leaves the
        ' modal result at Cancel.
        Me.ShowDialog()

        Return Me.DialogResult

    End Function
End Class
