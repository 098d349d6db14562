Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.Helpers
Imports Util
Imports Util.Conversoes.Converters
Imports ClassesSelleRioNet.Classes.Configuracoes
Imports System.Runtime.InteropServices

Namespace ClassesMisterChefNet

    Partial Public Class ClasseFuncoesGerais

#Region "Gerais"

        ''' <summary>
        ''' Função Retorna Numero de identificação unico para Controle de Impressao De Pedidos
        ''' Este numero será usado para colocar a localização que esta naquele momento no campo do historico
        ''' </summary>
        ''' <returns>Retorna String</returns>
        ''' <remarks></remarks>
        Public Function ControleImpressaoRetornaNumero(Maquina As String) As String
            Dim Retorno As String = Nothing
            Try
                ' A new GUID on every call, sent with the machine name so each request is
                ' distinct.
                Dim IdUnico As String = Guid.NewGuid().ToString()
                ' Runs GeraControleImpressos and takes the "Contador" field of the result as the
                ' control number.
                Dim DadosRetorno As GenericReturn = ProcuraCampos1a("Contador", Config.ConexaoDados, "GeraControleImpressos " & C_strCampo(Maquina, False, 1, False) & "," & C_strCampo(IdUnico, False, 1, False), False)
                ' Only a result that evaluates to True yields a number; otherwise the caller gets
                ' Nothing.
                If DadosRetorno = True Then
                    Retorno = DadosRetorno.Retorno1
                Else
                    Retorno = Nothing
                    Exit Function
                End If
            Catch ex As Exception
                ' Errors are shown to the user and Nothing is returned.
                MsgBox(ex.Message)
            End Try
            Return Retorno
        End Function


        ''' <summary>
        ''' Recupera a lista de computadores do Dominio Passado
        ''' </summary>
        ''' <param name="Domain">Conteudo com o nome do Dominio</param>
        ''' <returns>Retorna um Array Com os nomes dos computadores</returns>
        ''' <remarks></remarks>
        Public Function GetDomList(domain As String) As String()
            ' An empty array, not Nothing, is returned when the domain has no computers, so
            ' callers can loop without a null check.
            Dim domArray As String() = New String(-1) {}

            Dim colArray As New System.Collections.Specialized.StringCollection()
            ' criando uma instancia conforme o dominio passado
            Dim dominio As New System.DirectoryServices.DirectoryEntry("WinNT://" & domain)
            For Each de As System.DirectoryServices.DirectoryEntry In dominio.Children
                ' The WinNT provider lists users and groups too; only computer entries are kept.
                If de.SchemaClassName = "Computer" Then
                    ' adicionando as maquinas em uma coleção de Nomes
                    colArray.Add(de.Name)
                End If
            Next
            If colArray.Count > 0 Then
                ' VB array bounds are upper indexes, so Count - 1 gives exactly Count slots.
                domArray = New String(colArray.Count - 1) {}
                colArray.CopyTo(domArray, 0)
            End If
            Return domArray
        End Function


        ''' <summary>
        ''' Retorna o Nome do Dominio da Maquina Atual
        ''' </summary>
        ''' <returns>String com o Nome do Dominio</returns>
        ''' <remarks></remarks>
        Public Function NomeGrupoDominio() As String
            Dim Retorno As String = ""
            Dim objWMIService As Object, objItems As Object, objItem As Object
            ' "." is the local machine.
            Dim strComputer As Object = "."
            objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & strComputer & "\root\cimv2")
            objItems = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")

            ' Win32_ComputerSystem has one instance, so the last value read is the answer. For a
            ' machine outside a domain, Domain holds the workgroup name.
            For Each objItem In objItems
                Retorno = objItem.Domain
            Next
            Return Retorno
        End Function

        ''' <summary>
        ''' Função que adiciona no banco de dados local os codigos para Imprimir na Impressora Informada
        ''' </summary>
        ''' <param name="Modelo">String com o Nome da Impressora Que é para Inserir os Codigos</param>
        ''' <param name="Expandido">String de Mumeros Separado por Virgula</param>
        ''' <param name="Normal">String de Mumeros Separado por Virgula</param>
        ''' <param name="CorteTotal">String de Mumeros Separado por Virgula</param>
        ''' <param name="CorteParcial">String de Mumeros Separado por Virgula</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Function AdicionaImpressoraCodigo(Modelo As String, Expandido As String, Normal As String, CorteTotal As String, CorteParcial As String) As Boolean
            Dim Retorno As Boolean = False
            Try
                ' Any row for the model is removed first, so the insert replaces it. Single quotes
                ' are doubled in every value.
                Dim Comando As String = "DELETE FROM ImpressorasCodigos WHERE [Modelo Impressora] = '" & Replace(Modelo, "'", "''") & "'"
                ' If the delete fails, nothing is inserted. If the insert fails after a successful
                ' delete, the model is left with no codes.
                If InserirAtualizaRegistro(Config.ConexaoDadosLocal, Comando, False) = False Then
                    Return False
                End If
                Comando = "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora],Expandido,Normal,[Corte Total],[Corte Parcial]) Values ('" & Replace(Modelo, "'", "''") & "','" & Replace(Expandido, "'", "''") & "','" & Replace(Normal, "'", "''") & "','" & Replace(CorteTotal, "'", "''") & "','" & Replace(CorteParcial, "'", "''") & "')"
                If InserirAtualizaRegistro(Config.ConexaoDadosLocal, Comando, False) = False Then
                    Return False
                End If
                Return True
            Catch ex As Exception

            End Try
            Return Retorno
        End Function

        ''' <summary>
        ''' Função que Preenche os Combos
        ''' </summary>
        ''' <param name="Controle">Combo que deve ser preenchido</param>
        ''' <param name="Indice">Inteiro</param>
        ''' <param name="Lista">ArrayList</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Function PreencheCombo(ByVal Controle As Object, ByVal Indice As Integer, ByVal Lista As ArrayList)
            Try
                ' Items are cleared before the list is bound.
                Controle.Items.Clear()
                Controle.DataSource = Lista
                ' SelectedIndex is set only when there are items; Indice must be within the list,
                ' or the error is swallowed.
                If Controle.Items.Count > 0 Then
                    Controle.SelectedIndex = Indice
                End If
            Catch ex As Exception

            End Try
        End Function

        ''' <summary>
        ''' Ler arquivo INI
        ''' </summary>
        ''' <param name="GrupoINI">Grupo que se quer ler</param>
        ''' <param name="ChaveINI">Chave do Grupo</param>
        ''' <param name="ValorPadraoINI">Valor Padrão caso o mesmo não seja encontrado</param>
        ''' <returns>String</returns>
        ''' <remarks>ClasseFuncoesGerais.LeIniPadrao</remarks>
        Public Shared Function LeIniPadrao(ByVal GrupoINI As String, ByVal ChaveINI As String, ByVal ValorPadraoINI As String) As String
            Dim IniVar As String
            Dim NumCharRead As Integer
            ' Values longer than 256 characters are cut off.
            Dim sValor As New System.Text.StringBuilder(256)
            ' The file path is fixed, unlike the write methods, which take a file name.
            NumCharRead = GetPrivateProfileString(GrupoINI, ChaveINI, ValorPadraoINI, sValor, sValor.Capacity, "C:\Ms\Sellerionet\Sellerionet.ini")
            ' A count of zero, from a missing key or an empty value, gives the default.
            If NumCharRead > 0 Then
                IniVar = Microsoft.VisualBasic.Left(sValor.ToString, NumCharRead)
            Else
                IniVar = ValorPadraoINI
            End If
            Return (IniVar)
        End Function

        ''' <summary>
        ''' Escreve arquivos Ini
        ''' </summary>
        ''' <param name="Grupo">String com o Grupo</param>
        ''' <param name="Chave">String com a Chave</param>
        ''' <param name="ValorPadrao">String com o valor que deve ser Gravado</param>
        ''' <param name="arqName">String com o Nome do arquivo</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function EscreveDadoArquivoIni(ByVal Grupo As String, ByVal Chave As String, ByVal ValorPadrao As String, ByVal arqName As String) As Boolean
            Dim Retorno As Boolean = False
            Dim NumCharWritten As Integer
            ' The API result is stored but not checked; True is always returned.
            NumCharWritten = CInt(WritePrivateProfileString(Grupo, Chave, ValorPadrao, arqName))
            Retorno = True
            Return Retorno
        End Function

        ''' <summary>
        ''' Escreve arquivos Ini
        ''' </summary>
        ''' <param name="Grupo">String com o Grupo</param>
        ''' <param name="Chave">String com a Chave</param>
        ''' <param name="ValorPadrao">String com o valor que deve ser Gravado</param>
        ''' <param name="arqName">String com o Nome do arquivo</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function WriteFileINI(ByVal Grupo As String, ByVal Chave As String, ByVal ValorPadrao As String, ByVal arqName As String) As Boolean
            Dim Retorno As Boolean = False
            Dim NumCharWritten As Integer
            ' Same as EscreveDadoArquivoIni: always True.
            NumCharWritten = CInt(WritePrivateProfileString(Grupo, Chave, ValorPadrao, arqName))
            Retorno = True
            Return Retorno
        End Function


        ''' <summary>
        ''' Escreve arquivos Ini
        ''' </summary>
        ''' <param name="Grupo">String com o Grupo</param>
        ''' <param name="Chave">String com a Chave</param>
        ''' <param name="ValorPadrao">String com o valor que deve ser Gravado</param>
        ''' <param name="arqName">String com o Nome do arquivo</param>
        ''' <returns>Boolean</returns>
        ''' <remarks></remarks>
        Public Function WriteConfig(ByVal Grupo As String, ByVal Chave As String, ByVal ValorPadrao As String, Optional ByVal arqName As String = "C:\ms\sellerionet\sellerionet.ini") As Boolean
            Dim Retorno As Boolean = False
            Dim NumCharWritten As Integer
            ' Same as EscreveDadoArquivoIni: always True.
            NumCharWritten = CInt(WritePrivateProfileString(Grupo, Chave, ValorPadrao, arqName))
            Retorno = True
            Return Retorno
        End Function

#End Region

        ''' <summary>
        ''' Retorna de Acordo com o INI, em qual POSIÇÃO é para Imprimir o ID informado
        ''' IMPRESSORA e Tb retorna quantos locais imprimi aquele ID
        ''' </summary>
        ''' <param name="Conn">String com a String de conexão com o Banco de Dados</param>
        ''' <param name="Mesa">String</param>
        ''' <param name="Terminal">String</param>
        ''' <param name="Cozinha">String</param>
        ''' <param name="Copa">String</param>
        ''' <param name="Copa2">String</param>
        ''' <param name="Copa3"></param>
        ''' <param name="Copa4"></param>
        ''' <param name="Copa5"></param>
        ''' <param name="Copa6"></param>
        ''' <param name="Copa7"></param>
        ''' <param name="Copa8"></param>
        ''' <param name="Copa9"></param>
        ''' <param name="Copa10"></param>
        ''' <param name="Bar">String</param>
        ''' <param name="Encerrado">Boolean</param>
        ''' <returns>String Com a Posição retornada</returns>
        ''' <remarks></remarks>
        Public Function VerificaQuaisImpressorasUsar(ByVal Conn As String, ByVal Mesa As String, ByVal Terminal As String, ByVal Cozinha As String, ByVal Copa As String, ByVal Copa2 As String, ByVal Copa3 As String, ByVal Bar As String, ByVal Encerrado As Boolean, ByVal Copa4 As String, ByVal Copa5 As String, ByVal Copa6 As String, ByVal Copa7 As String, ByVal Copa8 As String, ByVal Copa9 As String, ByVal Copa10 As String, ByRef SetorSelecionado As SetorTO) As String
            Dim Retorno As String = Nothing
            Dim Posicao As String

            Dim Setor As String
            ' With a sector selected, its trimmed name is appended after one space to every label
            ' matched below. With none, Setor stays Nothing and the labels are matched bare, since
            ' concatenating Nothing adds nothing.
            If SetorSelecionado IsNot Nothing AndAlso SetorSelecionado.Setor.Trim() <> "" Then
                Setor = " " & SetorSelecionado.Setor.Trim()
            End If

            ' Values are passed by position, so they must follow the procedure's parameter order:
            ' Encerrado sits between Bar and Copa4, as in this method's signature.
            Dim Comando As String = "Execute Pedido_Seleciona_Pontos_Impressao "
            Comando = Comando & Formata_Numerico_Dados(Mesa)
            Comando = Comando & "," & Formata_Numerico_Dados(Terminal)
            Comando = Comando & "," & Formata_Texto_Dados(Cozinha)
            Comando = Comando & "," & Formata_Texto_Dados(Copa)
            Comando = Comando & "," & Formata_Texto_Dados(Copa2)
            Comando = Comando & "," & Formata_Texto_Dados(Copa3)
            Comando = Comando & "," & Formata_Texto_Dados(Bar)
            Comando = Comando & "," & Formata_Booelano_Dados(Encerrado)
            Comando = Comando & "," & Formata_Texto_Dados(Copa4)
            Comando = Comando & "," & Formata_Texto_Dados(Copa5)
            Comando = Comando & "," & Formata_Texto_Dados(Copa6)
            Comando = Comando & "," & Formata_Texto_Dados(Copa7)
            Comando = Comando & "," & Formata_Texto_Dados(Copa8)
            Comando = Comando & "," & Formata_Texto_Dados(Copa9)
            Comando = Comando & "," & Formata_Texto_Dados(Copa10)

            ' Reset on every call. Every non-null, non-empty row is counted before the label is
            ' mapped, including "NENHUM" and labels matching no case.
            TotalLocalImpressao = 0

            Dim dsDados As New DataSet
            dsDados = RetornaDataSet(Conn, Comando, False, True)
            ' Only the first column of the first table is read, one print location per row.
            For Cont As Integer = 0 To dsDados.Tables(0).Rows.Count() - 1
                If IsDBNull(dsDados.Tables(0).Rows(Cont).Item(0)) Then

                Else
                    ' Empty rows are skipped and do not count toward TotalLocalImpressao.
                    If dsDados.Tables(0).Rows(Cont).Item(0) <> "" Then
                        TotalLocalImpressao = TotalLocalImpressao + 1
                        ' Labels must match exactly, uppercase, with the sector suffix. For
                        ' example, with sector "X", a row "COPA 2 X" gives "CP2", while "COPA 2"
                        ' alone matches no case, and such a row, like "NENHUM", adds no entry.
                        Posicao = Nothing
                        Select Case dsDados.Tables(0).Rows(Cont).Item(0)
                            Case "COZINHA" & Setor
                                Posicao = "CZ"
                            Case "COPA" & Setor
                                Posicao = "CP"
                            Case "COPA 2" & Setor
                                Posicao = "CP2"
                            Case "COPA 3" & Setor
                                Posicao = "CP3"
                            Case "COPA 4" & Setor
                                Posicao = "CP4"
                            Case "COPA 5" & Setor
                                Posicao = "CP5"
                            Case "COPA 6" & Setor
                                Posicao = "CP6"
                            Case "COPA 7" & Setor
                                Posicao = "CP7"
                            Case "COPA 8" & Setor
                                Posicao = "CP8"
                            Case "COPA 9" & Setor
                                Posicao = "CP9"
                            Case "COPA 10" & Setor
                                Posicao = "CP10"
                            Case "BAR" & Setor
                                Posicao = "B"
                            Case "NENHUM" & Setor
                                Posicao = Nothing
                        End Select
                        ' Comparing a String to Nothing with = also treats "" as equal, so no
                        ' leading comma is written. Rows "COZINHA", "BAR" give "CZ,B"; no usable
                        ' rows leave Nothing.
                        If Posicao = Nothing Then

                        ElseIf Retorno = Nothing Then
                            Retorno = Retorno & Posicao
                        Else
                            Retorno = Retorno & "," & Posicao
                        End If
                    End If
                End If
            Next
            Return Retorno
        End Function

    End Class
End Namespace
