' Describes one happy-hour price rule for a product: the weekdays it runs, the start and end dates
' with separate HH:mm times, and the discount settings. The read-only properties derive their
' values on each access. They join each date and time into a full timestamp and check today's
' weekday against the flags, so their results depend on the clock and on the time strings being
' well formed.
Namespace ClassesMisterChefNet
Public Class ProdutoHappyHour

    Public Property ContadorProdutos As String
    Public Property CodProdutoPai As Int64
    Public Property CodProdutoHappyHour As Double
    Public Property CodLoja As Integer
    Public Property NomeProduto As String
    Public Property Grupo As String
    Public Property SubGrupo As String
    Public Property SegundaFeira As Boolean
    Public Property TercaFeira As Boolean
    Public Property QuartaFeira As Boolean
    Public Property QuintaFeira As Boolean
    Public Property SextaFeira As Boolean
    Public Property Sabado As Boolean
    Public Property Domingo As Boolean
    Public Property DataInicio As Date
    Public Property HoraInicio As String
    Public ReadOnly Property DataInicioCheia() As Date
        Get
            ' HoraInicio must have at least five characters, with the hour at positions 0-1 and
            ' the minutes at 3-4; the separator between them is not checked. For "18:30", the
            ' result is DataInicio's day at 18:30:00. Shorter or null strings, non-digits, or an
            ' hour or minute out of range make this getter throw.
            Dim Hora As Integer = Convert.ToInt16(HoraInicio.Substring(0, 2).PadLeft(2, Convert.ToChar("0")))
            Dim Minuto As Integer = Convert.ToInt16(HoraInicio.Substring(3, 2).PadLeft(2, Convert.ToChar("0")))
            Dim Segundo As Integer = 0
            Return New Date(DataInicio.Year, DataInicio.Month, DataInicio.Day, Hora, Minuto, Segundo)
        End Get
    End Property
    Public Property DataTermino As Date
    Public Property HoraTermino As String
    Public ReadOnly Property DataTerminoCheia() As Date
        Get
            ' Parsed the same way as DataInicioCheia, with the same length and range requirements
            ' for HoraTermino.
            Dim Hora As Integer = Convert.ToInt16(HoraTermino.Substring(0, 2).PadLeft(2, Convert.ToChar("0")))
            Dim Minuto As Integer = Convert.ToInt16(HoraTermino.Substring(3, 2).PadLeft(2, Convert.ToChar("0")))
            Dim Segundo As Integer = 0
            Return New Date(DataTermino.Year, DataTermino.Month, DataTermino.Day, Hora, Minuto, Segundo)
        End Get
    End Property

    ''' <summary>
    ''' Retorna dia da semana descoberto de acordo com os parametros informado no cadastro do happyhour (SemanaF, ..., SemanaS, Domingo). 0 = Domingo, 1 = Segundo, 2 = Terca, ..., 6 = Sabado
    ''' </summary>
    Public ReadOnly Property DiaDaSemana As DayOfWeek
        Get
            If Domingo And DateTime.Now.DayOfWeek() = DayOfWeek.Sunday Then
                Return DayOfWeek.Sunday
            ElseIf SegundaFeira And DateTime.Now.DayOfWeek() = DayOfWeek.Monday Then
                Return DayOfWeek.Monday
            ElseIf TercaFeira And DateTime.Now.DayOfWeek() = DayOfWeek.Tuesday Then
                Return DayOfWeek.Tuesday
            ElseIf QuartaFeira And DateTime.Now.DayOfWeek() = DayOfWeek.Wednesday Then
                Return DayOfWeek.Wednesday
            ElseIf QuintaFeira And DateTime.Now.DayOfWeek() = DayOfWeek.Thursday Then
                Return DayOfWeek.Thursday
            ElseIf SextaFeira And DateTime.Now.DayOfWeek() = DayOfWeek.Friday Then
                Return DayOfWeek.Friday
            ElseIf Sabado And DateTime.Now.DayOfWeek() = DayOfWeek.Saturday Then
                Return DayOfWeek.Saturday
            End If

            ' Also reached when today's flag is off, so Sunday is returned on, say, a Wednesday
            ' with QuartaFeira False. A caller cannot tell that apart from a Sunday rule without
            ' checking Domingo and the current day.
            Return DayOfWeek.Sunday
        End Get
    End Property

    Public Property DescontoEmPercentual As Boolean
    Public Property PrecoDesconto As Decimal
    Public Property SomenteUmProduto As Boolean
    Public Property LancarProximoPedido As Boolean
    ' The quantity of the product a sale must reach for the rule to apply. The rule table holds
    ' no such column, so it stays 0 and every sale of the product qualifies.
    Public Property QuantidadeItens As Decimal

    Public Sub New()
        Me.ContadorProdutos = Nothing
    End Sub

End Class
End Namespace
