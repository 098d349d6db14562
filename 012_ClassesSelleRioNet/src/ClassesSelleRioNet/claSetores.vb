' Reads and writes the sales sectors in the SetoresVenda table. Each sector has a screen type, an
' active flag, a name, a screen name and a colour. The code builds SQL text and hands it to
' ClasseFuncoesGerais to run. DalSetores fills SetorTO objects and collects them in
' ListOfGridRows. The colour is stored in the database as "R;G;B" text and held in SetorTO as a
' Color, so Gravar and both listing methods depend on that format. Instance methods create their
' own ClasseFuncoesGerais, while the shared ListarSetores uses the shared field and can switch to
' the local database when the terminal is offline.
Imports ClassesSelleRioNet.Configuracoes.Config

Namespace ClassesMisterChefNet
Public Class claSetores

    Public Class DalSetores



        ''' <summary>
        ''' Used only by ListarSetores, which is Shared and so cannot reach an instance. The
        ''' instance methods declare a local of the same name that hides this field.
        ''' </summary>
        Private Shared objFuncoesGerais As New ClasseFuncoesGerais

        ''' <summary>
        ''' Reports whether any sector already has this colour. CorSetor must use the same "R;G;B"
        ''' text that Gravar stores, e.g. "255;0;0", because the test is plain string equality. On
        ''' an exception the error is shown and logged, and the function returns False, the Boolean
        ''' default.
        ''' </summary>
        Public Function VerificaSeCorSetorExiste(ByVal CorSetor As String) As Boolean

            Dim objFuncoesGerais As New ClasseFuncoesGerais

            Try

                Dim rsTeste As DataSet

                ' Nothing becomes an empty string and single quotes are doubled, so the value
                ' stays inside the literal.
                Dim strSQL = "SELECT 1 FROM [SetoresVenda] WHERE [CorTela]='" & If(CorSetor, "").Replace("'", "''") & "'"

                rsTeste = objFuncoesGerais.RetornaDataSet(ConexaoDados, strSQL, TemWEB, True)

                If rsTeste.Tables(0).Rows.Count > 0 Then

                    VerificaSeCorSetorExiste = True

                Else

                    VerificaSeCorSetorExiste = False

                End If

                rsTeste.Clear()
                rsTeste.Dispose()

            Catch ex As Exception

                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)

            End Try

            objFuncoesGerais = Nothing

        End Function

        ''' <summary>
        ''' Gravar writes the name through SetorTO.Setor, whose getter upper-cases it, so stored
        ''' names are upper case and callers should compare with the upper-cased name. On an
        ''' exception it returns False after logging.
        ''' </summary>
        Public Function VerificaSeNomeSetorExiste(ByVal NomeSetor As String) As Boolean

            Dim objFuncoesGerais As New ClasseFuncoesGerais

            Try

                Dim rsTeste As DataSet

                ' For example, an input of D'Ajuda is sent as 'D''Ajuda', so the apostrophe does
                ' not end the literal.
                Dim strSQL = "SELECT 1 FROM [SetoresVenda] WHERE [Setor]= '" & If(NomeSetor, "").Replace("'", "''") & "'"

                rsTeste = objFuncoesGerais.RetornaDataSet(ConexaoDados, strSQL, TemWEB, True)

                If rsTeste.Tables(0).Rows.Count > 0 Then

                    VerificaSeNomeSetorExiste = True

                Else

                    VerificaSeNomeSetorExiste = False

                End If

                rsTeste.Clear()
                rsTeste.Dispose()

            Catch ex As Exception

                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

            objFuncoesGerais = Nothing

        End Function

        ''' <summary>
        ''' The filter is on the IDTIPOTELA column, so True means at least one sector uses that
        ''' screen type; the sector's own ID column is not consulted.
        ''' </summary>
        Public Function VerificaSeIdSetorExiste(ByVal IDTipoTela As Integer) As Boolean

            Dim objFuncoesGerais As New ClasseFuncoesGerais

            Try

                Dim rsTeste As DataSet

                Dim strSQL = "SELECT 1 FROM [SetoresVenda] WHERE IDTIPOTELA= " & IDTipoTela

                rsTeste = objFuncoesGerais.RetornaDataSet(ConexaoDados, strSQL, TemWEB, True)

                If rsTeste.Tables(0).Rows.Count > 0 Then

                    VerificaSeIdSetorExiste = True

                Else

                    VerificaSeIdSetorExiste = False

                End If

                rsTeste.Clear()
                rsTeste.Dispose()

            Catch ex As Exception

                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try

            objFuncoesGerais = Nothing

        End Function

        ''' <summary>
        ''' Inserts a new sector, always active, with both dates taken from the server's GetDate().
        ''' In the same batch it registers the screen "Tela - Setor" under module VENDAS unless that
        ''' screen is already there. Returns what InserirAtualizaRegistro returns, or False after an
        ''' exception is shown and logged.
        ''' </summary>
        Public Function Gravar(ByVal objSetor As SetorTO) As Boolean


            Try

                Dim sbSQL As New System.Text.StringBuilder

                Dim setorSql As String = If(objSetor.Setor, "").Replace("'", "''")
                Dim telaSql As String = If(objSetor.Tela, "").Replace("'", "''")

                sbSQL.Append("INSERT INTO [SetoresVenda] (")
                sbSQL.Append("[IDTipoTela],")
                sbSQL.Append("[Ativo],")
                sbSQL.Append("[Setor],")
                sbSQL.Append("[Tela],")
                sbSQL.Append("[CorTela],")
                sbSQL.Append("[DataCriacao], ")
                sbSQL.Append("[DataModificacao] )")

                sbSQL.Append("VALUES ( ")
                sbSQL.Append(objSetor.IdTipoTela)
                sbSQL.Append(",")
                sbSQL.Append("1,")
                sbSQL.Append("'" & setorSql & "',")
                sbSQL.Append("'" & telaSql & "',")
                ' The colour is stored as decimal components joined by semicolons, e.g.
                ' Color.FromArgb(0,128,255) gives '0;128;255'. Alpha is dropped, and the listing
                ' methods rebuild an opaque colour from the three parts.
                sbSQL.Append("'" & objSetor.CorTela.R & ";" & objSetor.CorTela.G & ";" & objSetor.CorTela.B & "',GetDate(),GetDate()")
                sbSQL.Append(");")


                ' The screen key is Tela, " - ", Setor, e.g. MESAS and BAR give 'MESAS - BAR'. The
                ' guard stops a repeated pair from adding a second screen row, but the
                ' SetoresVenda insert above still runs.
                sbSQL.Append("IF NOT EXISTS (SELECT 1 FROM [Funcionarios Cadastro Telas] WHERE TELA ='" & telaSql & " - " & setorSql & "' AND MODULO = 'VENDAS') ")
                sbSQL.Append("INSERT INTO [Funcionarios Cadastro Telas] (Tela,Modulo) VALUES ('" & telaSql & " - " & setorSql & "','VENDAS');")


                Return ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoDados, sbSQL.ToString, TemWEB)

            Catch ex As Exception

                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try


        End Function

        ''' <summary>
        ''' Reads every row with no user, store or active filter, always through ConexaoDados, and
        ''' rethrows any exception.
        ''' </summary>
        Public Function ListarTodos() As ListOfGridRows

            ''''Responsável por retornar a ListOfGridRows com todos os Setores.

            Dim listOfGridRows As New ListOfGridRows
            Dim rsTemp As DataSet
            Dim strSql = ""


            Dim objFuncoesgerais As New ClasseFuncoesGerais

            Try

                strSql = "SELECT * FROM [SetoresVenda]"

                rsTemp = objFuncoesgerais.RetornaDataSet(ConexaoDados, strSql, TemWEB, True)

                For Each drwLinha As DataRow In rsTemp.Tables(0).Rows

                    Dim objSetor As New SetorTO

                    With objSetor

                        .ID = drwLinha("ID").ToString
                        .IdTipoTela = CInt(drwLinha("IDTipoTela"))
                        .Ativo = CBool(drwLinha("Ativo"))

                        .Setor = drwLinha("Setor").ToString

                        ' CorTela must hold three semicolon-separated integers. Fewer parts raise
                        ' IndexOutOfRangeException, a non-numeric part raises
                        ' InvalidCastException, and a component above 255 makes FromArgb throw;
                        ' any of these ends the whole listing.
                        Dim c() As String = drwLinha("CorTela").ToString.Split(";"c)


                        .CorTela = Color.FromArgb(CInt(c(0).Trim), CInt(c(1).Trim), CInt(c(2).Trim))

                        .DataCriacao = CDate(drwLinha("DataCriacao"))
                        .DataModificacao = CDate(drwLinha("DataModificacao"))

                        .Tela = drwLinha("Tela").ToString

                    End With

                    listOfGridRows.Add(objSetor)

                Next drwLinha

            Catch ex As Exception

                Throw ex

            End Try

            objFuncoesgerais = Nothing

            Return listOfGridRows

        End Function

        ''' <summary>
        ''' Changes only Ativo and DataModificacao on the row whose ID matches; name, screen and
        ''' colour are left as they are. ID goes into the text unquoted, in the form the listing
        ''' methods read it back. On an exception it returns False after logging.
        ''' </summary>
        Public Function Alterar(ByVal setor As SetorTO) As Boolean

            Try

                Dim sbSQL As New System.Text.StringBuilder

                sbSQL.Append("UPDATE [SetoresVenda] ")
                sbSQL.Append(String.Format(" SET [Ativo]={0},[DataModificacao]=GetDate() where ID={1}", IIf(setor.Ativo, 1, 0), setor.ID))

                Return ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoDados, sbSQL.ToString, TemWEB)

            Catch ex As Exception

                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)

                Return False

            End Try

        End Function

        ''' <summary>
        ''' Calls the stored procedure FuncionariosAcessoSelectSetores with the user code,
        ''' NumeroLojaIni and, when given, a screen name. In VB a string compared with = Nothing is
        ''' also true for "", so an empty user falls back to ConfigUsuarioCodigo and an empty Tela
        ''' leaves the third argument out.
        ''' </summary>
        Public Shared Function ListarSetores(Optional ByRef Tela As String = Nothing, Optional Usuario As String = Nothing) As ListOfGridRows
            Dim rsTemp As DataSet
            Dim strSQL As String = ""

            Dim listOfGridRows As New ListOfGridRows

            Usuario = IIf(Usuario = Nothing, ConfigUsuarioCodigo, Usuario)

            Try

                strSQL = " FuncionariosAcessoSelectSetores '" & If(Usuario, "").Replace("'", "''") & "', " & NumeroLojaIni

                If Tela <> Nothing Then
                    strSQL &= ", '" & Tela.Replace("'", "''") & "'"
                End If


                ' On an offline terminal the same procedure runs against the local database.
                If FTPFlexivel.ComCLS.TerminalOffLine Then
                    rsTemp = objFuncoesGerais.RetornaDataSet(ConexaoDadosLocal, strSQL, TemWEB, True)
                Else
                    rsTemp = objFuncoesGerais.RetornaDataSet(ConexaoDados, strSQL, TemWEB, True)
                End If

                For Each drwLinha As DataRow In rsTemp.Tables(0).Rows

                    Dim objSetor As New SetorTO

                    With objSetor

                        .ID = drwLinha("ID").ToString
                        .IdTipoTela = CInt(drwLinha("IDTipoTela"))
                        .Ativo = CBool(drwLinha("Ativo"))
                        .Tela = drwLinha("Tela").ToString
                        .Setor = drwLinha("Setor").ToString
                        ' Only this method fills TelaAcesso; ListarTodos leaves it unset.
                        .TelaAcesso = drwLinha("TelaAcesso").ToString
                        ' Set from the store used in the query, not read from the row.
                        .CodigoLoja = NumeroLojaIni

                        Dim c() As String = drwLinha("CorTela").ToString.Split(";"c)

                        .CorTela = Color.FromArgb(CInt(c(0).Trim), CInt(c(1).Trim), CInt(c(2).Trim))

                        .DataCriacao = CDate(drwLinha("DataCriacao"))
                        .DataModificacao = CDate(drwLinha("DataModificacao"))


                    End With

                    listOfGridRows.Add(objSetor)

                Next drwLinha

            Catch ex As Exception
                Throw ex
            End Try


            Return listOfGridRows

        End Function


    End Class

End Class

    ''' <summary>
    ''' Carries one sector between the database and the screens.
    ''' </summary>
    Public Class SetorTO
        Public Property ID As String
        Public Property IdTipoTela As Integer
        Public Property Ativo As Boolean

        Private _setor As String

        ''' <summary>
        ''' The getter upper-cases on every read, so Gravar, Nome and Descricao all see the
        ''' upper-case name while the backing field keeps the assigned text.
        ''' </summary>
        Public Property Setor As String
            Get
                Return _setor.ToUpper()
            End Get
            Set(ByVal value As String)
                _setor = value
            End Set
        End Property

        Public Property Tela As String
        Public Property TelaAcesso As String
        Public Property CorTela As Color
        Public Property DataCriacao As Date
        Public Property DataModificacao As Date
        Public Property Marcar As Boolean
        ' The store whose sectors ListarSetores read.
        Public Property CodigoLoja As String

        ' The names the sale screens give the same fields: Codigo is ID, Nome and Descricao are Setor.
        Public ReadOnly Property Codigo As String
            Get
                Return ID
            End Get
        End Property

        Public ReadOnly Property Nome As String
            Get
                Return Setor
            End Get
        End Property

        Public ReadOnly Property Descricao As String
            Get
                Return Setor
            End Get
        End Property
    End Class

    ''' <summary>
    ''' List type returned by both listing methods.
    ''' </summary>
    Public Class ListOfGridRows
        Inherits List(Of SetorTO)
    End Class

End Namespace
