' Module-level checks that decide whether the sales front end may run and which sale screens it
' may open, plus helpers that show modal dialogs and launch external programs.
' VerificaSegurancaInterna validates a license text and ends the process when it is missing,
' reports an error or has expired. TemBNF and FrmCaixaBloqueia map a sale-screen label to license
' and configuration flags; TemBNF reads the five BNF flags declared here and takes the current
' screen from ComCLS.FrmVenda. The remaining functions open a form or an external program and wait
' for it to close, and most turn exceptions into a message box and a False result.
Imports ClassesMisterChefNet
Imports System.IO
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient

Partial Public Module FuncoesDados

    ''' <summary>
    ''' These five flags are read here only by TemBNF. The Touch flag stands in for Mesa and Cartão
    ''' when touch mode is on, and the Entrega flag also covers PedidoVenda and Orcamento.
    ''' </summary>
    Public Licenca_BalcaoBNF As Boolean   'Balcão
    Public Licenca_MesaBNF As Boolean  'Mesas
    Public Licenca_CartaoBNF As Boolean   'Cartão
    Public Licenca_EntregaBNF As Boolean  'Delivery
    Public Licenca_TouchBNF As Boolean    'Touch
    ''' <summary>
    ''' Must be assigned before TelaClienteTouchECFNFD is called. If it is Nothing, ShowDialog
    ''' throws, the message box shows the error and False is returned.
    ''' </summary>
    Public Property FRM_CPF_CNPJ_Touch As FRM_Escolhe_CPF_CNPJ_Touch

    ''' <summary>
    ''' Shows the CPF/CNPJ dialog modally, then decides from ClienteEcfNfe whether the sale may go
    ''' on. The result is False whenever ComCLS.UsandoECF is False, whatever was typed. With ECF on,
    ''' it is True if the default client was chosen or the CPF is non-empty, and False for an empty
    ''' CPF with no default client.
    ''' </summary>
    Public Function TelaClienteTouchECFNFD() As Boolean
        Dim bl As Boolean = False
        Try
            'Exibe a tela para o cadastro do CPF
            FRM_CPF_CNPJ_Touch.ShowDialog()
            'somente para NFD pois nos outros modelos do SAT o cpf é no proprio plugin
            If ComCLS.UsandoECF = False Then
                bl = False
            Else
                'se estiver usando NFD ou ECF e for escolhido o cliente padrão, libera a venda
                If ClienteEcfNfe.ClientePadraoECF = True Then
                    bl = True
                Else
                    'verifica se o cpf foi preenchido...
                    If ClienteEcfNfe.CPF <> "" Then
                        bl = True
                    Else
                        bl = False
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bl
    End Function

    ''' <summary>
    ''' Reads the license text from ClasseSegurancaInterna and applies three checks in order: blank
    ''' text, text starting with "Erro", and an expiry date. Any failed check shows a message and
    ''' stops the process with End, so False never comes back from those branches. Only passing all
    ''' three returns True.
    ''' </summary>
    Public Function VerificaSegurancaInterna(ByVal Frm) As Boolean
        Dim bl As Boolean = False
        Try

            Dim ClassesecurancaInterna As New ClasseSegurancaInterna()
            Dim str As String = ClassesecurancaInterna.VerificaSeguranca()
            If Trim(str) = "" Then
                MsgBox("Arquivo de licença não encontrado !", MsgBoxStyle.Critical, "Licença")
                'Apertei no botão de sair e cai no Autenticador
                Shell("c:\ms\misterchefnet\Uteis\Autenticador.exe", AppWinStyle.NormalFocus)

                ' Application.Exit only asks the forms to close. The End that follows stops the
                ' process at once, so no later code runs.
                Application.Exit()
                End

            ElseIf Mid(str, 1, 4) = "Erro" Then
                MsgBox(str, MsgBoxStyle.Critical, "Licença")
                Application.Exit()
                End

            ElseIf DateTime.Compare(DateValue(Now.Date), CDate(Trim(UCase(Mid(str, 1331, 10))))) > 0 Then
                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", MsgBoxStyle.Critical, Config.paf_nome)
                End
            Else
                bl = True
            End If

        Catch ex As Exception
            ' On any exception, including an unparseable date, the message is shown and the
            ' function returns False without ending the process, leaving the next step to the
            ' caller.
            MsgBox("Erro ao ler arquivo de segurança !" & vbCr & "O programa será finalizado !", MsgBoxStyle.Critical, Config.paf_nome)
            Exit Function
        End Try
        Return bl
    End Function

    ''' <summary>
    ''' Checks that the Google Maps address is reachable before opening the map form. Errors go
    ''' through ClasseFuncoesGerais, which both shows a message and records the error.
    ''' </summary>
    Public Function TelaMapaGoogle()
        Try

            Dim tar As Boolean = checkconnection("http://maps.google.com/maps")

            If tar = False Then
                MsgBox("Não existe conexão com internet ou site da google fora do ar.", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            Dim Frm As New FRM_Mapa
            Frm.ShowDialog()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the Password key in Importacao.ini to "0" first and ignores any failure to write it.
    ''' When cfg is True nothing more happens and True is returned. Otherwise Importacao.exe is
    ''' started and the call blocks until it exits; if the executable is missing, a warning is shown
    ''' and False is returned.
    ''' </summary>
    Public Function TelaImportaFechamento(ByVal cfg As Boolean) As Boolean

        Dim tr As Boolean = False

        Try

            Try
                ComCLS.EscreveDadoArquivoIni("Geral", "Password", "0", "c:\ms\misterchefnet\Uteis\Importacao.ini")
            Catch ex As Exception
            End Try

            If cfg = True Then
            Else

                If System.IO.File.Exists("c:\ms\misterchefnet\Uteis\Importacao.exe") = True Then

                    Dim myprocess As System.Diagnostics.Process = New System.Diagnostics.Process()
                    Dim startInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo()
                    startInfo.FileName = "c:\ms\misterchefnet\Uteis\Importacao.exe"
                    startInfo.WindowStyle = System.Diagnostics.ProcessWindowStyle.Normal
                    myprocess.StartInfo = startInfo
                    myprocess.Start()
                    ' Blocking here keeps the caller from continuing until the external program
                    ' has ended.
                    myprocess.WaitForExit()

                Else
                    MsgBox("O arquivo ""c:\ms\misterchefnet\Uteis\Importacao.exe"" executavel de importação não foi encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

            End If

            tr = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return tr
    End Function

    ''' <summary>
    ''' Decides whether the current sale screen, taken from ComCLS.FrmVenda, is covered by the BNF
    ''' licenses. Without ECF it always allows. Mesa and Cartão use their own flag, or the Touch
    ''' flag when ComCLS.UsandoTouch is on. Entrega, PedidoVenda and Orcamento all share the Entrega
    ''' flag. A label not listed falls out of the Select and returns False.
    ''' </summary>
    Public Function TemBNF() As Boolean
        Dim tar As Boolean = False
        Try

            If ComCLS.UsandoECF = False Then
                Return True
            End If

            Select Case ComCLS.FrmVenda
                Case "Mesa"
                    If ComCLS.UsandoTouch = False Then
                        If Licenca_MesaBNF = True Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        If Licenca_TouchBNF Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                Case "Cartão"
                    If ComCLS.UsandoTouch = False Then
                        If Licenca_CartaoBNF = True Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        If Licenca_TouchBNF Then
                            Return True
                        Else
                            Return False
                        End If
                    End If

                Case "Entrega"
                    If Licenca_EntregaBNF = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case "PedidoVenda"
                    If Licenca_EntregaBNF = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case "Orcamento"
                    If Licenca_EntregaBNF = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case "Balcão"
                    If Licenca_BalcaoBNF = True Then
                        Return True
                    Else
                        Return False
                    End If
                Case "Balcão Touch"
                    ' Both flags are required: Balcão True with Touch False returns False.
                    If Licenca_BalcaoBNF And Licenca_TouchBNF Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Crédito"
                    ' Crédito is allowed if any one of the five BNF licenses is set.
                    If Licenca_MesaBNF Or Licenca_CartaoBNF Or Licenca_EntregaBNF Or Licenca_BalcaoBNF Or Licenca_TouchBNF Then
                        Return True
                    Else
                        Return False
                    End If
            End Select


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return tar
    End Function

    ''' <summary>
    ''' Returns True when the named screen must be blocked. In VB And binds tighter than Or, so each
    ''' condition reads as (no license of its kind) Or (screen disabled in Config) Or (an extra
    ''' case). The labels differ from TemBNF's ("Orçamento", "Pedido Venda"). An unknown label
    ''' returns False, so that screen is not blocked.
    ''' </summary>
    Public Function FrmCaixaBloqueia(ByVal arzFRM As String) As Boolean
        Dim tar As Boolean = False
        Try

            Select Case arzFRM

                Case "Mesa"
                    ' Worked case: MesaECF and MesaNFD False but Licenca_Terminal_Lancamento True
                    ' makes the first group False, so with mesas enabled and the terminal online
                    ' the screen stays open. Config_Controle_Nao_Usar_Mesas or TerminalOffLine
                    ' being True blocks it whatever the licenses.
                    If Licenca_MesaECF = False And Licenca_MesaNFD = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Mesas = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Cartão"
                    If Licenca_CartaoECF = False And Licenca_CartaoNFD = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Cartao = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Entrega"
                    If Licenca_EntregaECF = False And Licenca_EntregaNFD = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Delivery = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Orçamento"
                    If Config.Licenca_PedidoOrcamento = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Tela_Orcamento = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Pedido Venda"
                    If Config.Licenca_PedidoOrcamento = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Tela_PedidoVenda = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Balcão"
                    ' Unlike the other screens, Balcão ignores TerminalOffLine and treats
                    ' Licenca_Terminal_Lancamento as a reason to block when NFCe or SAT is
                    ' licensed. For example, SAT True with Terminal_Lancamento True blocks even
                    ' with a Balcão license.
                    If Licenca_BalcaoECF = False And Licenca_BalcaoNFD = False Or Config.Config_Controle_Nao_Usar_Balcao = True Or Config.Licenca_NFCe = True And Licenca_Terminal_Lancamento Or Config.Licenca_SAT = True And Licenca_Terminal_Lancamento Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Balcão Touch"
                    ' Blocked if both touch licenses are missing or both Balcão licenses are
                    ' missing, on top of the same NFCe/SAT terminal rule as Balcão.
                    If Licenca_TouchECF = False And Licenca_TouchNFD = False Or Licenca_BalcaoECF = False And Licenca_BalcaoNFD = False Or Config.Config_Controle_Nao_Usar_Balcao = True Or Config.Licenca_NFCe = True And Licenca_Terminal_Lancamento Or Config.Licenca_SAT = True And Licenca_Terminal_Lancamento Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Mesa Touch"
                    ' Mesa Touch and Cartão Touch follow the Mesa and Cartão rules but check the
                    ' Touch licenses instead of the screen's own.
                    If Licenca_TouchECF = False And Licenca_TouchNFD = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Mesas = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

                Case "Cartão Touch"
                    If Licenca_TouchECF = False And Licenca_TouchNFD = False And Licenca_Terminal_Lancamento = False Or Config.Config_Controle_Nao_Usar_Cartao = True Or ComCLS.TerminalOffLine = True Then
                        Return True
                    Else
                        Return False
                    End If

            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return tar
    End Function

    ''' <summary>
    ''' Copies the four values unchanged into the form's fields before showing it modally. Returns
    ''' True once the dialog closes, and False only if building or showing the form throws.
    ''' </summary>
    Public Function TelaProdutoAgrupado(ByVal Mesa As String, ByVal Subtotal As String, ByVal Servico As String, ByVal Total As String) As Boolean
        Dim tar As Boolean = False
        Try
            Dim FRM As New FRM_Exibe_Produto_Agrupado
            FRM.arzNumero = Mesa
            FRM.arzSubtotal = Subtotal
            FRM.arzTxServico = Servico
            FRM.arzTotal = Total
            FRM.ShowDialog()
            tar = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return tar
    End Function

End Module
