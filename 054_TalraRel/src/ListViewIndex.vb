''' <summary>
''' Column positions of a sales screen's item list that the waste routines read.
''' </summary>
Public Class ListViewIndex
    Public Property IndexNomelstView As Integer
    Public Property IndexQuantidadelstView As Integer
    Public Property IndexContadorInteirolstView As Integer
    Public Property IndexCodigolstView As Integer
End Class
