' Arranges the delivery-map form for two window widths, keeps a clock text box current from a
' timer, and opens map screens from two click handlers. The layout routine places each group box,
' header picture box and list in fixed pixel positions, with a larger set for wide windows and a
' smaller set otherwise. The header picture boxes are laid edge to edge over the grid columns,
' whose widths are set in the same branch. The map button builds a full address from the stored
' client address and the configured city and state before calling TelaMapaGoogle.
#Region "Imports"

Imports System.Data.SqlClient
Imports Conexao.FuncoesDados

#End Region

Partial Public Class FRM_Vendas_Entrega_Mapa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"

#End Region

#Region "Constrói / Destrói"
    ''' <summary>
    ''' Returns True once every control has been placed. Errors are reported and logged through
    ''' UsarCLS and give False, which can leave the layout part applied.
    ''' </summary>
    Private Function PosicionaObjetosTela2() As Boolean
        PosicionaObjetosTela2 = False
        Try

            ' Any width above 850 uses the wide layout; exactly 850 or less falls to the compact
            ' one.
            If Me.Width > 850 Then

                'GBox Pedido em Aberto
                MudaLocal(PanelControl2, 8, 39)
                MudaTamanho(PanelControl2, 1006, 678)

                MudaLocal(GBoxPedidos, 14, 8)
                MudaTamanho(GBoxPedidos, 978, 344)

                ' Each header starts where the previous one ends: 1+100=101, 101+100=201,
                ' 201+150=351, and so on, until Entregador ends at 843+133=976, inside the
                ' 978-wide group box.
                MudaLocal(PbHPedido, 1, 7)
                MudaTamanho(PbHPedido, 100, 21)

                MudaLocal(PbHTelefone, 101, 7)
                MudaTamanho(PbHTelefone, 100, 21)

                MudaLocal(PbHNome, 201, 7)
                MudaTamanho(PbHNome, 150, 21)

                MudaLocal(PbHEndereco, 351, 7)
                MudaTamanho(PbHEndereco, 230, 21)

                MudaLocal(PbHHora, 581, 7)
                MudaTamanho(PbHHora, 60, 21)

                MudaLocal(PbHHoraComb, 641, 7)
                MudaTamanho(PbHHoraComb, 82, 21)

                MudaLocal(PbHTempo, 723, 7)
                MudaTamanho(PbHTempo, 60, 21)

                MudaLocal(PbHSaida, 783, 7)
                MudaTamanho(PbHSaida, 60, 21)

                MudaLocal(PbHEntregador, 843, 7)
                MudaTamanho(PbHEntregador, 133, 21)

                ' The list starts at y 8, just under the headers at y 7 with height 21, so the
                ' headers sit over the top of the list as its column titles.
                MudaLocal(ListaPedidos, 1, 8)
                MudaTamanho(ListaPedidos, 974, 334)

                ' Most column widths here equal the header widths above, which keeps titles and
                ' data aligned; Entregador is 115 against its 133 header.
                Col_Pedido.Width = 100
                Col_Telefone.Width = 100
                Col_Nome.Width = 150
                Col_Endereco.Width = 230
                Col_Hora.Width = 60
                Col_Hora_Comb.Width = 82
                Col_Tempo.Width = 60
                Col_Saida.Width = 60
                Col_Entregador.Width = 115


                'GBox PRODUTOS
                MudaLocal(GBoxProdutos, 14, 368)
                MudaTamanho(GBoxProdutos, 978, 208)

                MudaLocal(PbHCodigo, 1, 7)
                MudaTamanho(PbHCodigo, 120, 21)

                MudaLocal(PbHProduto, 121, 7)
                MudaTamanho(PbHProduto, 280, 21)

                MudaLocal(PbHQuantidade, 401, 7)
                MudaTamanho(PbHQuantidade, 110, 21)

                MudaLocal(PbHValor, 511, 7)
                MudaTamanho(PbHValor, 110, 21)

                MudaLocal(PbHObs, 621, 7)
                MudaTamanho(PbHObs, 266, 21)

                MudaLocal(PbHItem, 887, 7)
                MudaTamanho(PbHItem, 89, 21)

                MudaLocal(ListaProdutos, 1, 8)
                MudaTamanho(ListaProdutos, 974, 198)

                Col_Codigo.Width = 120
                Col_Produto.Width = 280
                Col_Qtde.Width = 110
                Col_Valor.Width = 110
                Col_Obs.Width = 266
                ColunaItem.Width = 70

                'GBox LEGENDAS
                MudaLocal(GboxLegendas, 14, 595)
                MudaTamanho(GboxLegendas, 978, 72)

            Else

                'GBox Pedido em Aberto
                MudaLocal(PanelControl2, 8, 39)
                MudaTamanho(PanelControl2, 776, 504)

                MudaLocal(GBoxPedidos, 14, 8)
                MudaTamanho(GBoxPedidos, 748, 248)

                ' The compact header chain follows the same pattern: 1+65=66, 66+76=142, and so
                ' on, with the last header ending at 640+106=746 in a 748-wide box.
                MudaLocal(PbHPedido, 1, 7)
                MudaTamanho(PbHPedido, 65, 21)

                MudaLocal(PbHTelefone, 66, 7)
                MudaTamanho(PbHTelefone, 76, 21)

                MudaLocal(PbHNome, 142, 7)
                MudaTamanho(PbHNome, 126, 21)

                MudaLocal(PbHEndereco, 268, 7)
                MudaTamanho(PbHEndereco, 124, 21)

                MudaLocal(PbHHora, 392, 7)
                MudaTamanho(PbHHora, 47, 21)

                MudaLocal(PbHHoraComb, 439, 7)
                MudaTamanho(PbHHoraComb, 83, 21)

                MudaLocal(PbHTempo, 522, 7)
                MudaTamanho(PbHTempo, 58, 21)

                MudaLocal(PbHSaida, 580, 7)
                MudaTamanho(PbHSaida, 60, 21)

                MudaLocal(PbHEntregador, 640, 7)
                MudaTamanho(PbHEntregador, 106, 21)

                MudaLocal(ListaPedidos, 1, 8)
                MudaTamanho(ListaPedidos, 745, 238)

                Col_Pedido.Width = 65
                Col_Telefone.Width = 76
                Col_Nome.Width = 126
                Col_Endereco.Width = 124
                Col_Hora.Width = 47
                Col_Hora_Comb.Width = 83
                Col_Tempo.Width = 58
                Col_Saida.Width = 60
                Col_Entregador.Width = 92


                'GBox PRODUTOS
                MudaLocal(GBoxProdutos, 14, 262)
                MudaTamanho(GBoxProdutos, 748, 150)

                MudaLocal(PbHCodigo, 1, 7)
                MudaTamanho(PbHCodigo, 108, 21)

                MudaLocal(PbHProduto, 109, 7)
                MudaTamanho(PbHProduto, 234, 21)

                MudaLocal(PbHQuantidade, 343, 7)
                MudaTamanho(PbHQuantidade, 90, 21)

                MudaLocal(PbHValor, 433, 7)
                MudaTamanho(PbHValor, 85, 21)

                MudaLocal(PbHObs, 518, 7)
                MudaTamanho(PbHObs, 155, 21)

                MudaLocal(PbHItem, 673, 7)
                MudaTamanho(PbHItem, 73, 21)

                MudaLocal(ListaProdutos, 1, 8)
                MudaTamanho(ListaProdutos, 745, 140)

                Col_Codigo.Width = 108
                Col_Produto.Width = 234
                Col_Qtde.Width = 90
                Col_Valor.Width = 85
                Col_Obs.Width = 155
                ColunaItem.Width = 55

                'GBox LEGENDAS
                MudaLocal(GboxLegendas, 14, 421)
                MudaTamanho(GboxLegendas, 748, 72)

            End If

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Return False

        End Try
    End Function

#End Region

#Region "TEMPO"

    Private Sub Timer2_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer2.Elapsed
        Try
            ' The clock uses a two-digit year and 24-hour time without seconds. Any exception is
            ' swallowed, so a failed tick leaves the previous text.
            txtHora.Text = Format$(Now, "dd/MM/yy HH:mm")
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "LOAD MAPA"

    Private Sub PbMenuMapaEntregadores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuMapaEntregadores.Click
        Try

            ' FrmLoad is called before ShowDialog so the map form is prepared before it opens
            ' modally, blocking this form until it closes.
            FRM.FrmLoad()
            FRM.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "MAPA"

    Private Sub PbMapa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMapa.Click
        Try

            ' Errors from building or showing the map are swallowed, so a failed click has no
            ' visible effect.
            ChamaMapa()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ChamaMapa()
        Try

            ' Builds "client address - city,state" from the stored client address and the
            ' configured city and state, with no space after the comma. It overwrites
            ' ArmazenaEnderecoMapa before TelaMapaGoogle runs.
            ArmazenaEnderecoMapa = ArmazenaEnderecoClienteMapa & " - " & UsarCLS.ConfigCidade & "," & UsarCLS.ConfigEstado

            TelaMapaGoogle()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
