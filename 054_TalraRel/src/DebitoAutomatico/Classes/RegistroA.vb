' Models the "A" header record of a fixed-width automatic-debit file. ToString writes the
' properties into one line, and the constructor taking a line reads the same offsets back. The
' parameterless constructor presets the record code, today's date, layout version and service
' name, so callers set the remaining fields before calling ToString.
Namespace DebitoAutomatico.Classes
Public Class RegistroA

    Public Property CodigoRegistro As String
    Public Property CodigoRemessa As Integer
    Public Property CodigoConvenio As String
    Public Property NomeEmpresa As String
    Public Property CodigoBanco As String
    Public Property NomeBanco As String
    Public Property DataGeracaoArquivo As String
    Public Property NumeroSequencialArquivo As Integer
    Public Property VersaoLayout As String
    Public Property IdentificacaoServico As String
    Public Property ReservadoParaFuturo As String

    ''' <summary>
    ''' ToString does not write these four properties, and the parsing constructor does not fill
    ''' them.
    ''' </summary>
    Public Property CodigoConvenioSemDigito As String
    Public Property DigitoCodigoConvenio As String

    Public Property CodigoConta As Integer
    Public Property EmailCentral As String

    Public Property IdBackupBackupArquivoRemessa As Integer

    ''' <summary>
    ''' Builds a 150-character header: 1+1+20+20+3+20+8+6+2+17+52. Padding never truncates, and
    ''' unpadded fields must already have their exact width. For example, sequence 7 is written as
    ''' 000007.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' A negative alignment left-justifies the value, padding with trailing spaces.
        Dim formatLength As String = "{0}{1}{2, -20}{3, -20}{4}{5, -20}{6}{7:000000}{8}{9}{10, -52}"

        ' ToUpper is called on five properties, so any of them left as Nothing throws
        ' NullReferenceException.
        Return String.Format(formatLength, CodigoRegistro.ToUpper(), CodigoRemessa, CodigoConvenio.ToUpper(), NomeEmpresa.ToUpper(), CodigoBanco, NomeBanco.ToUpper(), DataGeracaoArquivo, NumeroSequencialArquivo, VersaoLayout, IdentificacaoServico.ToUpper(), ReservadoParaFuturo)
    End Function

    Public Sub New()
        CodigoRegistro = "A"
        DataGeracaoArquivo = Date.Today.ToString("yyyyMMdd")
        VersaoLayout = "04"
        ' Exactly 17 characters, the width of its field.
        IdentificacaoServico = "DÉBITO AUTOMÁTICO"
    End Sub

    ''' <summary>
    ''' Offsets match ToString, and the line needs 150 characters. Nothing or "" leaves all
    ''' properties unset.
    ''' </summary>
    Public Sub New(linha As String)
        If String.IsNullOrEmpty(linha) Then
            Exit Sub
        End If

        CodigoRegistro = linha.Substring(0, 1)
        ' The one-character and six-character slices are converted implicitly to Integer, so
        ' "000007" becomes 7 and non-numeric text raises InvalidCastException.
        CodigoRemessa = linha.Substring(1, 1)
        CodigoConvenio = linha.Substring(2, 20)
        NomeEmpresa = linha.Substring(22, 20)
        CodigoBanco = linha.Substring(42, 3)
        NomeBanco = linha.Substring(45, 20)
        DataGeracaoArquivo = linha.Substring(65, 8)
        NumeroSequencialArquivo = linha.Substring(73, 6)
        VersaoLayout = linha.Substring(79, 2)
        IdentificacaoServico = linha.Substring(81, 17)
        ReservadoParaFuturo = linha.Substring(98, 52)

        ' The raw eight-character date is replaced by the text form of what DesformatarData
        ' returns for it.
        DataGeracaoArquivo = DesformatarData(DataGeracaoArquivo).ToString
    End Sub

End Class
End Namespace
