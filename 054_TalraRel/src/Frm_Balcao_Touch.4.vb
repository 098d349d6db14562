' Lays out the touch counter form for an 800×600 screen by giving fixed fonts, sizes and
' coordinates to controls the form already owns. Nothing here is computed from the current screen
' or form size. The single method works top to bottom: the header labels and quantity controls,
' then the four-row totals panel, then five button grids. Those grids are two blue function rows,
' 36 product slots, a numeric keypad, 18 observation slots and 12 group slots. The grids share one
' set of local width, height and column values, so a change to LarguraBotao or a ColunaBotao value
' shifts every grid that uses it. Controls and properties not named here keep their designer
' settings.
Imports System.Drawing.Printing
Partial Public Class Frm_Balcao_Touch
    Inherits Form



    ''' <summary>
    ''' Lays the counter screen out for an 800×600 display using fixed pixel sizes and positions, so
    ''' every coordinate below assumes that form size. Locations are relative to each control's
    ''' parent, so values that look alike may belong to different panels.
    ''' </summary>
    Private Sub IniciarTela800x600()

        ' This caption is set here because this layout sizes the button to LarguraBotao ×
        ' AlturaBotaoAzul (71×48 px).
        btnCancelaTudo.Text = "Cancela Op."
        ' Setting the form size in code means this layout does not depend on the designer size.
        ' The lowest placements below stay inside 600: group row 2 at 540 plus 40 ends at 580, and
        ' the operator strip starts at 582.
        Me.Size = New Size(800, 600)
        ' PnProdutos is 500 px wide. The button grids below are sized to fit it: the last column
        ' starts at 450 and its 48-px buttons end at 498.
        PnProdutos.Size = New Size(500, 600)


        ' Operator label and box sit on the last strip of the 600-px form, at y = 582.
        lblOperador.Location = New Point(0, 582)
        ' Only Location is set for lblOperador and txtOperador, so their sizes and fonts stay as
        ' designed. The label at x = 0 has the 17 px before the box on this strip.
        txtOperador.Location = New Point(17, 582)
        ' lstProduto gets a bold 8-pt header and a smaller 7.5-pt regular body in navy. These
        ' fonts use the three-argument constructor, so they take the library defaults for unit and
        ' character set instead of the explicit form used by most fonts below.
        lstProduto.HeaderFont = New Font("Arial", 8, FontStyle.Bold)
        lstProduto.Font = New Font("Arial", 7.5, FontStyle.Regular)
        lstProduto.ForeColor = Color.Navy
        ' Only four list columns are sized here, taking 45 + 50 + 25 + 27 = 147 px in total. Any
        ' other column keeps its designer width.
        Col_Qtde.Width = 45
        Col_Valor.Width = 50
        Col_Item.Width = 25
        Col_Unidade.Width = 27
        ' The last Font argument is GDI character set 0 (ANSI_CHARSET). The same constructor form
        ' is used for every font in this method.
        lblOperacao.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        ' lblOperacao and txtMesa share the 12-pt bold font, the 24-px height and y = 26, so they
        ' form one row from 26 to 50. Because txtMesa starts at x = 94, the label has 88 px from
        ' its own start at x = 6.
        lblOperacao.Height = 24
        lblOperacao.Location = New Point(6, 26)
        txtMesa.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtMesa.Height = 24
        txtMesa.Location = New Point(94, 26)

        ' btnAgupaCartoes gets a 7-pt font and a height of 30, spanning y = 23 to 53. Its width is
        ' not set here, so it keeps the designer value.
        btnAgupaCartoes.Font = New Font("Arial", 7, FontStyle.Regular)
        btnAgupaCartoes.Height = 30
        btnAgupaCartoes.Location = New Point(237, 23)

        ' The attendant row starts at y = 56, 6 px below the 26-to-50 row above. It repeats that
        ' row's 12-pt bold font and 24-px height, and the code box starts at x = 181.
        PbAtendenteNome.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        PbAtendenteNome.Height = 24
        PbAtendenteNome.Location = New Point(6, 56)
        PbAtendenteCodigo.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        PbAtendenteCodigo.Height = 24
        PbAtendenteCodigo.Location = New Point(181, 56)
        ' Only the locations of these three buttons change, all at y = 89. The two list buttons
        ' sit 50 px apart at x = 6 and 56, and btnPedidosPendentes follows at 117. Their sizes
        ' stay as designed.
        btnListaSobe.Location = New Point(6, 89)
        btnListaDesce.Location = New Point(56, 89)
        btnPedidosPendentes.Location = New Point(117, 89)

        ' btnOfertasFidelidadeWeb gets the same 7-pt font, 30-px height and y = 23 as
        ' btnAgupaCartoes, plus a fixed width of 50 px.
        btnOfertasFidelidadeWeb.Font = New Font("Arial", 7, FontStyle.Regular)
        btnOfertasFidelidadeWeb.Height = 30
        btnOfertasFidelidadeWeb.Width = 50
        btnOfertasFidelidadeWeb.Location = New Point(190, 23)

        ' lblCupons, Label11 and lblItens share y = 97 and the 12-pt bold font. Only lblCupons is
        ' given a width.
        lblCupons.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblCupons.Location = New Point(106, 97)
        lblCupons.Width = 83

        Label11.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New Point(180, 97)
        
        lblItens.Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblItens.Location = New Point(237, 97)
        ' A short caption keeps the label inside the 35 px between x = 7 and lblQtde at x = 42.
        Label9.Text = "Qt:"
        ' Label9 and lblQtde use a 14-pt bold font at y = 145, which is 8 px lower than the four
        ' quantity buttons at y = 137.
        Label9.Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New Point(7, 145)
        lblQtde.Font = New Font("Arial", 14, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblQtde.Location = New Point(42, 145)
        ' The four quantity buttons step 56 px apart on one row, at x = 77, 133, 189 and 245. Only
        ' their locations are set.
        btnMais1.Location = New Point(77, 137)
        btnMenos1.Location = New Point(133, 137)
        btnMenos2.Location = New Point(189, 137)
        btnMais2.Location = New Point(245, 137)
        ' lblObservacao is placed at (6, 137), the same area as Label9 and the quantity buttons,
        ' and uses a smaller 9-pt bold font.
        lblObservacao.Font = New Font("Arial", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblObservacao.Location = New Point(6, 137)


        ' Panel3 holds four total rows: 3+19=22, 24+19=43, 45+19=64 and 64+24=88. That leaves 5 px
        ' spare in 93. A taller row or a bigger font needs this height raised.
        Panel3.Height = 93

        ' Each label and value pair shares one y value and a 19-px height. The labels start at x =
        ' 6 and the values near x = 200, so each row reads with the caption on the left and the
        ' amount on the right.
        lblSubtotal.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblSubtotal.Location = New Point(6, 3)
        lblSubtotal.Height = 19
        txtSubtotal.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtSubtotal.Location = New Point(202, 3)
        txtSubtotal.Height = 19

        ' This is the same point and size as txtSubtotal, so the two boxes occupy one spot.
        txtSubtotal2.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtSubtotal2.Location = New Point(202, 3)
        txtSubtotal2.Height = 19

        lblServico.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblServico.Location = New Point(6, 24)
        lblServico.Height = 19
        txtServico.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtServico.Location = New Point(201, 24)
        txtServico.Height = 19

        lblDesconto.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblDesconto.Location = New Point(6, 45)
        lblDesconto.Height = 19
        txtDesconto.Font = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtDesconto.Location = New Point(201, 45)
        txtDesconto.Height = 19

        ' The total row pairs an 18-pt font with a 24-px height, while the three rows above use 10
        ' pt and 19 px. That makes the total the largest text in the panel.
        lblTotal.Height = 24
        lblTotal.Font = New Font("Arial", 18, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        lblTotal.Location = New Point(6, 64)
        txtTotal.Height = 24
        txtTotal.Font = New Font("Arial", 18, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        txtTotal.Location = New Point(201, 64)


        ' Shared sizes for every grid. LarguraBotao plus a 3-px gap gives the 74-px column pitch
        ' used by ColunaBotao1..7.
        Dim LarguraBotao As Integer = 71
        ' Heights differ per grid: blue function buttons are 48, product and keypad buttons 58,
        ' and observation and group buttons 40. The column-7 buttons use a literal width of 48
        ' instead of LarguraBotao.
        Dim AlturaBotaoAzul As Integer = 48
        Dim AlturaBotaoProduto As Integer = 58
        Dim AlturaBotaoObservacao As Integer = 40
        Dim AlturaBotaoGrupo As Integer = 40
        ' Every blue button except btnNPessoas and btnTicketMedio is 71×48. That width fits one
        ' 74-px column step and leaves a 3-px gap to the next button.
        btnRecebimento.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnMudaOperador_FechaConta.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnCardapio.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnFuncao.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnDesconto.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnMenuFiscal.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        ' This button and btnTicketMedio are narrower than LarguraBotao. In column 7 they end at
        ' 450+41=491, inside the 500-px panel.
        btnNPessoas.Size = New Size(41, 48)
        ' btnMapa gets the same 71×48 as btnDesconto because the two are later placed in the same
        ' slot, so either one fills it exactly.
        btnMapa.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnPedido_IdentificaCliente.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnCancelaTudo.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnCancelaItem.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnCancelaUltimo.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnTrocaProduto.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnFim.Size = New Size(LarguraBotao, AlturaBotaoAzul)
        btnTicketMedio.Size = New Size(41, 48)
        ' Each product button gets Size and then BordaRedonda. Each row's column-7 button is sized
        ' between the groups of six, so this list follows the grid row by row: btnProduto1 to 6,
        ' then btnProdutoSobe, then btnProduto7 to 12, then btnMaisVendidos, and so on.
        btnProduto1.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        ' Only the product and group buttons get BordaRedonda here. The function, keypad and
        ' observation buttons are left as they were.
        btnProduto1.BordaRedonda = 10
        btnProduto2.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto2.BordaRedonda = 10
        btnProduto3.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto3.BordaRedonda = 10
        btnProduto4.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto4.BordaRedonda = 10
        btnProduto5.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto5.BordaRedonda = 10
        btnProduto6.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto6.BordaRedonda = 10
        ' The column-7 buttons (Sobe, MaisVendidos, Adicional, Desce and their observation and
        ' group counterparts) are 48 wide. At 71 they would end at 521 and run past the 500-px
        ' panel.
        btnProdutoSobe.Size = New Size(48, AlturaBotaoProduto)
        btnProduto7.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto7.BordaRedonda = 10
        btnProduto8.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto8.BordaRedonda = 10
        btnProduto9.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto9.BordaRedonda = 10
        btnProduto10.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto10.BordaRedonda = 10
        btnProduto11.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto11.BordaRedonda = 10
        btnProduto12.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto12.BordaRedonda = 10
        ' Like btnProdutoSobe, btnAdicional and btnProdutoDesce, btnMaisVendidos gets no
        ' BordaRedonda. Only the numbered product buttons get it.
        btnMaisVendidos.Size = New Size(48, AlturaBotaoProduto)
        btnProduto13.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto13.BordaRedonda = 10
        btnProduto14.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto14.BordaRedonda = 10
        btnProduto15.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto15.BordaRedonda = 10
        btnProduto16.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto16.BordaRedonda = 10
        btnProduto17.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto17.BordaRedonda = 10
        btnProduto18.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto18.BordaRedonda = 10
        btnAdicional.Size = New Size(48, AlturaBotaoProduto)
        btnProduto19.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto19.BordaRedonda = 10
        btnProduto20.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto20.BordaRedonda = 10
        btnProduto21.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto21.BordaRedonda = 10
        btnProduto22.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto22.BordaRedonda = 10
        btnProduto23.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto23.BordaRedonda = 10
        btnProduto24.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto24.BordaRedonda = 10
        btnProdutoDesce.Size = New Size(48, AlturaBotaoProduto)
        btnProduto25.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto25.BordaRedonda = 10
        btnProduto26.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto26.BordaRedonda = 10
        btnProduto27.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto27.BordaRedonda = 10
        btnProduto28.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto28.BordaRedonda = 10
        btnProduto29.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto29.BordaRedonda = 10
        btnProduto30.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto30.BordaRedonda = 10
        btnProduto31.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto31.BordaRedonda = 10
        btnProduto32.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto32.BordaRedonda = 10
        btnProduto33.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto33.BordaRedonda = 10
        btnProduto34.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto34.BordaRedonda = 10
        btnProduto35.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto35.BordaRedonda = 10
        btnProduto36.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnProduto36.BordaRedonda = 10

        ' The keypad reuses the product button size, so a change to AlturaBotaoProduto also
        ' changes the keypad spacing below.
        btnNumero0.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero1.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero2.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero3.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero4.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero5.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero6.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero7.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero9.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnNumero8.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        ' btnProduto and btnCodigoApaga also take the keypad size because they sit on the keypad's
        ' bottom row beside btnNumero0.
        btnProduto.Size = New Size(LarguraBotao, AlturaBotaoProduto)
        btnCodigoApaga.Size = New Size(LarguraBotao, AlturaBotaoProduto)

        ' Observation buttons are 40 high on a 43-px row pitch (360, 403, 446), so each row leaves
        ' a 3-px gap below it.
        btnObservacoes1.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes2.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes3.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes4.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes5.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes6.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        ' btnObservacoesSobe and btnObservacoesDesce take the column-7 width of 48 with the
        ' observation height. Neither gets a font in this method.
        btnObservacoesSobe.Size = New Size(48, AlturaBotaoObservacao)
        btnObservacoes7.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes8.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes9.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes10.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes11.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes12.Size = New Size(LarguraBotao, AlturaBotaoObservacao)

        ' This button is 42 high, not AlturaBotaoObservacao. In row 2 it spans 403 to 445, 1 px
        ' above observation row 3 at 446.
        btnObservacaoDigitada.Size = New Size(48, 42)

        btnObservacoes13.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes14.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes15.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes16.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes17.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoes18.Size = New Size(LarguraBotao, AlturaBotaoObservacao)
        btnObservacoesDesce.Size = New Size(48, AlturaBotaoObservacao)
        ' Group buttons follow the product pattern: 71 wide with BordaRedonda 10, but 40 high.
        ' btnGrupoSobe and btnGrupoDesce take the 48-px column-7 width.
        btnGrupo1.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo1.BordaRedonda = 10
        btnGrupo2.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo2.BordaRedonda = 10
        btnGrupo3.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo3.BordaRedonda = 10
        btnGrupo4.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo4.BordaRedonda = 10
        btnGrupo5.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo5.BordaRedonda = 10
        btnGrupo6.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo6.BordaRedonda = 10
        btnGrupoSobe.Size = New Size(48, AlturaBotaoGrupo)
        btnGrupo7.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo7.BordaRedonda = 10
        btnGrupo8.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo8.BordaRedonda = 10
        btnGrupo9.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo9.BordaRedonda = 10
        btnGrupo10.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo10.BordaRedonda = 10
        btnGrupo11.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo11.BordaRedonda = 10
        btnGrupo12.Size = New Size(LarguraBotao, AlturaBotaoGrupo)
        btnGrupo12.BordaRedonda = 10
        btnGrupoDesce.Size = New Size(48, AlturaBotaoGrupo)
        ' Only the size of lblAlerta is set here, 204×21. Its position stays as designed.
        lblAlerta.Size = New Size(204, 21)

        ' All fifteen function buttons in the two blue rows draw their images from ImageList4.
        btnRecebimento.ImageList = ImageList4
        btnMudaOperador_FechaConta.ImageList = ImageList4
        btnCardapio.ImageList = ImageList4
        btnFuncao.ImageList = ImageList4
        btnDesconto.ImageList = ImageList4
        btnMapa.ImageList = ImageList4
        btnMenuFiscal.ImageList = ImageList4
        btnNPessoas.ImageList = ImageList4
        btnPedido_IdentificaCliente.ImageList = ImageList4
        btnCancelaTudo.ImageList = ImageList4
        btnCancelaItem.ImageList = ImageList4
        btnCancelaUltimo.ImageList = ImageList4
        btnTrocaProduto.ImageList = ImageList4
        btnFim.ImageList = ImageList4
        btnTicketMedio.ImageList = ImageList4


        ' Blue row 1 spans 4 to 52 and row 2 spans 54 to 102 with a height of 48. The product grid
        ' starts below them at 110.
        Dim LinhaBotaoAzul1 As Integer = 4
        Dim LinhaBotaoAzul2 As Integer = 54
        ' ColunaBotao1 = 6 matches the left margin of 6 that lblOperacao, PbAtendenteNome and
        ' lblSubtotal use above.
        Dim ColunaBotao1 As Integer = 6
        Dim ColunaBotao2 As Integer = 80
        Dim ColunaBotao3 As Integer = 154
        Dim ColunaBotao4 As Integer = 228
        Dim ColunaBotao5 As Integer = 302
        Dim ColunaBotao6 As Integer = 376
        ' Each column is the previous one plus 74 (71 wide + 3 gap), so ColunaBotao7 = 6 + 6×74 =
        ' 450. Changing LarguraBotao without these values makes the buttons overlap or open gaps.
        Dim ColunaBotao7 As Integer = 450

        'PrimeiraFileiraAzul
        btnRecebimento.Location = New Point(ColunaBotao1, LinhaBotaoAzul1)
        btnMudaOperador_FechaConta.Location = New Point(ColunaBotao2, LinhaBotaoAzul1)
        btnCardapio.Location = New Point(ColunaBotao3, LinhaBotaoAzul1)
        btnFuncao.Location = New Point(ColunaBotao4, LinhaBotaoAzul1)
        btnDesconto.Location = New Point(ColunaBotao5, LinhaBotaoAzul1)
        ' These are the same coordinates as btnDesconto, so both buttons occupy one slot.
        btnMapa.Location = New Point(ColunaBotao5, LinhaBotaoAzul1)
        btnMenuFiscal.Location = New Point(ColunaBotao6, LinhaBotaoAzul1)
        btnNPessoas.Location = New Point(ColunaBotao7, LinhaBotaoAzul1)

        'SegundaFileiraAzul
        btnPedido_IdentificaCliente.Location = New Point(ColunaBotao1, LinhaBotaoAzul2)
        btnCancelaTudo.Location = New Point(ColunaBotao2, LinhaBotaoAzul2)
        btnCancelaItem.Location = New Point(ColunaBotao3, LinhaBotaoAzul2)
        btnCancelaUltimo.Location = New Point(ColunaBotao4, LinhaBotaoAzul2)
        btnTrocaProduto.Location = New Point(ColunaBotao5, LinhaBotaoAzul2)
        btnFim.Location = New Point(ColunaBotao6, LinhaBotaoAzul2)
        btnTicketMedio.Location = New Point(ColunaBotao7, LinhaBotaoAzul2)

        'LISTA PRODUTOS
        Dim LInhaProdutos1 As Integer = 110
        Dim LInhaProdutos2 As Integer = 173
        Dim LInhaProdutos3 As Integer = 235
        Dim LInhaProdutos4 As Integer = 296
        Dim LInhaProdutos5 As Integer = 358
        Dim LInhaProdutos6 As Integer = 420

        ' Products are numbered left to right and then top to bottom, so row r, column c holds
        ' btnProduto number 6×(r−1)+c. For example, row 3, column 2 is 6×2+2 = btnProduto14.
        btnProduto1.Location = New Point(ColunaBotao1, LInhaProdutos1)
        btnProduto2.Location = New Point(ColunaBotao2, LInhaProdutos1)
        btnProduto3.Location = New Point(ColunaBotao3, LInhaProdutos1)
        btnProduto4.Location = New Point(ColunaBotao4, LInhaProdutos1)
        btnProduto5.Location = New Point(ColunaBotao5, LInhaProdutos1)
        btnProduto6.Location = New Point(ColunaBotao6, LInhaProdutos1)
        btnProdutoSobe.Location = New Point(ColunaBotao7, LInhaProdutos1)

        btnProduto7.Location = New Point(ColunaBotao1, LInhaProdutos2)
        btnProduto8.Location = New Point(ColunaBotao2, LInhaProdutos2)
        btnProduto9.Location = New Point(ColunaBotao3, LInhaProdutos2)
        btnProduto10.Location = New Point(ColunaBotao4, LInhaProdutos2)
        btnProduto11.Location = New Point(ColunaBotao5, LInhaProdutos2)
        btnProduto12.Location = New Point(ColunaBotao6, LInhaProdutos2)
        btnMaisVendidos.Location = New Point(ColunaBotao7, LInhaProdutos2)

        btnProduto13.Location = New Point(ColunaBotao1, LInhaProdutos3)
        btnProduto14.Location = New Point(ColunaBotao2, LInhaProdutos3)
        btnProduto15.Location = New Point(ColunaBotao3, LInhaProdutos3)
        btnProduto16.Location = New Point(ColunaBotao4, LInhaProdutos3)
        btnProduto17.Location = New Point(ColunaBotao5, LInhaProdutos3)
        btnProduto18.Location = New Point(ColunaBotao6, LInhaProdutos3)
        btnAdicional.Location = New Point(ColunaBotao7, LInhaProdutos3)

        btnProduto19.Location = New Point(ColunaBotao1, LInhaProdutos4)
        btnProduto20.Location = New Point(ColunaBotao2, LInhaProdutos4)
        btnProduto21.Location = New Point(ColunaBotao3, LInhaProdutos4)
        btnProduto22.Location = New Point(ColunaBotao4, LInhaProdutos4)
        btnProduto23.Location = New Point(ColunaBotao5, LInhaProdutos4)
        btnProduto24.Location = New Point(ColunaBotao6, LInhaProdutos4)
        btnProdutoDesce.Location = New Point(ColunaBotao7, LInhaProdutos4)

        btnProduto25.Location = New Point(ColunaBotao1, LInhaProdutos5)
        btnProduto26.Location = New Point(ColunaBotao2, LInhaProdutos5)
        btnProduto27.Location = New Point(ColunaBotao3, LInhaProdutos5)
        btnProduto28.Location = New Point(ColunaBotao4, LInhaProdutos5)
        btnProduto29.Location = New Point(ColunaBotao5, LInhaProdutos5)
        btnProduto30.Location = New Point(ColunaBotao6, LInhaProdutos5)

        ' Rows 5 and 6 have no column-7 button. The 36 product slots fill six per row, and the
        ' four column-7 buttons sit beside rows 1 to 4.
        btnProduto31.Location = New Point(ColunaBotao1, LInhaProdutos6)
        btnProduto32.Location = New Point(ColunaBotao2, LInhaProdutos6)
        btnProduto33.Location = New Point(ColunaBotao3, LInhaProdutos6)
        btnProduto34.Location = New Point(ColunaBotao4, LInhaProdutos6)
        btnProduto35.Location = New Point(ColunaBotao5, LInhaProdutos6)
        btnProduto36.Location = New Point(ColunaBotao6, LInhaProdutos6)


        'BOTOES NUMEROS
        Dim LinhaNumeros1 As Integer = 116
        Dim LinhaNumeros2 As Integer = 174
        Dim LinhaNumeros3 As Integer = 232
        Dim LinhaNumeros4 As Integer = 290
        Dim ColunaNumeros1 As Integer = 96
        Dim ColunaNumeros2 As Integer = 160
        Dim ColunaNumeros3 As Integer = 224

        ' btnNumero9 is placed before btnNumero8. Each line sets only its own button, so the order
        ' has no effect. The digits read 7-8-9 on the top row down to 1-2-3.
        btnNumero7.Location = New Point(ColunaNumeros1, LinhaNumeros1)
        btnNumero9.Location = New Point(ColunaNumeros3, LinhaNumeros1)
        btnNumero8.Location = New Point(ColunaNumeros2, LinhaNumeros1)
        btnNumero4.Location = New Point(ColunaNumeros1, LinhaNumeros2)
        btnNumero5.Location = New Point(ColunaNumeros2, LinhaNumeros2)
        btnNumero6.Location = New Point(ColunaNumeros3, LinhaNumeros2)
        btnNumero1.Location = New Point(ColunaNumeros1, LinhaNumeros3)
        btnNumero2.Location = New Point(ColunaNumeros2, LinhaNumeros3)
        btnNumero3.Location = New Point(ColunaNumeros3, LinhaNumeros3)
        btnCodigoApaga.Location = New Point(ColunaNumeros1, LinhaNumeros4)
        btnNumero0.Location = New Point(ColunaNumeros2, LinhaNumeros4)
        btnProduto.Location = New Point(ColunaNumeros3, LinhaNumeros4)


        'OBSERVACOES
        Dim LinhaObs1 As Integer = 360
        Dim LinhaObs2 As Integer = 403
        Dim LinhaObs3 As Integer = 446

        btnObservacoes1.Location = New Point(ColunaBotao1, LinhaObs1)
        btnObservacoes2.Location = New Point(ColunaBotao2, LinhaObs1)
        btnObservacoes3.Location = New Point(ColunaBotao3, LinhaObs1)
        btnObservacoes4.Location = New Point(ColunaBotao4, LinhaObs1)
        btnObservacoes5.Location = New Point(ColunaBotao5, LinhaObs1)
        btnObservacoes6.Location = New Point(ColunaBotao6, LinhaObs1)
        btnObservacoesSobe.Location = New Point(ColunaBotao7, LinhaObs1)

        btnObservacoes7.Location = New Point(ColunaBotao1, LinhaObs2)
        btnObservacoes8.Location = New Point(ColunaBotao2, LinhaObs2)
        btnObservacoes9.Location = New Point(ColunaBotao3, LinhaObs2)
        btnObservacoes10.Location = New Point(ColunaBotao4, LinhaObs2)
        btnObservacoes11.Location = New Point(ColunaBotao5, LinhaObs2)
        btnObservacoes12.Location = New Point(ColunaBotao6, LinhaObs2)
        ' btnObservacaoDigitada takes the column-7 slot of row 2, between btnObservacoesSobe above
        ' and btnObservacoesDesce below.
        btnObservacaoDigitada.Location = New Point(ColunaBotao7, LinhaObs2)


        btnObservacoes13.Location = New Point(ColunaBotao1, LinhaObs3)
        btnObservacoes14.Location = New Point(ColunaBotao2, LinhaObs3)
        btnObservacoes15.Location = New Point(ColunaBotao3, LinhaObs3)
        btnObservacoes16.Location = New Point(ColunaBotao4, LinhaObs3)
        btnObservacoes17.Location = New Point(ColunaBotao5, LinhaObs3)
        btnObservacoes18.Location = New Point(ColunaBotao6, LinhaObs3)
        btnObservacoesDesce.Location = New Point(ColunaBotao7, LinhaObs3)

        'GRUPOS 
        Dim LinhaGrupo1 As Integer = 495
        Dim LinhaGrupo2 As Integer = 540
        btnGrupo1.Location = New Point(ColunaBotao1, LinhaGrupo1)
        btnGrupo2.Location = New Point(ColunaBotao2, LinhaGrupo1)
        btnGrupo3.Location = New Point(ColunaBotao3, LinhaGrupo1)
        btnGrupo4.Location = New Point(ColunaBotao4, LinhaGrupo1)
        btnGrupo5.Location = New Point(ColunaBotao5, LinhaGrupo1)
        btnGrupo6.Location = New Point(ColunaBotao6, LinhaGrupo1)
        btnGrupoSobe.Location = New Point(ColunaBotao7, LinhaGrupo1)

        btnGrupo7.Location = New Point(ColunaBotao1, LinhaGrupo2)
        btnGrupo8.Location = New Point(ColunaBotao2, LinhaGrupo2)
        btnGrupo9.Location = New Point(ColunaBotao3, LinhaGrupo2)
        btnGrupo10.Location = New Point(ColunaBotao4, LinhaGrupo2)
        btnGrupo11.Location = New Point(ColunaBotao5, LinhaGrupo2)
        btnGrupo12.Location = New Point(ColunaBotao6, LinhaGrupo2)
        btnGrupoDesce.Location = New Point(ColunaBotao7, LinhaGrupo2)

        ' btnMapa is not in this list, so it keeps whatever font it already had.
        btnRecebimento.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ' Every assignment here builds its own Font object, so no two controls in this method
        ' share a Font instance.
        btnMudaOperador_FechaConta.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnCardapio.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnFuncao.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnDesconto.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnMenuFiscal.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnNPessoas.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ' btnNPessoas and btnTicketMedio get the same 7.25-pt font even though they are only 41 px
        ' wide, 30 px narrower than the other blue buttons.
        btnTicketMedio.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnPedido_IdentificaCliente.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnCancelaTudo.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnCancelaItem.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnCancelaUltimo.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnTrocaProduto.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnFim.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        ' Product and group buttons take their caption font through FonteBotao. The blue and
        ' observation buttons use the standard Font property instead.
        btnProduto1.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto2.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto3.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto4.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto5.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto6.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto7.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto8.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto9.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto10.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto11.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto12.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto13.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto14.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto15.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto16.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto17.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto18.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto19.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto20.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto21.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto22.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto23.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto24.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto25.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto26.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto27.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto28.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto29.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto30.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto31.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto32.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto33.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto34.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto35.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnProduto36.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        ' Only the eighteen numbered observation buttons get a font here. btnObservacoesSobe,
        ' btnObservacoesDesce and btnObservacaoDigitada keep the fonts they already had.
        btnObservacoes1.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes2.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes3.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes4.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes5.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes6.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes7.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes8.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes9.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes10.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes11.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes12.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes13.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes14.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes15.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes16.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes17.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnObservacoes18.Font = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))


        ' The twelve group buttons get FonteBotao, as the product buttons do. btnGrupoSobe,
        ' btnGrupoDesce, the product column-7 buttons and the keypad get no font in this method.
        btnGrupo1.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo2.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo3.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo4.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo5.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo6.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo7.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo8.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo9.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo10.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo11.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        btnGrupo12.FonteBotao = New Font("Arial", 7.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        ' lblAlerta's font is set through Appearance.Font, not Font.
        lblAlerta.Appearance.Font = New Font("Arial", 9, FontStyle.Bold)


    End Sub


End Class
