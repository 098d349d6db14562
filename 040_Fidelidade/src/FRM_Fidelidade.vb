Imports System.Data.SqlClient

''' <summary>
''' The loyalty screen of a payment: the payment screen sets the sale's ComCLS, the lowest points
''' for an exchange and the password, and reads back the customer and points chosen here.
''' </summary>
Public Class FRM_Fidelidade
    Inherits System.Windows.Forms.Form

    Public ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais
    Public clOkFidelidade As Boolean
    Public clPwdFidelidade As String = ""
    Public clFldeMinimo As String = ""
    Public clCodigoFidelidade As String = ""
    Public clFidelidadeNome As String = ""
    Public clFidelidadeCPF As String = ""
    Public clPontoFidelidade As String = ""
    Public clUsadoFidelidade As String = ""

    ' A card read for the first time: the payment screen activates it (ValidaCodigo, FrmCadastro)
    ' and prints its password with the expiry clExpFidelidade.
    Public newClienteFidelidade As Boolean
    Public clExpFidelidade As String = ""

    ''' <summary>
    ''' True when the card read (clCodigoFidelidade) is a customer row, the row ConsultaPt reads.
    ''' </summary>
    Public Function ValidaCodigo() As Boolean
        Try
            Using cn As New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                Dim cmd As New SqlCommand("SELECT COUNT(*) FROM [Clientes] WHERE [Código] = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Codigo", CLng(Val(clCodigoFidelidade)))
                cn.Open()
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Activates the new card: its password and expiry are stored on the card's customer row.
    ''' </summary>
    Public Function FrmCadastro() As Boolean
        Try
            Using cn As New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                Dim cmd As New SqlCommand("UPDATE [Clientes] SET [Código Segurança Cartão] = @Senha, [Validade Cartão] = @Validade WHERE [Código] = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Senha", clPwdFidelidade)
                cmd.Parameters.AddWithValue("@Validade", clExpFidelidade)
                cmd.Parameters.AddWithValue("@Codigo", CLng(Val(clCodigoFidelidade)))
                cn.Open()
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' After a sale the card's balance gains PontosGanhos and loses PontosUsados, and its last
    ''' visit is the sale's date. Loja is the store of the sale; the balance is the card's own.
    ''' </summary>
    Public Function AlteraPt(ByVal Codigo As String, ByVal PontosGanhos As String, ByVal PontosUsados As String, ByVal Data As Date, ByVal Loja As String) As Boolean
        Try
            Using cn As New SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                cn.Open()
                Dim consulta As New SqlCommand("SELECT [Pontos] FROM [Clientes] WHERE [Código] = @Codigo", cn)
                consulta.Parameters.AddWithValue("@Codigo", CLng(Val(Codigo)))
                Dim atual As Object = consulta.ExecuteScalar()
                If atual Is Nothing Then Return False

                Dim saldo As Decimal = Util.Conversoes.Converters.C_decCampo(Convert.ToString(atual)) + Util.Conversoes.Converters.C_decCampo(PontosGanhos) - Util.Conversoes.Converters.C_decCampo(PontosUsados)
                Dim cmd As New SqlCommand("UPDATE [Clientes] SET [Pontos] = @Pontos, [Última Visita] = @Data WHERE [Código] = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Pontos", saldo.ToString())
                cmd.Parameters.AddWithValue("@Data", Data)
                cmd.Parameters.AddWithValue("@Codigo", CLng(Val(Codigo)))
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' MsgBox on the library's own message screen: the buttons and icon of Buttons, the answer
    ''' clicked.
    ''' </summary>
    Public Function Msgbox1(ByVal Prompt As String, ByVal Buttons As MsgBoxStyle, ByVal Title As String) As MsgBoxResult
        Try
            Using frm As New FRM_Msgbox
                frm.Style = Buttons
                frm.PaintLOAD = True
                frm.Text = Title
                frm.lblMsgBox.Text = Prompt
                frm.ShowDialog()
                Return frm.Result
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
