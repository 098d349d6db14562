' Declares, in one part of a partial XtraForm class, a single grid column field that the class's
' other parts can use.
Imports System.Convert
Imports DevExpress.XtraGrid
Imports SegurancaMisterChef.Seguranca
Imports ClassesMisterChefNet.Conta_a_Receber
Imports ClassesMisterChefNet.Conta_a_Pagar
Imports ClassesMisterChefNet.CadastroFornecedor
Imports ClassesMisterChefNet.Livro_Caixa
Imports ClassesMisterChefNet.Geral.Funcoes
Imports ClassesMisterChefNet.Movimentacao_de_Caixa
Imports ClassesMisterChefNet
Imports Util

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Componentes"

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the partial class bind to this column's events,
    ''' and Protected also exposes the column to derived forms.
    ''' </summary>
    Protected WithEvents ColunaDataLancamento As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Class
