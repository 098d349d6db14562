Namespace ClassesMisterChefNet
''' <summary>
''' Keys of the order item list columns. Each is a Shared property with a setter, so a change at run
''' time affects every list that looks columns up through this class.
''' </summary>
Public Class ColunasLista

    ''' Coluna do produto - Nome do produto
    Public Shared Property Col_Produto() As String = "Col_Produto"

    ''' Coluna da listview - Quantidade
    Public Shared Property Col_Qtde As String = "Col_Qtde"

    ''' Coluna da listview - Valor
    Public Shared Property Col_Valor() As String = "Col_Valor"
    ''' Coluna da listview - Item (Coluna invisível) 
    ''' Esta coluna é necessária para identificar um item da lista caso tenha produtos repetidos.
    Public Shared Property Col_Item As String = "Col_Item"
    Public Shared Property Col_ItemECF As String = "Col_ItemECF"

    Public Shared Property Col_Fracionado() As String = "Col_Fracionado"
    ''' Coluna da listview - Código (Coluna invisível) 
    ''' Esta coluna é necessária para identificar um produto, pois pode existir produtos com nomes iguais em grupos diferentes.
    Public Shared Property ColCodigo As String = "ColCodigo"

    ''' Coluna da listview - Quantidade para produtos que aceitam casas decimais (frações)
    Public Shared Property Col_QtdeDecimal() As String = "Col_QtdeDecimal"
    Public Shared Property Col_Preco() As String = "Col_Preco"
    Public Shared Property Col_Unidade() As String = "Col_Unidade"

    ''' Coluna que indica se o item é adicional de algum produto
    Public Shared Property Col_Adicional() As String = "Col_Adicional"
    Public Shared Property Col_AdicionalMin() As String = "Col_AdicionalMin"
    ''' <summary>
    ''' This key's text is not the same as the property name, so look the column up through this
    ''' property and not by the name.
    ''' </summary>
    Public Shared Property Col_DiferencaFracionado() As String = "Col_DiferencaoFracionado"
    Public Shared Property Col_ItemExcluido() As String = "Col_ItemExcluido"
    Public Shared Property Col_Subgrupo() As String = "Col_Subgrupo"

    ''' Coluna da listview - QuantidadePedida (Coluna invisível) 
    ''' Indica quantos itens do combo poderá selecionar. Valor extraído da tabela Combo_Itens
    Public Shared Property Col_QtdeCombo() As String = "Col_QtdeCombo"

    ''' Coluna da listview - QuantidadeRestante (Coluna visível) 
    ''' Indica quantos itens podem ser adicionados ao combo ainda. Valor modificado conforme são adicionados itens ao combo.
    Public Shared Property Col_QtdeRestante() As String = "Col_QtdeRestante"

    ''' Coluna da listview - ControleGeral (Coluna invisível) 
    ''' Indica qual valor é utilizado para indicar que itens estão associados ao mesmo combo.
    Public Shared Property Col_ControleCombo() As String = "Col_ControleCombo"
    ''' Coluna da listview - ComboAdicionado (Coluna invisível) 
    ''' Indica se o ítem adicionado é um combo ou não
    Public Shared Property Col_ComboAdicionado() As String = "Col_ComboAdicionado"
    Public Shared Property Col_CodigoCombo() As String = "Col_CodigoCombo"
    Public Shared Property Col_Atendente() As String = "Col_Atendente"
    Public Shared Property Col_Data() As String = "Col_Data"
    ''' Coluna da listview - Promotor (Coluna invisível) 
    Public Shared Property Col_Promotor() As String = "Col_Promotor"
    Public Shared Property Col_Observacao() As String = "Col_Observacao"
    Public Shared Property Col_Hora() As String = "Col_Hora"
    Public Shared Property Col_ComboCancelado() As String = "Col_ComboCancelado"
    Public Shared Property Col_EmLancamento() As String = "Col_EmLancamento"

End Class
End Namespace
