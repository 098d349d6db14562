' Splits a list of detail records into remittance files of at most 17 records each, builds each
' file's text with Arquivo, and writes the files to a directory. Each file gets its own copy of
' the given header, with the sequence number raised by the file's position, and each detail record
' is pointed at that copy. All texts are built and stored in Arquivos, keyed by full path, before
' any file is written.
Imports System.IO

Namespace DebitoAutomatico.Classes

Public Class GeradorDeArquivo
    Private _Arquivos As Dictionary(Of String, Arquivo)

#Region "Propriedades"

    Public Property Arquivos() As Dictionary(Of String, Arquivo)
        Get
            Return _Arquivos
        End Get
        Set(ByVal value As Dictionary(Of String, Arquivo))
            _Arquivos = value
        End Set
    End Property

#End Region

    Public Sub GerarArquivoDebitoAutomatico(ByVal cabecalho As RegistroA, ByVal registros As List(Of RegistroE), ByVal diretorioArquivo As String)
        ' The dictionary is replaced on every call, so Arquivos reflects only the latest run.
        Arquivos = New Dictionary(Of String, Arquivo)

        If Not Directory.Exists(diretorioArquivo) Then
            Directory.CreateDirectory(diretorioArquivo)
        End If

        Dim contador As Integer = 0
        Dim index As Integer = 0
        Dim num_arquivos = Auxiliar.GetQtdeArquivos(registros.Count, 17)
        For regra As Integer = 1 To num_arquivos
            Dim arquivo As New Arquivo
            Dim cabecalho_Aux = New RegistroA
            cabecalho_Aux.CodigoBanco = cabecalho.CodigoBanco
            cabecalho_Aux.CodigoConvenio = cabecalho.CodigoConvenio
            cabecalho_Aux.CodigoRemessa = cabecalho.CodigoRemessa
            cabecalho_Aux.CodigoRegistro = cabecalho.CodigoRegistro
            cabecalho_Aux.DataGeracaoArquivo = cabecalho.DataGeracaoArquivo
            cabecalho_Aux.IdentificacaoServico = cabecalho.IdentificacaoServico
            cabecalho_Aux.NomeBanco = cabecalho.NomeBanco
            ' Sequence numbers run on from the caller's value: starting at 5, three files get 5, 6
            ' and 7, which also keeps the file names in one run distinct.
            cabecalho_Aux.NumeroSequencialArquivo = cabecalho.NumeroSequencialArquivo + (regra - 1)
            cabecalho_Aux.NomeEmpresa = cabecalho.NomeEmpresa
            cabecalho_Aux.ReservadoParaFuturo = cabecalho.ReservadoParaFuturo
            cabecalho_Aux.VersaoLayout = cabecalho.VersaoLayout
            cabecalho_Aux.CodigoConvenioSemDigito = cabecalho.CodigoConvenioSemDigito
            cabecalho_Aux.DigitoCodigoConvenio = cabecalho.DigitoCodigoConvenio
            cabecalho_Aux.EmailCentral = cabecalho.EmailCentral
            cabecalho_Aux.CodigoConta = cabecalho.CodigoConta

            Dim registros_new As New List(Of RegistroE)

            ' contador is the exclusive end index of this chunk, and the last chunk always runs to
            ' the end of the list. With 35 records it takes the values 17, 34 and then 35, so the
            ' chunks hold 17, 17 and 1 records.
            If regra = num_arquivos Then
                contador = registros.Count
            Else
                contador += 17
            End If

            While index <= (contador - 1)
                ' This changes the caller's RegistroE objects: after the call, each one points at
                ' its chunk's header.
                registros(index).Cabecalho = cabecalho_Aux
                registros_new.Add(registros(index))
                index += 1
            End While

            arquivo.Cabecalho = cabecalho_Aux
            arquivo.Registros = registros_new

            arquivo.GerarArquivo()
            ' The name is DebitoAutomatico, then today's date as yyyyMMdd, a dash, the sequence
            ' number and .rem. WriteAllText overwrites an existing file of that name.
            Dim nomeArquivo As String = Path.Combine(diretorioArquivo, String.Concat("DebitoAutomatico", Date.Today.ToString("yyyyMMdd"), "-", arquivo.Cabecalho.NumeroSequencialArquivo.ToString(), ".rem"))

            Arquivos.Add(
                nomeArquivo,
                arquivo
            )
        Next

        For Each kvp As KeyValuePair(Of String, Arquivo) In Arquivos
            ' Files are written as ISO-8859-1, so characters outside Latin-1 are replaced by the
            ' encoder's fallback character.
            System.IO.File.WriteAllText(kvp.Key, kvp.Value.TextoArquivo, System.Text.Encoding.GetEncoding("ISO8859-1"))
        Next

        If Arquivos.Count = 0 Then
            Throw New Exception("Não foi possível gerar os arquivos de remessa.")
        End If
    End Sub

End Class
End Namespace
