' Holds a call's results in sixty public string slots and one public list, which callers fill
' directly and then test as a single Boolean. The instance method, the =, <> and Not operators and
' the widening conversion to Boolean all call the one private shared HasChanges. Changing that
' method's rule therefore changes every way of testing the object at once. No member fills or
' clears the slots, so the state is whatever callers have written into the fields.
Namespace ClassesMisterChefNet.Helpers
''' <summary>
''' Carries up to 60 string values plus a list. An instance counts as True when any of them holds
''' something.
''' </summary>
Public Class GenericReturn

    ''' <summary>
    ''' Each instance gets its own empty list. A caller may replace it or set it to Nothing, and the
    ''' check skips a Nothing list instead of failing on it.
    ''' </summary>
    Public Retorno As New List(Of String)
    ''' <summary>
    ''' String.Empty is the value the check treats as unfilled, so every slot starts out unfilled.
    ''' Nothing is no trimming, so a slot holding only a space counts as filled: Retorno37 = " "
    ''' makes the whole object True.
    ''' </summary>
    Public Retorno1 As String = String.Empty
    Public Retorno2 As String = String.Empty
    Public Retorno3 As String = String.Empty
    Public Retorno4 As String = String.Empty
    Public Retorno5 As String = String.Empty
    Public Retorno6 As String = String.Empty
    Public Retorno7 As String = String.Empty
    Public Retorno8 As String = String.Empty
    Public Retorno9 As String = String.Empty
    Public Retorno10 As String = String.Empty
    Public Retorno11 As String = String.Empty
    Public Retorno12 As String = String.Empty
    Public Retorno13 As String = String.Empty
    Public Retorno14 As String = String.Empty
    Public Retorno15 As String = String.Empty
    Public Retorno16 As String = String.Empty
    Public Retorno17 As String = String.Empty
    Public Retorno18 As String = String.Empty
    Public Retorno19 As String = String.Empty
    Public Retorno20 As String = String.Empty
    Public Retorno21 As String = String.Empty
    Public Retorno22 As String = String.Empty
    Public Retorno23 As String = String.Empty
    Public Retorno24 As String = String.Empty
    Public Retorno25 As String = String.Empty
    Public Retorno26 As String = String.Empty
    Public Retorno27 As String = String.Empty
    Public Retorno28 As String = String.Empty
    Public Retorno29 As String = String.Empty
    Public Retorno30 As String = String.Empty
    Public Retorno31 As String = String.Empty
    Public Retorno32 As String = String.Empty
    Public Retorno33 As String = String.Empty
    Public Retorno34 As String = String.Empty
    Public Retorno35 As String = String.Empty
    Public Retorno36 As String = String.Empty
    Public Retorno37 As String = String.Empty
    Public Retorno38 As String = String.Empty
    Public Retorno39 As String = String.Empty
    Public Retorno40 As String = String.Empty
    Public Retorno41 As String = String.Empty
    Public Retorno42 As String = String.Empty
    Public Retorno43 As String = String.Empty
    Public Retorno44 As String = String.Empty
    Public Retorno45 As String = String.Empty
    Public Retorno46 As String = String.Empty
    Public Retorno47 As String = String.Empty
    Public Retorno48 As String = String.Empty
    Public Retorno49 As String = String.Empty
    Public Retorno50 As String = String.Empty
    Public Retorno51 As String = String.Empty
    Public Retorno52 As String = String.Empty
    Public Retorno53 As String = String.Empty
    Public Retorno54 As String = String.Empty
    Public Retorno55 As String = String.Empty
    Public Retorno56 As String = String.Empty
    Public Retorno57 As String = String.Empty
    Public Retorno58 As String = String.Empty
    Public Retorno59 As String = String.Empty
    Public Retorno60 As String = String.Empty

    ''' <summary>
    ''' Called on an instance, so the object passed in is Me and can never be Nothing here.
    ''' </summary>
    Public Function HasChanges() As Boolean
        Return HasChanges(Me)
    End Function

    ''' <summary>
    ''' True if Retorno has items or any RetornoN is non-empty, so a single filled slot is enough.
    ''' Passing Nothing throws NullReferenceException, because the fields are read without a check.
    ''' </summary>
    Private Shared Function HasChanges(ByVal obj As GenericReturn) As Boolean
        ' Checks run as Retorno1, then the list, then Retorno2 to Retorno60, and the first hit
        ' returns at once. Any order would give the same answer; it only decides how soon the scan
        ' stops. The VB string <> treats Nothing as equal to an empty string, so a slot set to
        ' Nothing counts as unfilled rather than throwing.
        If obj.Retorno1 <> String.Empty Then
            Return True
        ElseIf obj.Retorno IsNot Nothing AndAlso obj.Retorno.Count > 0 Then
            Return True
        ElseIf obj.Retorno2 <> String.Empty Then
            Return True
        ElseIf obj.Retorno3 <> String.Empty Then
            Return True
        ElseIf obj.Retorno4 <> String.Empty Then
            Return True
        ElseIf obj.Retorno5 <> String.Empty Then
            Return True
        ElseIf obj.Retorno6 <> String.Empty Then
            Return True
        ElseIf obj.Retorno7 <> String.Empty Then
            Return True
        ElseIf obj.Retorno8 <> String.Empty Then
            Return True
        ElseIf obj.Retorno9 <> String.Empty Then
            Return True
        ElseIf obj.Retorno10 <> String.Empty Then
            Return True
        ElseIf obj.Retorno11 <> String.Empty Then
            Return True
        ElseIf obj.Retorno12 <> String.Empty Then
            Return True
        ElseIf obj.Retorno13 <> String.Empty Then
            Return True
        ElseIf obj.Retorno14 <> String.Empty Then
            Return True
        ElseIf obj.Retorno15 <> String.Empty Then
            Return True
        ElseIf obj.Retorno16 <> String.Empty Then
            Return True
        ElseIf obj.Retorno17 <> String.Empty Then
            Return True
        ElseIf obj.Retorno18 <> String.Empty Then
            Return True
        ElseIf obj.Retorno19 <> String.Empty Then
            Return True
        ElseIf obj.Retorno20 <> String.Empty Then
            Return True
        ElseIf obj.Retorno21 <> String.Empty Then
            Return True
        ElseIf obj.Retorno22 <> String.Empty Then
            Return True
        ElseIf obj.Retorno23 <> String.Empty Then
            Return True
        ElseIf obj.Retorno24 <> String.Empty Then
            Return True
        ElseIf obj.Retorno25 <> String.Empty Then
            Return True
        ElseIf obj.Retorno26 <> String.Empty Then
            Return True
        ElseIf obj.Retorno27 <> String.Empty Then
            Return True
        ElseIf obj.Retorno28 <> String.Empty Then
            Return True
        ElseIf obj.Retorno29 <> String.Empty Then
            Return True
        ElseIf obj.Retorno30 <> String.Empty Then
            Return True
        ElseIf obj.Retorno31 <> String.Empty Then
            Return True
        ElseIf obj.Retorno32 <> String.Empty Then
            Return True
        ElseIf obj.Retorno33 <> String.Empty Then
            Return True
        ElseIf obj.Retorno34 <> String.Empty Then
            Return True
        ElseIf obj.Retorno35 <> String.Empty Then
            Return True
        ElseIf obj.Retorno36 <> String.Empty Then
            Return True
        ElseIf obj.Retorno37 <> String.Empty Then
            Return True
        ElseIf obj.Retorno38 <> String.Empty Then
            Return True
        ElseIf obj.Retorno39 <> String.Empty Then
            Return True
        ElseIf obj.Retorno40 <> String.Empty Then
            Return True
        ElseIf obj.Retorno41 <> String.Empty Then
            Return True
        ElseIf obj.Retorno42 <> String.Empty Then
            Return True
        ElseIf obj.Retorno43 <> String.Empty Then
            Return True
        ElseIf obj.Retorno44 <> String.Empty Then
            Return True
        ElseIf obj.Retorno45 <> String.Empty Then
            Return True
        ElseIf obj.Retorno46 <> String.Empty Then
            Return True
        ElseIf obj.Retorno47 <> String.Empty Then
            Return True
        ElseIf obj.Retorno48 <> String.Empty Then
            Return True
        ElseIf obj.Retorno49 <> String.Empty Then
            Return True
        ElseIf obj.Retorno50 <> String.Empty Then
            Return True
        ElseIf obj.Retorno51 <> String.Empty Then
            Return True
        ElseIf obj.Retorno52 <> String.Empty Then
            Return True
        ElseIf obj.Retorno53 <> String.Empty Then
            Return True
        ElseIf obj.Retorno54 <> String.Empty Then
            Return True
        ElseIf obj.Retorno55 <> String.Empty Then
            Return True
        ElseIf obj.Retorno56 <> String.Empty Then
            Return True
        ElseIf obj.Retorno57 <> String.Empty Then
            Return True
        ElseIf obj.Retorno58 <> String.Empty Then
            Return True
        ElseIf obj.Retorno59 <> String.Empty Then
            Return True
        ElseIf obj.Retorno60 <> String.Empty Then
            Return True
        End If

        ' Reached only when the list is Nothing or has no items and every slot is empty or
        ' Nothing.
        Return False
    End Function

    ''' <summary>
    ''' r = True means the instance has content, and r = False means it is empty.
    ''' </summary>
    Public Shared Operator =(ByVal r As GenericReturn, ByVal b As Boolean) As Boolean
        ' Compares the computed flag with b, so both forms read naturally. For a fresh instance, r
        ' = False gives False = False, which is True. After Retorno5 = "x", r = True gives True =
        ' True, which is also True. The result is a plain Boolean, so it chains with And/Or like
        ' any comparison.
        Return HasChanges(r) = b
    End Operator

    ''' <summary>
    ''' Defined as the negation of the = operator so the two always agree.
    ''' </summary>
    Public Shared Operator <>(ByVal r As GenericReturn, ByVal b As Boolean) As Boolean
        ' With a fresh instance, r <> True gives Not (False = True), which is True. With any slot
        ' filled, it gives Not (True = True), which is False.
        Return Not (HasChanges(r) = b)
    End Operator

    ''' <summary>
    ''' Not r is the same as r = False.
    ''' </summary>
    Public Shared Operator Not(ByVal r As GenericReturn) As Boolean
        ' Returns Boolean, not GenericReturn, so in Not Not r the outer Not is the ordinary
        ' Boolean operator. The result equals HasChanges(r).
        Return Not HasChanges(r)
    End Operator

    ''' <summary>
    ''' Lets an instance be used directly in If conditions. The same rule as HasChanges applies,
    ''' including the exception on Nothing.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal r As GenericReturn) As Boolean
        ' Being Widening, the conversion is implicit even under Option Strict On. Dim ok As
        ' Boolean = r and If r Then both compile without a cast and both run the same check.
        If HasChanges(r) Then
            Return True
        Else
            Return False
        End If
    End Operator

End Class
End Namespace
