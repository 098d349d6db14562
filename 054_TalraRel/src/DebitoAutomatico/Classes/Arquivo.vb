' Assembles one remittance file as text: a header record, the detail records in list order, then a
' footer and a trailer whose totals are computed from the details. Callers must set Cabecalho and
' Registros before calling GerarArquivo, which puts the finished text in TextoArquivo and writes
' nothing to disk.
Imports System.Text


Namespace DebitoAutomatico.Classes

Public Class Arquivo

    Public Sub New()

    End Sub


#Region "Propriedades"

    Private _Cabecalho As RegistroA
    Public Property Cabecalho() As RegistroA
        Get
            Return _Cabecalho
        End Get
        Set(ByVal value As RegistroA)
            _Cabecalho = value
        End Set
    End Property

    Private _Registros As List(Of RegistroE)
    Public Property Registros() As List(Of RegistroE)
        Get
            Return _Registros
        End Get
        Set(ByVal value As List(Of RegistroE))
            _Registros = value
        End Set
    End Property

    Private _TextoArquivo As String
    Public Property TextoArquivo() As String
        Get
            Return _TextoArquivo
        End Get
        Set(ByVal value As String)
            _TextoArquivo = value
        End Set
    End Property

#End Region

#Region "Métodos"


    Public Sub GerarArquivo()
        Dim builder As New StringBuilder
        Dim rodape As New RegistroJ
        Dim trailer As New RegistroZ

        ' The line count covers the header, footer and trailer as well as the details, so 17
        ' details give 20.
        trailer.TotalDeRegistrosDoArquivo = Registros.Count + 3
        trailer.ValorTotalDoArquivo = Registros.Sum(Function(x) x.ValorDebito)

        rodape.TotalDeRegistrosDoArquivo = trailer.TotalDeRegistrosDoArquivo
        rodape.ValorTotalDoArquivo = trailer.ValorTotalDoArquivo
        rodape.NumeroSequencialArquivo = Cabecalho.NumeroSequencialArquivo
        rodape.DataGeracaoArquivo = Cabecalho.DataGeracaoArquivo
        ' The processing date is today's date, not the header's generation date, so building the
        ' file on another day changes this field.
        rodape.DataProcessamentoArquivo = Date.Today.ToString("yyyyMMdd")

        builder.AppendLine(Cabecalho.ToString)

        Dim reg As RegistroE
        For Each reg In Registros
            builder.AppendLine(reg.ToString)
        Next

        builder.AppendLine(rodape.ToString)

        ' The trailer is appended without a line break, so the text does not end with a newline.
        builder.Append(trailer.ToString)
        Me.TextoArquivo = builder.ToString

    End Sub

#End Region

End Class
End Namespace
