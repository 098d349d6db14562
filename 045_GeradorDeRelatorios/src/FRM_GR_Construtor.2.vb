' Partial part of a DevExpress form, declaring one grid column field.
Partial Public Class FRM_GR_Construtor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets this class's methods handle the column's events through Handles clauses.
    ''' </summary>
    Protected WithEvents ColunaTituloSQL As DevExpress.XtraGrid.Columns.GridColumn

End Class
