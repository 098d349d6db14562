''' <summary>
''' Shows the current installation's licence and configuration details as a three-column grid of
''' group, description and value, read-only. On load, the form records its error context, unbinds
''' the grid, then rebuilds a one-table DataSet. Each row comes from configuration and licence
''' values read from FuncoesDados. Some rows are always added; others appear only when their feature
''' flag is on or their quantity is above zero. The finished table is bound to GridControl1. Escape
''' or the close button shuts the form.
''' </summary>
Public Class FRM_Licencas

    Inherits DevExpress.XtraEditors.XtraForm

    Private PedidoIniciado As Boolean = False
    Private LinhaNova As Integer
    'Ambas inicializadas com 0 servem para iniciar o autoPreenchimento cx
    Public IndiceBusca As Integer 'guarda o indice setado no programa que utilizar esse form
    Public TipoBusca As String 'Guarda a informacao do tipo de busca que o programa fez.
    Public ProdutosInsumos As Boolean 'Define se retorna tanto insumos como produtos, usado somente na consulta de estoque
    Private PedidoSelecionado As Decimal
    Private Row As Integer
    ''' <summary>
    ''' Reset to an empty string by PageLoad every time the form loads.
    ''' </summary>
    Public TextoSelecionado As String 'guarda oq foi selecionado no final
    Public TipoTela As String
    Private SelecaoBusca As String
    Private NomeColuna As String
    Private FiltraBusca As String


#Region "ADICIONA LINHA A GRADE DE PEDIDOS"

    ''' <summary>
    ''' Recreated from scratch by each PreparaDataset call, so the grid never holds rows from an
    ''' earlier load.
    ''' </summary>
    Dim DataSET_Licencas As DataSet
    Dim DataTABLE_Licencas As DataTable
    ''' <summary>
    ''' Shared scratch row, reassigned by both AdicionaItemLista and AdicionaValorColuna before it
    ''' is added to the first table.
    ''' </summary>
    Dim ItemDataRow As DataRow

#End Region


    ''' <summary>
    ''' Appends one row to the licence table and returns True only when the row was added; any
    ''' exception is reported and logged, and the method returns False.
    ''' </summary>
    Function AdicionaItemLista(ByVal Grupo As String, ByVal Descricao As String, ByVal Habilitacao As String) As Boolean

        Dim TemErro As Boolean = False
        ' Appends rather than assigns, so the routine name grows by this suffix on every row added
        ' until something reassigns it (for example "PageLoad_AdicionaItemLista_AdicionaItemLista"
        ' after two rows).
        FuncoesDados.UsarCLS.RotinaErro &= "_AdicionaItemLista"

        Try

            ' Column names here must match exactly those created in PreparaDataset, accents
            ' included, or the assignment throws and the row is skipped.
            ItemDataRow = DataSET_Licencas.Tables(0).NewRow

            ItemDataRow("Grupo") = Grupo
            ItemDataRow("Descrição") = Descricao
            ItemDataRow("Habilitação") = Habilitacao
            DataSET_Licencas.Tables(0).Rows.Add(ItemDataRow)

            TemErro = True

        Catch Ex As Exception

            FuncoesDados.UsarCLS.MontaMsgErro(Ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(Ex.Message)

        End Try

        Return TemErro

    End Function

    ''' <summary>
    ''' Builds the three string columns, then adds rows in a fixed order, which is the order the
    ''' grid shows them. Returns True only if at least one row ended up in the table and it was
    ''' bound.
    ''' </summary>
    Function PreparaDataset() As Boolean
        Dim Cripto As SegurancaMisterChef.ClasseCriptografia
        Dim TemErro As Boolean = False

        DataSET_Licencas = New DataSet
        DataTABLE_Licencas = New DataTable
        DataSET_Licencas.Tables.Clear()

        DataTABLE_Licencas.TableName = "Licenças"

        AdicionaColuna(DataTABLE_Licencas, "Grupo", 2)
        AdicionaColuna(DataTABLE_Licencas, "Descrição", 2)
        AdicionaColuna(DataTABLE_Licencas, "Habilitação", 2)

        DataSET_Licencas.Tables.Add(DataTABLE_Licencas)

        AdicionaItemLista("Dados do cliente", "Proprietário da Licença", FuncoesDados.UsarCLS.ConfigProprietarioLicenca)
        AdicionaItemLista("Dados do cliente", "Nome Fantasia (Impressos)", FuncoesDados.UsarCLS.ConfigNomeFantasia)
        AdicionaItemLista("Dados do cliente", "Telefone", FuncoesDados.UsarCLS.ConfigTelefone)
        AdicionaItemLista("Dados do cliente", "Estado", FuncoesDados.UsarCLS.ConfigEstado)
        AdicionaItemLista("Dados do cliente", "Licença", FuncoesDados.UsarCLS.ConfigLicenca)
        ' Shows the same renewal date that the "Renovação" row below shows under the "Versão"
        ' group.
        AdicionaItemLista("Dados do cliente", "Próx. Autenticação", FuncoesDados.LicencaDataRenovacao)

        ' Version and release are joined with a dot, so "5" and "12" display as "5.12".
        AdicionaItemLista("Versão", "Atual", FuncoesDados.UsarCLS.ConfigVersao & "." & FuncoesDados.UsarCLS.ConfigRelease)
        AdicionaItemLista("Versão", "Liberada para Uso", FuncoesDados.Licenca_VersaoLiberada)
        AdicionaItemLista("Versão", "Renovação", FuncoesDados.LicencaDataRenovacao)

        If FuncoesDados.Licenca_Trava = True Then
            AdicionaItemLista("Versão", "Demo", "Sim")

        End If

        Cripto = New SegurancaMisterChef.ClasseCriptografia

        ' The hard-disk serial from the cryptography class is displayed as "Chave 1" under the
        ' computer group.
        Dim SerialHd As String = Cripto.RetornaSerialHD()
        AdicionaItemLista("Computador", "Chave 1", SerialHd)
        AdicionaItemLista("Computador", "Terminal", FuncoesDados.UsarCLS.TerminalNumero)
        AdicionaItemLista("Computador", "PC", FuncoesDados.UsarCLS.CaixaNumero)

        If FuncoesDados.Licenca_Office = True Then
            AdicionaItemLista("Office", "Retaguarda", "Sim")

        End If

        'CNFM'
        If FuncoesDados.Licenca_BalcaoBNF = True Then
            AdicionaItemLista("Vendas - CNFM", "Balcão", "Sim")

        End If

        If FuncoesDados.Licenca_MesaBNF = True Then
            AdicionaItemLista("Vendas - CNFM", "Mesa", "Sim")

        End If

        If FuncoesDados.Licenca_CartaoBNF = True Then
            AdicionaItemLista("Vendas - CNFM", "Cartão", "Sim")

        End If

        If FuncoesDados.Licenca_EntregaBNF = True Then
            AdicionaItemLista("Vendas - CNFM", "Entrega", "Sim")

        End If

        If FuncoesDados.Licenca_TouchBNF = True Then
            AdicionaItemLista("Vendas - CNFM", "Touch", "Sim")

        End If

        'ECF
        If FuncoesDados.Licenca_BalcaoECF = True Then
            AdicionaItemLista("Vendas - ECF", "Balcão", "Sim")

        End If

        If FuncoesDados.Licenca_MesaECF = True Then
            AdicionaItemLista("Vendas - ECF", "Mesa", "Sim")

        End If

        If FuncoesDados.Licenca_CartaoECF = True Then
            AdicionaItemLista("Vendas - ECF", "Cartão", "Sim")

        End If

        If FuncoesDados.Licenca_EntregaECF = True Then
            AdicionaItemLista("Vendas - ECF", "Entrega", "Sim")

        End If

        If FuncoesDados.Licenca_TouchECF = True Then
            AdicionaItemLista("Vendas - ECF", "Touch", "Sim")

        End If

        'PED
        If FuncoesDados.Licenca_BalcaoNFD = True Then
            AdicionaItemLista("Vendas - PED", "Balcão", "Sim")

        End If

        If FuncoesDados.Licenca_MesaNFD = True Then
            AdicionaItemLista("Vendas - PED", "Mesa", "Sim")

        End If

        If FuncoesDados.Licenca_CartaoNFD = True Then
            AdicionaItemLista("Vendas - PED", "Cartão", "Sim")

        End If

        If FuncoesDados.Licenca_EntregaNFD = True Then
            AdicionaItemLista("Vendas - PED", "Entrega", "Sim")

        End If

        If FuncoesDados.Licenca_TouchNFD = True Then
            AdicionaItemLista("Vendas - PED", "Touch", "Sim")

        End If

        ' TEF and G-ECF are listed under the ECF group but depend only on their own flags, not on
        ' the ECF sale flags above.
        If FuncoesDados.Licenca_TEF = True Then
            AdicionaItemLista("Vendas - ECF", "TEF", "Sim")

        End If

        If FuncoesDados.Licenca_GECF = True Then
            AdicionaItemLista("Vendas - ECF", "G-ECF", "Sim")

        End If

        ' Counts are converted to text by the String parameter; a count of 0 or less adds no row.
        If FuncoesDados.Licenca_MT > 0 Then
            AdicionaItemLista("Microterminais", "Terminais", FuncoesDados.Licenca_MT)

        End If

        If FuncoesDados.Licenca_RF > 0 Then
            AdicionaItemLista("RF", "Comandas", FuncoesDados.Licenca_RF)

        End If

        If FuncoesDados.Licenca_Pocket > 0 Then
            AdicionaItemLista("Pocket", "Comandas", FuncoesDados.Licenca_Pocket)

        End If

        If FuncoesDados.Licenca_Multilojas = True Then
            AdicionaItemLista("Multilojas", "Lojas", FuncoesDados.Licenca_Multilojas_QTDE)

        End If

        If FuncoesDados.Licenca_Monitoramento = True Then
            AdicionaItemLista("Monitoramento", "Monitoramento de Pedidos", FuncoesDados.Licenca_Monitoramento_QTDE)

        End If

        If FuncoesDados.Licenca_DiretorioSite <> "" Then
            AdicionaItemLista("FTP", "Diretório", FuncoesDados.Licenca_DiretorioSite)

        End If

        ' Always adds exactly one FTP row: "Sim" when a custom FTP is configured, otherwise
        ' "Utiliza Padrão".
        If FuncoesDados.Licenca_FTP <> "" Then
            AdicionaItemLista("FTP", "FTP Próprio", "Sim")
        Else
            AdicionaItemLista("FTP", "FTP Próprio", "Utiliza Padrão")
        End If

        ' Both an empty value and "0" hide the store row; "3" shows it.
        If FuncoesDados.Licenca_Loja <> "" And FuncoesDados.Licenca_Loja <> "0" Then
            AdicionaItemLista("Computador", "Loja", FuncoesDados.Licenca_Loja)

        End If
        If FuncoesDados.Licenca_Portaria = "1" Then
            AdicionaItemLista("Portaria", "Cadastro de Portaria", "Sim")

        End If

        ' Any value other than exactly "0" shows the row, including an empty string.
        If FuncoesDados.Licenca_Webservice <> "0" Then
            AdicionaItemLista("Multilojas", "WebService", "Sim")

        End If


        ' The four Terminal Server rows are considered only when this setting is not "0"; each row
        ' then has its own condition.
        If FuncoesDados.Licenca_TerminalServer <> "0" Then

            If FuncoesDados.Licenca_Vendas = "1" Then
                AdicionaItemLista("Terminal Server", "Vendas", FuncoesDados.Licenca_Vendas)

            End If

            ' Val turns non-numeric or empty text into 0, so "" hides the row while "2" shows "2".
            If Val(FuncoesDados.Licenca_Office_QTDE) > 0 Then
                AdicionaItemLista("Terminal Server", "Office", FuncoesDados.Licenca_Office_QTDE)

            End If

            If Val(FuncoesDados.Licenca_Terminal_Lancamento_QTDE) > 0 Then
                AdicionaItemLista("Terminal Server", "Terminal de Lançamento", FuncoesDados.Licenca_Terminal_Lancamento_QTDE)

            End If

            If Val(FuncoesDados.Licenca_Fidelidade_QTDE) > 0 Then
                AdicionaItemLista("Terminal Server", "Fidelidade", FuncoesDados.Licenca_Fidelidade_QTDE)

            End If


        End If

        ' ECF model and serial appear when at least one of the five ECF sale flags is on and the
        ' state is not "XX". For example, MesaECF on with state "SP" adds both rows; the same flag
        ' with "XX" adds neither.
        If (FuncoesDados.Licenca_BalcaoECF = True Or FuncoesDados.Licenca_MesaECF = True Or FuncoesDados.Licenca_CartaoECF = True Or FuncoesDados.Licenca_EntregaECF = True Or FuncoesDados.Licenca_TouchECF = True) And FuncoesDados.UsarCLS.ConfigEstado <> "XX" Then

            AdicionaItemLista("ECF", "Modelo", FuncoesDados.UsarCLS.Licenca_Modelo_ECF)
            AdicionaItemLista("ECF", "Série", FuncoesDados.UsarCLS.Licenca_Serie_ECF)

        End If

        If FuncoesDados.Licenca_Terminal_Lancamento = True Then
            AdicionaItemLista("Terminal de Lançamento", "Vendas", "Sim")

        End If

        If FuncoesDados.Licenca_Fidelidade = True Then
            AdicionaItemLista("Fidelidade", "Controle de Fidelidade", "Sim")

        End If


        If FuncoesDados.Licenca_NFe = True Then
            AdicionaItemLista("Office", "NFe", "Sim")

        End If

        If FuncoesDados.Licenca_Promo = True Then
            AdicionaItemLista("Pacote", "Promocional", "Sim")

        End If


        If FuncoesDados.Licenca_Live = True Then
            AdicionaItemLista("Pacote", "Live", "Sim")

        End If


        ' If no row was added, the grid keeps the Nothing source that LimpaGrade set, and the
        ' method returns False.
        If DataSET_Licencas.Tables(0).Rows.Count <> 0 Then

            GridControl1.DataSource = DataSET_Licencas.Tables(0)

            TemErro = True

        End If

        Return TemErro


    End Function

    ''' <summary>
    ''' Adds a column of type Decimal (1), String (2) or DateTime (3). Any other code leaves the
    ''' DataColumn default type, which is String. Returns False and swallows the exception if the
    ''' add fails, for example on a duplicate column name.
    ''' </summary>
    Public Function AdicionaColuna(ByVal Datatable1 As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        Try

            AdicionaColuna = False

            Dim labelColumn As New DataColumn
            labelColumn.ColumnName = Coluna
            Select Case Tipo
                Case 1 : labelColumn.DataType = System.Type.GetType("System.Decimal")
                Case 2 : labelColumn.DataType = System.Type.GetType("System.String")
                Case 3 : labelColumn.DataType = System.Type.GetType("System.DateTime")
            End Select
            Datatable1.Columns.Add(labelColumn)
            AdicionaColuna = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Closes the form as soon as it loads when PageLoad reports failure; the jump to Final only
    ''' leaves the If block.
    ''' </summary>
    Private Sub FRM_Licencas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            If PageLoad() = False Then
                Me.Close()
                GoTo Final
            End If

Final:

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Returns True when clearing the grid and loading the licences finish without an exception.
    ''' The Boolean result of PreparaDataset does not affect it, because CarregaLicencas discards
    ''' it.
    ''' </summary>
    Private Function PageLoad() As Boolean


        Dim TemErro As Boolean = False

        ' Set before the error program and form names, so that any failure during the load is
        ' reported with this routine and form.
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad"

        Try

            FuncoesDados.UsarCLS.FormularioProgramaErro = "Licencas"
            FuncoesDados.UsarCLS.ExeProgramaErro = "SelleRio Principal"

            TextoSelecionado = ""

            ' Unbinds the grid before the table is rebuilt, so the grid is empty if the rebuild
            ' never binds.
            Call LimpaGrade()


            CarregaLicencas()


            TemErro = True

        Catch ex As Exception

            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Return TemErro


    End Function

    Private Sub FRM_Licencas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        FuncoesDados.UsarCLS.RotinaErro = "FRM_Licencas_KeyDown"

        Try

            ' Escape is routed through FechaTela, which closes the form the same way the close
            ' button does.
            If e.KeyCode = Keys.Escape Then

                FechaTela()

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

            FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any exception raised while closing is swallowed, so callers never see a close failure.
    ''' </summary>
    Private Sub FechaTela()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Sub LimpaGrade()

        GridControl1.DataSource = Nothing


    End Sub

    ''' <summary>
    ''' Adds a row to the first table of the given DataSet with only the named field set; the other
    ''' columns stay null. It also overwrites the shared ItemDataRow.
    ''' </summary>
    Function AdicionaValorColuna(ByVal DataSet1 As DataSet, ByVal Campo As String, ByVal Valor As String) As Object

        ItemDataRow = DataSet1.Tables(0).NewRow

        ItemDataRow(Campo) = Valor
        DataSet1.Tables(0).Rows.Add(ItemDataRow)

    End Function

    ''' <summary>
    ''' Loading the licences consists solely of rebuilding the dataset and binding it to the grid.
    ''' </summary>
    Sub CarregaLicencas()

        PreparaDataset()

    End Sub


End Class
