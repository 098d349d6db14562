Imports System.Data.SqlClient

''' <summary>
''' The month grid: CarregaDados keeps how the values are read, PreencheMes reads one value per day
''' of the month shown (from SQL Server, or from the web service when TemWebService) and fills the
''' 42 cells from Sunday of the first week. A click on a day chooses it; Anterior and Próximo page
''' by month; Total shows the month's total and chooses the whole month.
''' </summary>
Partial Class ControleCalendario

    Private ReadOnly ValorDia(31) As Decimal

    ''' <summary>
    ''' Selecao is the query up to FROM, Selecao2 the conditions that follow (starting with AND),
    ''' CampoData the date column; with Pago set and PagoTodos "Em Aberto" only rows not yet paid
    ''' count. SelecionaAno keeps the year of the month shown; without it every year counts.
    ''' </summary>
    Public Function CarregaDados(ByVal Conexao As String, ByVal Selecao As String, ByVal Selecao2 As String, ByVal CampoData As String, ByVal TemWebService As Boolean, ByVal Pago As String, ByVal PagoTodos As String, ByVal CasasDecimais As Boolean, ByVal SelecionaAno As Boolean, ByVal UsuarioWS As String, ByVal SenhaWS As String, ByVal LojaWS As String) As Boolean
        Try
            Me.Conexao = Conexao
            Me.Selecao = Selecao
            Me.Selecao2 = Selecao2
            Me.CampoData = CampoData
            Me.TemWebService = TemWebService
            Me.Pago = Pago
            Me.PagoTodos = PagoTodos
            Me.CasasDecimais = CasasDecimais
            Me.SelecionaAno = SelecionaAno
            Me.UsuarioWS = UsuarioWS
            Me.SenhaWS = SenhaWS
            Me.LojaWS = LojaWS
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    Public Sub PreencheMes()
        Try
            If txtMes.Text = "" Then
                txtMes.Text = Today.Month
                txtAno.Text = Today.Year
            End If
            Dim Mes As Integer = CInt(txtMes.Text), Ano As Integer = CInt(txtAno.Text)
            lblMes.Text = StrConv(MonthName(Mes), VbStrConv.ProperCase)
            lblAno.Text = Ano
            Array.Clear(ValorDia, 0, ValorDia.Length)
            If Selecao <> "" Then
                Dim Tabela As DataTable = LeValoresMes(Mes, Ano)
                GridControl1.DataSource = Tabela
                For Each Linha As DataRow In Tabela.Rows
                    If Not IsDBNull(Linha(0)) AndAlso Not IsDBNull(Linha(1)) Then ValorDia(CInt(Linha(0))) += CDec(Linha(1))
                Next
            End If

            Dim Formato As String = If(CasasDecimais, "#,##0.00", "0")
            Dim Inicio As Integer = New Date(Ano, Mes, 1).DayOfWeek
            Dim Dias As Integer = Date.DaysInMonth(Ano, Mes)
            Dim Total As Decimal = 0
            Dim Cor As Color = CorOriginal
            For Indice As Short = 1 To 42
                Dim Dia As Integer = Indice - Inicio
                Dim NoMes As Boolean = Dia >= 1 AndAlso Dia <= Dias
                lblDia(Indice).Text = If(NoMes, CStr(Dia), "")
                lblValor(Indice).Text = If(NoMes AndAlso ValorDia(Dia) <> 0, Format(ValorDia(Dia), Formato), "")
                PainelDia(Indice).Enabled = NoMes
                PainelDia(Indice).BackColor = If(NoMes, Cor, BackColor)
                If NoMes Then Total += ValorDia(Dia)
            Next
            btnTotal.Text = Format(Total, Formato)
            txtPanelSelecionado.Text = ""
            txtData.Text = ""
            txtValor.Text = ""
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>Day of the month and its value, summed by day.</summary>
    Private Function LeValoresMes(ByVal Mes As Integer, ByVal Ano As Integer) As DataTable
        Dim Sql As String = Selecao & " WHERE MONTH([" & CampoData & "]) = @Mes" & If(SelecionaAno, " AND YEAR([" & CampoData & "]) = @Ano", "") & Selecao2
        If Pago <> "" AndAlso PagoTodos = "Em Aberto" Then Sql &= " AND [" & Pago & "] = 0"
        Sql &= " GROUP BY DAY([" & CampoData & "])"
        If TemWebService Then
            ' The web service takes the query as text, so the month and year come declared ahead of it.
            Dim Servico As New ClassesMisterChefNet.ServicoWebRemoto1.Servico2
            ClasseFuncoesGerais.ConfiguraProxy(Servico)
            Return Servico.Retorna_Selecao_1_18(UsuarioWS, SenhaWS, "DECLARE @Mes int, @Ano int SELECT @Mes = " & Mes & ", @Ano = " & Ano & " " & Sql, LojaWS).Tables(0)
        End If
        Using Conn As New SqlConnection(Conexao), Adaptador As New SqlDataAdapter(Sql, Conn)
            Adaptador.SelectCommand.Parameters.AddWithValue("@Mes", Mes)
            Adaptador.SelectCommand.Parameters.AddWithValue("@Ano", Ano)
            Dim Tabela As New DataTable
            Adaptador.Fill(Tabela)
            Return Tabela
        End Using
    End Function

    ''' <summary>The day cells' colour as designed, kept in txtCorFundoOriginal.</summary>
    Private ReadOnly Property CorOriginal As Color
        Get
            If txtCorFundoOriginal.Text = "" Then txtCorFundoOriginal.Text = PainelDia(1).BackColor.ToArgb
            Return Color.FromArgb(CInt(txtCorFundoOriginal.Text))
        End Get
    End Property

    Private Sub ControleCalendario_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If txtMes.Text = "" Then PreencheMes()
    End Sub

    Private Sub PainelDia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PainelDia.Click, lblDia.Click, lblValor.Click
        Try
            Dim Indice As Short = PainelDia.GetIndex(If(TypeOf sender Is Panel, sender, CType(sender, Control).Parent))
            If lblDia(Indice).Text = "" Then Exit Sub
            MarcaSelecionado(Indice)
            txtData.Text = New Date(CInt(txtAno.Text), CInt(txtMes.Text), CInt(lblDia(Indice).Text)).ToShortDateString
            txtValor.Text = lblValor(Indice).Text
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>The chosen cell is highlighted; the one chosen before gets its colour back. 0 chooses none.</summary>
    Private Sub MarcaSelecionado(ByVal Indice As Short)
        If txtPanelSelecionado.Text <> "" Then PainelDia(CShort(txtPanelSelecionado.Text)).BackColor = CorOriginal
        txtPanelSelecionado.Text = If(Indice = 0, "", CStr(Indice))
        If Indice <> 0 Then PainelDia(Indice).BackColor = Color.FromArgb(255, 255, 192)
    End Sub

    Private Sub MudaMes(ByVal Meses As Integer)
        Try
            Dim Data As Date = New Date(CInt(txtAno.Text), CInt(txtMes.Text), 1).AddMonths(Meses)
            txtMes.Text = Data.Month
            txtAno.Text = Data.Year
            PreencheMes()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnterior.Click
        MudaMes(-1)
    End Sub

    Private Sub btnProximo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProximo.Click
        MudaMes(1)
    End Sub

    Private Sub btnTotal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTotal.Click
        MarcaSelecionado(0)
        txtData.Text = ""
        txtValor.Text = btnTotal.Text
    End Sub

End Class
