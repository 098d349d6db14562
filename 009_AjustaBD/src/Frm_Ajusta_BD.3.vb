' Runs a one-pass adjustment of the application's databases from a borderless form with rounded
' corners. On load the form promotes a staged copy of the reference database files. It then either
' starts at once through a one-shot timer or waits for a button press, depending on a config flag.
' The run (start) optionally backs up, detaches and reattaches the reference database, compacts it
' and lists its tables. It then loops through compare-and-correct steps, once against the working
' connection and, in dedicated mode, once more against the dedicated server. Every step resets and
' fills pbStatus and calls frmEvent, and the process ends with End on completion or on a failed
' check.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Net.Dns
Imports System.net
Imports System.Text.ASCIIEncoding
Imports System.Text.UnicodeEncoding
Imports System.Security.Cryptography
Imports System.IO

Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Releases a GDI handle; used after Region.FromHrgn, which builds its own region from the
    ''' handle and leaves the caller owning the original.
    ''' </summary>
    Private Declare Function DeleteObject Lib "gdi32" (ByVal hObject As IntPtr) As Boolean

    Private Sub Frm_Ajusta_BD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad()
    End Sub

    Private Sub frmLoad()

        Try

            ' Rounded rectangle covering the whole form with 25-pixel corner ellipses; assigning
            ' it to Region clips both painting and mouse hits to that shape.
            Dim objRegion As IntPtr = New IntPtr(CreateRoundRectRgn(0, 0, Me.Width, Me.Height, 25, 25))
            Dim Corrigido As IntPtr = objRegion

            Me.Region = System.Drawing.Region.FromHrgn(Corrigido)
            DeleteObject(Corrigido)
            ' The border is removed so no title bar or frame is drawn where the rounded region
            ' would cut it off.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            ' Same rounding for the background label, with smaller 20-pixel corners.
            Dim CorrigeLabel As IntPtr = New IntPtr(CreateRoundRectRgn(0, 0, lblFundo.Width, lblFundo.Height, 20, 20))

            Dim Corrigido2 As IntPtr = CorrigeLabel

            lblFundo.Region = System.Drawing.Region.FromHrgn(Corrigido2)
            DeleteObject(Corrigido2)
            lblFundo.BorderStyle = Windows.Forms.BorderStyle.None

            ' Runs before any attach so that start attaches the freshly promoted reference files.
            CopiaBaseOriginal()

            pbStatus.Position = 0
            gbxStatus.Text = "Atualizando banco de dados"

            frmEvent()

            ' The default "1" means a missing setting starts the run automatically through the
            ' timer, which also prepares ports and the date; otherwise the button calls start
            ' directly without those steps.
            If ComCls.ReadConfig("Ajuste BD", "Timer", "1", ComCls.arqConfig) = "1" Then
                Timer1.Enabled = True
                btnBegin.Visible = False
            Else
                Timer1.Enabled = False
                btnBegin.Visible = True
            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
    ''' <summary>
    ''' If a staged reference database exists in Original2, it replaces the pair in Original and the
    ''' staged files are removed, so on later loads this block is skipped until a new copy is
    ''' staged.
    ''' </summary>
    Private Sub CopiaBaseOriginal()
        Try
            If Dir("C:\ms\SelleRioNet\Dados\Original2\SELLERIONET.MDF") <> "" Then

                ' Existing targets are deleted first because File.Copy without the overwrite flag
                ' throws when the destination exists.
                If System.IO.File.Exists("C:\ms\SelleRioNet\Dados\Original\SELLERIONET.MDF") Then
                    System.IO.File.Delete("C:\ms\SelleRioNet\Dados\Original\SELLERIONET.MDF")
                End If

                If System.IO.File.Exists("C:\ms\SelleRioNet\Dados\Original\SELLERIONET_log.LDF") Then
                    System.IO.File.Delete("C:\ms\SelleRioNet\Dados\Original\SELLERIONET_log.LDF")
                End If

                System.IO.File.Copy("C:\ms\SelleRioNet\Dados\Original2\SELLERIONET.MDF", "C:\ms\SelleRioNet\Dados\Original\SELLERIONET.MDF")
                System.IO.File.Copy("C:\ms\SelleRioNet\Dados\Original2\SELLERIONET_log.LDF", "C:\ms\SelleRioNet\Dados\Original\SELLERIONET_log.LDF")

                System.IO.File.Delete("C:\ms\SelleRioNet\Dados\Original2\SELLERIONET_log.LDF")
                System.IO.File.Delete("C:\ms\SelleRioNet\Dados\Original2\SELLERIONET.MDF")

            End If

        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub


    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick fires only once; start ends the process when it finishes.
        Timer1.Enabled = False
        ' Passes the standard SQL Server port numbers to allowPort before the run starts.
        allowPort("SELLERIOSQL1", "1433")
        allowPort("SELLERIOSQL2", "1434")
        setWindowsDate(gbxStatus)
        start()
    End Sub
    Private Sub start()
        Try

            ' False on the first pass against the local connection; set True once the run switches
            ' to the dedicated server, which both forces the loop to exit on that pass and changes
            ' how fieldsCorrige and DefaultCampos behave.
            Dim verifDedicado As Boolean = False

            inicioConexao(lcConexao)

            ' The backup default is "0", so it only happens when explicitly configured.
            If ComCls.ReadConfig("Ajuste BD", "Backup", "0", ComCls.arqConfig) = "1" Then
                pbStatus.Position = 0
                frmEvent()
                gbxStatus.Text = "Fazendo backup da base..."
                frmEvent()
                If ComCls.BackupSelleRioRapido("AjusteBD") Then
                    pbStatus.Position = 100
                    frmEvent()
                Else
                    ' Answering No, the default button, terminates the application on the spot,
                    ' before any detach or adjustment.
                    If MsgBox("Erro ao efetuar backup da base, continuar assim mesmo ?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, MsgBoxStyle), "bd.net") = MsgBoxResult.No Then
                        End
                    Else
                        pbStatus.Position = 100
                        frmEvent()
                    End If
                End If
            End If

            pbStatus.Position = 0
            frmEvent()
            gbxStatus.Text = "Desconectando base original..."
            frmEvent()
            ' Detached first so the attach below picks up the files now in the Original folder
            ' under the same database name.
            baseDetach("SELLERIONET ORIGINAL")
            pbStatus.Position = 100
            frmEvent()

            pbStatus.Position = 0
            frmEvent()
            gbxStatus.Text = "Anexando base original..."
            frmEvent()
            baseAtach("EXEC sp_attach_db 'SELLERIONET ORIGINAL','C:\Ms\SelleRioNet\Dados\Original\SELLERIONET.MDF','C:\Ms\SelleRioNet\Dados\Original\SELLERIONET_log.LDF'")
            pbStatus.Position = 100
            frmEvent()


            pbStatus.Position = 0
            gbxStatus.Text = "Compactando banco original..."
            frmEvent()
            limpaCompactaOriginal()
            pbStatus.Position = 100
            frmEvent()

            pbStatus.Position = 0
            frmEvent()
            gbxStatus.Text = "Carregando tabelas..."
            frmEvent()
            ' Lists every base table of the reference database into gdcOriginal for the comparison
            ' steps that follow.
            loadGrid(gdcOriginal, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_TYPE = 'BASE TABLE' ORDER BY TABLE_TYPE")
            pbStatus.Position = 100
            frmEvent()

            ' Runs at most twice: the first pass uses the local connection, and a second pass only
            ' happens in dedicated mode with a different dedicated source, after which
            ' verifDedicado ends it.
            While True

                pbStatus.Position = 0
                frmEvent()

                tableLoads()

                pbStatus.Position = 100
                frmEvent()

                pbStatus.Position = 0
                gbxStatus.Text = "Compactando base ..."
                frmEvent()
                baseCompact(lcConexao, 1, 20)
                baseCompact(lcConexao, 2, 20)
                pbStatus.Position = 100
                frmEvent()


                ' Each check that fails detaches the reference database and terminates with End,
                ' skipping every later step, including the second pass.
                If Not tablesCompare() Then
                    baseDetach("SELLERIONET ORIGINAL")
                    End
                Else
                    pbStatus.Position = 0
                    frmEvent()
                End If

                If Not fieldsCompare() Then
                    baseDetach("SELLERIONET ORIGINAL")
                    End
                Else
                    pbStatus.Position = 0
                    gbxStatus.Text = "Atualizando acessos ..."
                    frmEvent()
                    TablesOriginal(bancoConfig)

                    pbStatus.Position = 100
                    frmEvent()
                End If

                If Not fieldsCorrige(verifDedicado) Then
                    baseDetach("SELLERIONET ORIGINAL")
                    End
                Else
                    pbStatus.Position = 0
                    gbxStatus.Text = "Atribuindo valor aos campos ..."
                    frmEvent()
                    DefaultCampos(verifDedicado, bancoConfig)
                    pbStatus.Position = 100
                    frmEvent()
                End If

                Dim sSQL As String

                gbxStatus.Text = "Criando campo usa_fli"
                frmEvent()

                ' Adds the nullable bit column only when syscolumns does not already list it for
                ' Lojas, so running the adjustment repeatedly does not fail on an existing column.
                sSQL = " IF NOT EXISTS (SELECT b.* FROM sysobjects a INNER JOIN syscolumns b ON b.id = a.id WHERE a.name = 'Lojas' AND b.name = 'usa_fli') "
                sSQL = sSQL & " " & vbTab & "BEGIN "
                sSQL = sSQL & " " & vbTab & vbTab & "ALTER TABLE [dbo].[Lojas] "
                sSQL = sSQL & " " & vbTab & vbTab & "ADD [usa_fli] [bit] NULL "
                sSQL = sSQL & " " & vbTab & "END" & vbTab

                executeQuery(sSQL)

                ' VB's Or evaluates both sides, so triggers() still runs even when ajustaStoreds()
                ' has already failed.
                If Not ajustaStoreds() Or Not triggers() Then
                    baseDetach("SELLERIONET ORIGINAL")
                    End
                Else
                    pbStatus.Position = 0
                    gbxStatus.Text = "Verificando configurações ..."
                    frmEvent()
                    ajusteConfigs(bancoConfig)
                    ' Applied to both the reference and the current working connection.
                    impressoraAllCadastro(ogConexao)
                    impressoraAllCadastro(lcConexao)
                    pbStatus.Position = 100
                    frmEvent()
                End If


                ' Stops after this pass when dedicated mode is off, when the dedicated source is
                ' the same server ignoring case, or when this pass already was the dedicated one.
                If ComCls.ReadConfig("Rede", "Dedicado", "0", ComCls.arqConfig) = "0" Or LCase(sourceConfig) = LCase(sourceConfigS) Or verifDedicado Then
                    baseDetach("SELLERIONET ORIGINAL")
                    Exit While
                Else
                    ' Switches the working connection to the dedicated server with pooling off;
                    ' bancoConfig is replaced too so the next pass targets the dedicated database
                    ' name.
                    lcConexao = "data source=" & sourceConfigS & ";DataBase=" & baseConfigS & ";UID=" & userConfigS & "; pwd=" & passConfigS & ";Pooling=false"
                    Me.Text = "Ajuste de banco de dados SelleRio.net (Dedicado)"
                    inicioConexao(lcConexao, True)
                    linkedServer(sourceConfig, lcConexao)
                    bancoConfig = baseConfigS
                    verifDedicado = True
                End If

            End While

            ' The reference files are copied to the second folder only when a copy already exists
            ' there.
            If System.IO.File.Exists("C:\Ms\ProjetosNet\SelleRioNet\SQL Zerado\SELLERIONET.MDF") Then
                FileCopy("c:\ms\sellerionet\dados\original\SelleRionet.mdf", "C:\Ms\ProjetosNet\SelleRioNet\SQL Zerado\SELLERIONET.MDF")
                FileCopy("c:\ms\sellerionet\dados\original\SELLERIONET_log.LDF", "C:\Ms\ProjetosNet\SelleRioNet\SQL Zerado\SELLERIONET_log.LDF")
            End If

            End

        Catch ex As Exception
            ' On an exception the run stops here after logging, and unlike the normal path the
            ' application is not terminated.
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Fills a DataSet table named "Teste" and binds its DefaultView through late binding, which
    ''' Option Strict Off allows, so any control with a datasource property works. Returns False
    ''' only when an exception was logged.
    ''' </summary>
    Private Function loadGrid(ByVal Controle As Object, ByVal Conexao As String, ByVal Comando As String) As Boolean
        Dim ret As Boolean = False
        Try
            Dim sConectStr As String
            sConectStr = Conexao
            Dim SQLString As String
            Dim cn As New SqlConnection(sConectStr)
            SQLString = Comando
            Dim SumDs As New DataSet
            Dim da As New SqlDataAdapter(SQLString, cn)
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            da.Fill(SumDs, "Teste")
            Dim pesquisaView As DataView
            pesquisaView = SumDs.Tables("Teste").DefaultView
            Controle.datasource = pesquisaView
            da.Dispose()
            cn.Dispose()
            cn.Close()

            ret = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Loads the column metadata of one table from the reference connection and the working
    ''' connection into two grids, quoting the name by doubling apostrophes; GoTo Fim skips setting
    ''' ret, so either failed load returns False.
    ''' </summary>
    Private Function fieldsTable(ByVal Tabela As String) As Boolean
        Dim ret As Boolean = False
        Try
            If Not loadGrid(gdcOriginal_C, ogConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(Tabela, "'", "''") & "' ORDER BY COLUMN_NAME") Then
                ret = False
                GoTo Fim
            End If

            If Not loadGrid(gdcComum_C, lcConexao, "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = '" & Replace(Tabela, "'", "''") & "' ORDER BY COLUMN_NAME") Then
                ret = False
                GoTo Fim
            End If

            ret = True
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
Fim:
        Return ret
    End Function
    ''' <summary>
    ''' Fills the percentage and both account-plan fields of delivered purchase orders, store by
    ''' store, from the linked payables, and marks whatever stays blank as 'NAO DEFINIDO'.
    ''' </summary>
    Private Function ajustaPlanoContasCompras() As Boolean
        Dim ret As Boolean = False
        Dim dsX As DataSet
        Try

            If Not ComCls.RetornaConsulta(dsX, lcConexao, "SELECT DISTINCT([Loja]) as [Loja] FROM [Pedidos Compras Entregues]") Then
                ret = False
                GoTo Fim
            End If

            ' With no stores found, execution jumps past ret = True, so the function returns False
            ' as on a failed query.
            If dsX.Tables(0).Rows.Count = 0 Then
                'não tem nada pra ajustar 
                GoTo fim
            End If
            Dim i As Integer
            ' Zero-value deliveries get 0% first, so the per-store update below only fills rows
            ' whose % is still null.
            executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[%] =  0 WHERE [Valor Total NF]=0 ")

            For i = 0 To dsX.Tables(0).Rows.Count - 1

                If Not IsDBNull(dsX.Tables(0).Rows(i).Item("Loja")) Then
                    ' Each delivery gets its share of its order's positive totals; for example,
                    ' deliveries of 300 and 700 on the same order sum to 1000 and get 30 and 70.
                    ' Only rows with a matching payable and a null % are touched.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[%] =(P.[Valor Total NF] / (Select Sum(G.[Valor Total NF]) from [Pedidos Compras Entregues] G where G.[Nº Pedido]= P.[Nº Pedido] and G.[Valor Total NF]>0) * 100) FROM  [Pedidos compras Entregues] P  INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido] WHERE  P.[%] is null and P.Loja = " & dsX.Tables(0).Rows(i).Item("Loja"))

                    ' Copies the payable's account plan onto deliveries where it is null or empty.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas] = C.[Plano de Contas]  FROM  [Pedidos compras Entregues] P  INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido] WHERE  (P.[Plano de Contas]  is null or P.[Plano de Contas]  = ''  ) and  P.Loja = " & dsX.Tables(0).Rows(i).Item("Loja"))

                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas2] = C.[Plano de Contas2] FROM  [Pedidos compras Entregues] P  INNER JOIN   [Contas a Pagar] C ON P.[Nº Pedido] = C.[Nº Pedido] WHERE  (P.[Plano de Contas2] is null or P.[Plano de Contas2] = ''  ) and  P.Loja = " & dsX.Tables(0).Rows(i).Item("Loja"))

                    'aqui pode acontecer de ainda não existirem contas associadas, as vezes a logica ta invertida, e o ajuste começa pelas Contas a Pagar e
                    'Enta pede no andamento que se ajuste os pedidos de compra (talvez pode até ser um bug)

                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas] = 'NAO DEFINIDO' FROM  [Pedidos compras Entregues] P WHERE  (P.[Plano de Contas]  is null or P.[Plano de Contas]  = ''  ) and  P.Loja = " & dsX.Tables(0).Rows(i).Item("Loja"))

                    ' Rows still blank at this point, typically those without a matching payable,
                    ' get the placeholder in both plan columns.
                    executeQuery("UPDATE [Pedidos compras Entregues] SET [Pedidos compras Entregues].[Plano de Contas2] = 'NAO DEFINIDO' FROM  [Pedidos compras Entregues] P WHERE  (P.[Plano de Contas2] is null or P.[Plano de Contas2] = ''  ) and  P.Loja = " & dsX.Tables(0).Rows(i).Item("Loja"))

                End If

            Next

            ret = True

Fim:
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return ret
    End Function

    ''' <summary>
    ''' Gives every product without an Ordem Touch a number after the current maximum of its store
    ''' and subgroup, restricted to products whose cardápio flag matches naoExibeCardapio and which
    ''' are not marked as best sellers.
    ''' </summary>
    Private Function ajustaOrdemTouch(ByVal naoExibeCardapio As Boolean) As Boolean
        Dim ret As Boolean = False
        Try

            Dim dsPrincipal As DataSet
            Dim dsAuxPrincipal As DataSet
            Dim dsAuxSecundario As DataSet

            Dim descSql As String
            Dim j As Integer
            Dim N0ordemInt As Integer
            Dim descOrdem As String

            If naoExibeCardapio Then
                descSql = "[Não exibir no Cardápio] = 1"
            Else
                descSql = "[Não exibir no Cardápio] = 0"
            End If

            'Ordem Touch está nula em alguns produtos
            If Not ComCls.ProcuraCampos1("Código Produto", lcConexao, "SELECT [Código Produto] FROM [Estoque] WHERE " & descSql & " AND [Ordem Touch] IS NULL") Then
                ' When ProcuraCampos1 returns False, the function returns False without changing
                ' any rows.
                GoTo fim
            End If
            If Not ComCls.RetornaConsulta(dsAuxPrincipal, lcConexao, "SELECT DISTINCT([Loja]) As [Loja] FROM [Estoque]") Then
                ret = False
                GoTo Fim
            End If

            For j = 0 To dsAuxPrincipal.Tables(0).Rows.Count - 1

                If Not IsDBNull(dsAuxPrincipal.Tables(0).Rows(j).Item("Loja")) Then

                    ' Subgroups come only from products with the chosen cardápio flag, within the
                    ' current store.
                    If Not ComCls.RetornaConsulta(dsAuxSecundario, lcConexao, "SELECT DISTINCT([Subgrupo]) As [Subgrupo] FROM [Estoque] WHERE " & descSql & " AND [Loja] = " & ComCls.C_numCampo(dsAuxPrincipal.Tables(0).Rows(j).Item("Loja"))) Then
                        ret = False
                        GoTo Fim
                    End If

                    'Este laço percorre a consulta acima dsAuxSecundario que contém a distinção de subgrupos
                    Dim i As Integer

                    For i = 0 To dsAuxSecundario.Tables(0).Rows.Count - 1

                        If Not IsDBNull(dsAuxSecundario.Tables(0).Rows(i).Item("Subgrupo")) Then

                            'próximo SELECT pega todos os produtos que nao são mais vendidos e que nao possuem a Ordem Touch      
                            If Not ComCls.RetornaConsulta(dsPrincipal, lcConexao, "SELECT [Código Produto], [Ordem Touch], [Nome Produto] FROM [Estoque] WHERE " & descSql & " AND ([Mais Vendidos] = 0 OR [Mais Vendidos] IS NULL) AND [Ordem Touch] IS NULL AND [Subgrupo] = " & ComCls.C_strCampo(dsAuxSecundario.Tables(0).Rows(i).Item("Subgrupo"), False) & " AND [Loja] = " & ComCls.C_numCampo(dsAuxPrincipal.Tables(0).Rows(j).Item("Loja")) & " ORDER BY [Texto Botão Touch]") Then
                                ret = False
                                GoTo Fim
                            End If
                            'buscando a ultima ordem da tabela Estoque se tiver já de cara o ultimo número da Ordem Touch
                            If ComCls.CampoOptional(lcConexao, "SELECT MAX([Ordem Touch]) As [Ordem Touch] FROM [Estoque] WHERE [Ordem Touch] IS NOT NULL AND [Subgrupo] = " & ComCls.C_strCampo(dsAuxSecundario.Tables(0).Rows(i).Item("Subgrupo"), False) & " AND [Loja] = " & ComCls.C_numCampo(dsAuxPrincipal.Tables(0).Rows(j).Item("Loja")), False, True, "Ordem Touch") Then
                                N0ordemInt = ComCls.C_dblCampo(ComCls.Retorno1)

                            Else
                                ret = False
                                GoTo Fim

                            End If
                            Dim y As Integer

                            ' Rows come ordered by Texto Botão Touch, so new numbers follow the
                            ' button text order.
                            For y = 0 To dsPrincipal.Tables(0).Rows.Count - 1
                                If Not IsDBNull(dsPrincipal.Tables(0).Rows(y).Item("Código Produto")) Then
                                    'Atualiza a ordem dos itens repassando o loop "y"
                                    descOrdem = N0ordemInt + y + 1
                                    ' Numbers continue from the maximum: with a maximum of 12 and
                                    ' three rows, they become 13, 14 and 15. Since y also counts
                                    ' rows with a null product code, such a row leaves a gap in
                                    ' the sequence.
                                    executeQuery("UPDATE [Estoque] SET [Ordem Touch] = " & ComCls.C_numCampo(descOrdem) & " WHERE [Código Produto] = " & ComCls.C_numCampo(dsPrincipal.Tables(0).Rows(y).Item("Código Produto")) & " AND [Loja] = " & ComCls.C_numCampo(dsAuxPrincipal.Tables(0).Rows(j).Item("Loja")))
                                End If
                            Next
                        End If
                    Next
                End If
            Next

            ret = True

Fim:
        Catch ex As Exception
            ComCls.cErro.GravaLogErro(ex, Me)
        End Try
        Return ret
    End Function

End Class
