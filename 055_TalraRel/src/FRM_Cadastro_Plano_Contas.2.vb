' Adds one event-capable DevExpress grid column field to this partial form class.
Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets methods handle this column's events through Handles clauses.
    ''' </summary>
    Protected WithEvents ColNomeConta As DevExpress.XtraGrid.Columns.GridColumn
#End Region


End Class
